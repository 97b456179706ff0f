Partial Class FrmEMRUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmEMRUsersForm))
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAdd = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprUsers = New FarPoint.Win.Spread.FpSpread()
        Me.sprUsers_등록사용자 = New FarPoint.Win.Spread.SheetView()
        Me.sprUsers_사용자별 = New FarPoint.Win.Spread.SheetView()
        Me.sprUsers_부서별 = New FarPoint.Win.Spread.SheetView()
        Me.sprUsers_서식조회 = New FarPoint.Win.Spread.SheetView()
        Me.tabUser = New DevComponents.DotNetBar.TabStrip()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabList = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprUserList = New FarPoint.Win.Spread.FpSpread()
        Me.sprUserList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btn부서별서식기초 = New DevComponents.DotNetBar.ButtonX()
        Me.btn부서별서식불러오기 = New DevComponents.DotNetBar.ButtonX()
        Me.cmbBuCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.일괄추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtId = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUsers_등록사용자, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUsers_사용자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUsers_부서별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUsers_서식조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabList.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(529, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(75, 35)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 392
        Me.cmdSave.Text = "저장"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(606, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(75, 35)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = ChrW(&HF00D)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 393
        Me.cmdDelete.Text = "삭제"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(683, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(75, 35)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 394
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(760, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 395
        Me.cmdExit.Text = "종료"
        '
        'cmdAdd
        '
        Me.cmdAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAdd.Location = New System.Drawing.Point(488, 3)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(35, 35)
        Me.cmdAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdAdd.Symbol = ChrW(&HF0A9)
        Me.cmdAdd.SymbolSize = 15.0!
        Me.cmdAdd.TabIndex = 396
        Me.cmdAdd.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdAdd)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(839, 42)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 399
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sprUsers)
        Me.Panel1.Controls.Add(Me.tabUser)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(367, 618)
        Me.Panel1.TabIndex = 411
        '
        'sprUsers
        '
        Me.sprUsers.AccessibleDescription = ""
        Me.sprUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprUsers.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprUsers.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprUsers.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUsers.HorizontalScrollBar.Name = ""
        Me.sprUsers.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprUsers.Location = New System.Drawing.Point(0, 23)
        Me.sprUsers.Name = "sprUsers"
        Me.sprUsers.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUsers_등록사용자, Me.sprUsers_사용자별, Me.sprUsers_부서별, Me.sprUsers_서식조회})
        Me.sprUsers.Size = New System.Drawing.Size(367, 595)
        Me.sprUsers.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprUsers.TabIndex = 413
        Me.sprUsers.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AutoScroll
        Me.sprUsers.TabStripInsertTab = False
        Me.sprUsers.ActiveSheetIndex = 3
        Me.sprUsers.SetActiveViewport(0, -1, -1)
        Me.sprUsers.SetActiveViewport(1, -1, -1)
        Me.sprUsers.SetActiveViewport(2, -1, -1)
        '
        'sprUsers_등록사용자
        '
        Me.sprUsers_등록사용자.Reset()
        Me.sprUsers_등록사용자.SheetName = "등록사용자"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUsers_등록사용자.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUsers_등록사용자.ColumnCount = 5
        Me.sprUsers_등록사용자.RowCount = 0
        Me.sprUsers_등록사용자.ActiveColumnIndex = -1
        Me.sprUsers_등록사용자.ActiveRowIndex = -1
        Me.sprUsers_등록사용자.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUsers_등록사용자.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUsers_등록사용자.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprUsers_등록사용자.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprUsers_등록사용자.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprUsers_등록사용자.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprUsers_등록사용자.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_등록사용자.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_등록사용자.Columns.Get(0).Label = "아이디"
        Me.sprUsers_등록사용자.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(0).Width = 80.0!
        Me.sprUsers_등록사용자.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_등록사용자.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_등록사용자.Columns.Get(1).Label = "사용자명"
        Me.sprUsers_등록사용자.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(1).Width = 90.0!
        Me.sprUsers_등록사용자.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_등록사용자.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_등록사용자.Columns.Get(2).Label = "부서"
        Me.sprUsers_등록사용자.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(2).Width = 70.0!
        Me.sprUsers_등록사용자.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_등록사용자.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_등록사용자.Columns.Get(3).Label = "세부부서"
        Me.sprUsers_등록사용자.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(3).Width = 85.0!
        Me.sprUsers_등록사용자.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_등록사용자.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(4).Label = "중지일자"
        Me.sprUsers_등록사용자.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.Columns.Get(4).Width = 80.0!
        Me.sprUsers_등록사용자.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.DefaultStyle.Locked = False
        Me.sprUsers_등록사용자.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.Locked = False
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.Locked = False
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_등록사용자.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUsers_등록사용자.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUsers_등록사용자.RowHeader.Columns.Default.Resizable = False
        Me.sprUsers_등록사용자.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.Locked = False
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUsers_등록사용자.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUsers_등록사용자.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_등록사용자.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_등록사용자.SheetCornerStyle.Locked = False
        Me.sprUsers_등록사용자.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_등록사용자.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_등록사용자.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_등록사용자.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprUsers_사용자별
        '
        Me.sprUsers_사용자별.Reset()
        Me.sprUsers_사용자별.SheetName = "사용자별"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUsers_사용자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUsers_사용자별.ColumnCount = 5
        Me.sprUsers_사용자별.RowCount = 0
        Me.sprUsers_사용자별.ActiveColumnIndex = -1
        Me.sprUsers_사용자별.ActiveRowIndex = -1
        Me.sprUsers_사용자별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUsers_사용자별.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUsers_사용자별.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprUsers_사용자별.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprUsers_사용자별.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprUsers_사용자별.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprUsers_사용자별.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_사용자별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_사용자별.Columns.Get(0).Label = "아이디"
        Me.sprUsers_사용자별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(0).Width = 80.0!
        Me.sprUsers_사용자별.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_사용자별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_사용자별.Columns.Get(1).Label = "사용자명"
        Me.sprUsers_사용자별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(1).Width = 90.0!
        Me.sprUsers_사용자별.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_사용자별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_사용자별.Columns.Get(2).Label = "부서"
        Me.sprUsers_사용자별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(2).Width = 70.0!
        Me.sprUsers_사용자별.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_사용자별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_사용자별.Columns.Get(3).Label = "세부부서"
        Me.sprUsers_사용자별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(3).Width = 85.0!
        Me.sprUsers_사용자별.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_사용자별.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(4).Label = "중지일자"
        Me.sprUsers_사용자별.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.Columns.Get(4).Width = 80.0!
        Me.sprUsers_사용자별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.DefaultStyle.Locked = False
        Me.sprUsers_사용자별.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.Locked = False
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUsers_사용자별.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUsers_사용자별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_사용자별.FilterBarHeaderStyle.Locked = False
        Me.sprUsers_사용자별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_사용자별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_사용자별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUsers_사용자별.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUsers_사용자별.RowHeader.Columns.Default.Resizable = False
        Me.sprUsers_사용자별.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.Locked = False
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUsers_사용자별.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUsers_사용자별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_사용자별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_사용자별.SheetCornerStyle.Locked = False
        Me.sprUsers_사용자별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_사용자별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_사용자별.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_사용자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprUsers_부서별
        '
        Me.sprUsers_부서별.Reset()
        Me.sprUsers_부서별.SheetName = "부서별"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUsers_부서별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUsers_부서별.ColumnCount = 6
        Me.sprUsers_부서별.RowCount = 0
        Me.sprUsers_부서별.ActiveColumnIndex = -1
        Me.sprUsers_부서별.ActiveRowIndex = -1
        Me.sprUsers_부서별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUsers_부서별.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 1).Value = "B"
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 2).Value = "사용자명"
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 3).Value = "부서"
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 4).Value = "세부부서"
        Me.sprUsers_부서별.ColumnHeader.Cells.Get(0, 5).Value = "중지일자"
        Me.sprUsers_부서별.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_부서별.Columns.Get(0).Label = "아이디"
        Me.sprUsers_부서별.Columns.Get(0).Locked = False
        Me.sprUsers_부서별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(0).Width = 30.0!
        Me.sprUsers_부서별.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_부서별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.Columns.Get(1).Locked = False
        Me.sprUsers_부서별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(1).Width = 100.0!
        Me.sprUsers_부서별.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_부서별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_부서별.Columns.Get(2).Label = "사용자명"
        Me.sprUsers_부서별.Columns.Get(2).Locked = False
        Me.sprUsers_부서별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(2).Width = 90.0!
        Me.sprUsers_부서별.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_부서별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_부서별.Columns.Get(3).Label = "부서"
        Me.sprUsers_부서별.Columns.Get(3).Locked = False
        Me.sprUsers_부서별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(3).Width = 70.0!
        Me.sprUsers_부서별.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_부서별.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_부서별.Columns.Get(4).Label = "세부부서"
        Me.sprUsers_부서별.Columns.Get(4).Locked = False
        Me.sprUsers_부서별.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(4).Width = 85.0!
        Me.sprUsers_부서별.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_부서별.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(5).Label = "중지일자"
        Me.sprUsers_부서별.Columns.Get(5).Locked = False
        Me.sprUsers_부서별.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.Columns.Get(5).Width = 80.0!
        Me.sprUsers_부서별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.DefaultStyle.Locked = False
        Me.sprUsers_부서별.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUsers_부서별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.FilterBar.DefaultStyle.Locked = False
        Me.sprUsers_부서별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUsers_부서별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUsers_부서별.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUsers_부서별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_부서별.FilterBarHeaderStyle.Locked = False
        Me.sprUsers_부서별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_부서별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_부서별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUsers_부서별.RowHeader.Columns.Default.Resizable = False
        Me.sprUsers_부서별.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.RowHeader.DefaultStyle.Locked = False
        Me.sprUsers_부서별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_부서별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_부서별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_부서별.SheetCornerStyle.Locked = False
        Me.sprUsers_부서별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_부서별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_부서별.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_부서별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprUsers_서식조회
        '
        Me.sprUsers_서식조회.Reset()
        Me.sprUsers_서식조회.SheetName = "서식조회"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUsers_서식조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUsers_서식조회.ColumnCount = 2
        Me.sprUsers_서식조회.RowCount = 10
        Me.sprUsers_서식조회.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUsers_서식조회.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprUsers_서식조회.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprUsers_서식조회.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_서식조회.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_서식조회.Columns.Get(0).Label = "서식명"
        Me.sprUsers_서식조회.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_서식조회.Columns.Get(0).Width = 200.0!
        Me.sprUsers_서식조회.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUsers_서식조회.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUsers_서식조회.Columns.Get(1).Label = "서식코드"
        Me.sprUsers_서식조회.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_서식조회.Columns.Get(1).Width = 100.0!
        Me.sprUsers_서식조회.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.DefaultStyle.Locked = False
        Me.sprUsers_서식조회.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.Locked = False
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUsers_서식조회.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUsers_서식조회.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUsers_서식조회.FilterBarHeaderStyle.Locked = False
        Me.sprUsers_서식조회.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_서식조회.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUsers_서식조회.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUsers_서식조회.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUsers_서식조회.RowHeader.Columns.Default.Resizable = False
        Me.sprUsers_서식조회.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.Locked = False
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUsers_서식조회.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUsers_서식조회.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUsers_서식조회.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUsers_서식조회.SheetCornerStyle.Locked = False
        Me.sprUsers_서식조회.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUsers_서식조회.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUsers_서식조회.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUsers_서식조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabUser
        '
        Me.tabUser.AutoHideSystemBox = True
        Me.tabUser.AutoSelectAttachedControl = True
        Me.tabUser.CanReorderTabs = False
        Me.tabUser.CloseButtonVisible = False
        Me.tabUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabUser.Location = New System.Drawing.Point(0, 0)
        Me.tabUser.Name = "tabUser"
        Me.tabUser.SelectedTab = Me.TabItem1
        Me.tabUser.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabUser.Size = New System.Drawing.Size(367, 23)
        Me.tabUser.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.tabUser.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.tabUser.TabIndex = 0
        Me.tabUser.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabUser.Tabs.Add(Me.TabItem1)
        Me.tabUser.Tabs.Add(Me.TabItem2)
        Me.tabUser.Tabs.Add(Me.TabItem3)
        Me.tabUser.Text = "TabStrip1"
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "사용자조회"
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "등록사용자"
        '
        'TabItem3
        '
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "서식조회"
        '
        'tabList
        '
        Me.tabList.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tabList.CanReorderTabs = True
        Me.tabList.Controls.Add(Me.TabControlPanel1)
        Me.tabList.Controls.Add(Me.TabControlPanel2)
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabList.Location = New System.Drawing.Point(370, 42)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.SelectedTabIndex = 0
        Me.tabList.Size = New System.Drawing.Size(469, 238)
        Me.tabList.TabIndex = 414
        Me.tabList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabList.Tabs.Add(Me.TabItem4)
        Me.tabList.Tabs.Add(Me.TabItem5)
        Me.tabList.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.txtName)
        Me.TabControlPanel1.Controls.Add(Me.LabelX3)
        Me.TabControlPanel1.Controls.Add(Me.txtId)
        Me.TabControlPanel1.Controls.Add(Me.LabelX1)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(469, 212)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem4
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX1.Location = New System.Drawing.Point(6, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(57, 19)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "아이디 :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel1
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "단일"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.sprUserList)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(469, 212)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem5
        '
        'sprUserList
        '
        Me.sprUserList.AccessibleDescription = ""
        Me.sprUserList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprUserList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprUserList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprUserList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUserList.HorizontalScrollBar.Name = ""
        Me.sprUserList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprUserList.Location = New System.Drawing.Point(1, 1)
        Me.sprUserList.Name = "sprUserList"
        Me.sprUserList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUserList_Sheet1})
        Me.sprUserList.Size = New System.Drawing.Size(467, 210)
        Me.sprUserList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprUserList.TabIndex = 4
        '
        'sprUserList_Sheet1
        '
        Me.sprUserList_Sheet1.Reset()
        Me.sprUserList_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUserList_Sheet1.ColumnCount = 5
        Me.sprUserList_Sheet1.RowCount = 0
        Me.sprUserList_Sheet1.ActiveColumnIndex = -1
        Me.sprUserList_Sheet1.ActiveRowIndex = -1
        Me.sprUserList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUserList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자명"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "세부부서"
        Me.sprUserList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "중지일자"
        Me.sprUserList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(0).Label = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).Tag = "아이디"
        Me.sprUserList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(1).Label = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).Tag = "사용자명"
        Me.sprUserList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprUserList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(2).Label = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).Tag = "부서"
        Me.sprUserList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprUserList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList_Sheet1.Columns.Get(3).Label = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).Tag = "세부부서"
        Me.sprUserList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(3).Width = 85.0!
        Me.sprUserList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprUserList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Label = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).Tag = "중지일자"
        Me.sprUserList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprUserList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUserList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprUserList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUserList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUserList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUserList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprUserList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUserList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel2
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "일괄추가"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(367, 42)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 618)
        Me.Splitter1.TabIndex = 413
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnDown)
        Me.Panel2.Controls.Add(Me.btnUp)
        Me.Panel2.Controls.Add(Me.btn부서별서식기초)
        Me.Panel2.Controls.Add(Me.btn부서별서식불러오기)
        Me.Panel2.Controls.Add(Me.cmbBuCode)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.sprList)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(370, 283)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(469, 377)
        Me.Panel2.TabIndex = 417
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.Transparent
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDown.Location = New System.Drawing.Point(443, 0)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(21, 23)
        Me.btnDown.TabIndex = 411
        Me.btnDown.Text = "↓"
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'btnUp
        '
        Me.btnUp.BackColor = System.Drawing.Color.Transparent
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUp.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnUp.Location = New System.Drawing.Point(420, 0)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(21, 23)
        Me.btnUp.TabIndex = 2
        Me.btnUp.Text = "↑"
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'btn부서별서식기초
        '
        Me.btn부서별서식기초.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn부서별서식기초.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn부서별서식기초.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn부서별서식기초.Location = New System.Drawing.Point(359, 0)
        Me.btn부서별서식기초.Name = "btn부서별서식기초"
        Me.btn부서별서식기초.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn부서별서식기초.Size = New System.Drawing.Size(59, 23)
        Me.btn부서별서식기초.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn부서별서식기초.Symbol = ChrW(&HF013)
        Me.btn부서별서식기초.SymbolSize = 10.0!
        Me.btn부서별서식기초.TabIndex = 394
        Me.btn부서별서식기초.Text = "기초"
        '
        'btn부서별서식불러오기
        '
        Me.btn부서별서식불러오기.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn부서별서식불러오기.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn부서별서식불러오기.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn부서별서식불러오기.Location = New System.Drawing.Point(197, 0)
        Me.btn부서별서식불러오기.Name = "btn부서별서식불러오기"
        Me.btn부서별서식불러오기.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn부서별서식불러오기.Size = New System.Drawing.Size(160, 23)
        Me.btn부서별서식불러오기.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn부서별서식불러오기.Symbol = ChrW(&HF0EA)
        Me.btn부서별서식불러오기.SymbolSize = 10.0!
        Me.btn부서별서식불러오기.TabIndex = 393
        Me.btn부서별서식불러오기.Text = "부서별서식불러오기"
        '
        'cmbBuCode
        '
        Me.cmbBuCode.DisplayMember = "Text"
        Me.cmbBuCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBuCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBuCode.FormattingEnabled = True
        Me.cmbBuCode.ItemHeight = 17
        Me.cmbBuCode.Location = New System.Drawing.Point(69, 0)
        Me.cmbBuCode.Name = "cmbBuCode"
        Me.cmbBuCode.Size = New System.Drawing.Size(126, 23)
        Me.cmbBuCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBuCode.TabIndex = 410
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX2.Location = New System.Drawing.Point(20, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(43, 19)
        Me.LabelX2.TabIndex = 409
        Me.LabelX2.Text = "부서 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprList.Location = New System.Drawing.Point(0, 25)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(469, 349)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 408
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 2
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(0).Label = "서식명"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "서식명"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 300.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(370, 280)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(469, 3)
        Me.Splitter2.TabIndex = 416
        Me.Splitter2.TabStop = False
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.일괄추가})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(123, 26)
        '
        '일괄추가
        '
        Me.일괄추가.Name = "일괄추가"
        Me.일괄추가.Size = New System.Drawing.Size(122, 22)
        Me.일괄추가.Text = "일괄추가"
        '
        'txtId
        '
        Me.txtId.Border.Class = "TextBoxBorder"
        Me.txtId.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtId.Location = New System.Drawing.Point(69, 6)
        Me.txtId.Name = "txtId"
        Me.txtId.PreventEnterBeep = True
        Me.txtId.Size = New System.Drawing.Size(100, 21)
        Me.txtId.TabIndex = 2
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX3.Location = New System.Drawing.Point(175, 8)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(43, 19)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "이름 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(211, 6)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(189, 21)
        Me.txtName.TabIndex = 4
        '
        'FrmEMRUsersForm
        '
        Me.ClientSize = New System.Drawing.Size(839, 660)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.tabList)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRUsersForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "사용자별서식등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUsers_등록사용자, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUsers_사용자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUsers_부서별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUsers_서식조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabList.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUserList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
