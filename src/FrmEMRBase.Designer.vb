<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRBase))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optForm = New System.Windows.Forms.RadioButton()
        Me.optMR = New System.Windows.Forms.RadioButton()
        Me.optAttr = New System.Windows.Forms.RadioButton()
        Me.sprEMRBase = New FarPoint.Win.Spread.FpSpread()
        Me.sprEMRBase_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tabClass = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtCode1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmblClass1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtName1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.tabiM = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtCode0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.tabiL = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtCode2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbmClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.cmblClass2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtName2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.tabiS = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.sprEMRBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEMRBase_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabClass.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdExit.Location = New System.Drawing.Point(622, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(70, 25)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 13.0!
        Me.cmdExit.TabIndex = 15
        Me.cmdExit.Text = "종료"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(549, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(70, 25)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 13.0!
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "취소"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(476, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(70, 25)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmdDelete.Symbol = ChrW(&HF00D)
        Me.cmdDelete.SymbolSize = 13.0!
        Me.cmdDelete.TabIndex = 13
        Me.cmdDelete.Text = "삭제"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdSave.Location = New System.Drawing.Point(403, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(70, 25)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 13.0!
        Me.cmdSave.TabIndex = 12
        Me.cmdSave.Text = "저장"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.optForm)
        Me.Panel1.Controls.Add(Me.optMR)
        Me.Panel1.Controls.Add(Me.optAttr)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdDelete)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 33)
        Me.Panel1.TabIndex = 21
        '
        'optForm
        '
        Me.optForm.AutoSize = True
        Me.optForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optForm.Location = New System.Drawing.Point(159, 8)
        Me.optForm.Name = "optForm"
        Me.optForm.Size = New System.Drawing.Size(46, 16)
        Me.optForm.TabIndex = 18
        Me.optForm.Text = "서식"
        Me.optForm.UseVisualStyleBackColor = True
        Me.optForm.Visible = False
        '
        'optMR
        '
        Me.optMR.AutoSize = True
        Me.optMR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optMR.Location = New System.Drawing.Point(84, 8)
        Me.optMR.Name = "optMR"
        Me.optMR.Size = New System.Drawing.Size(69, 16)
        Me.optMR.TabIndex = 17
        Me.optMR.Text = "MR item"
        Me.optMR.UseVisualStyleBackColor = True
        '
        'optAttr
        '
        Me.optAttr.AutoSize = True
        Me.optAttr.Checked = True
        Me.optAttr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAttr.Location = New System.Drawing.Point(11, 8)
        Me.optAttr.Name = "optAttr"
        Me.optAttr.Size = New System.Drawing.Size(67, 16)
        Me.optAttr.TabIndex = 16
        Me.optAttr.TabStop = True
        Me.optAttr.Text = "Attribute"
        Me.optAttr.UseVisualStyleBackColor = True
        '
        'sprEMRBase
        '
        Me.sprEMRBase.AccessibleDescription = "sprEMRBase, Sheet1, Row 0, Column 0, "
        Me.sprEMRBase.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprEMRBase.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprEMRBase.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprEMRBase.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEMRBase.HorizontalScrollBar.Name = ""
        Me.sprEMRBase.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprEMRBase.HorizontalScrollBar.TabIndex = 25
        Me.sprEMRBase.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprEMRBase.Location = New System.Drawing.Point(0, 33)
        Me.sprEMRBase.Name = "sprEMRBase"
        Me.sprEMRBase.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEMRBase_Sheet1})
        Me.sprEMRBase.Size = New System.Drawing.Size(330, 406)
        Me.sprEMRBase.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprEMRBase.TabIndex = 23
        Me.sprEMRBase.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEMRBase.VerticalScrollBar.Name = ""
        Me.sprEMRBase.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprEMRBase.VerticalScrollBar.TabIndex = 26
        '
        'sprEMRBase_Sheet1
        '
        Me.sprEMRBase_Sheet1.Reset()
        Me.sprEMRBase_Sheet1.SheetName = "Sheet1"
        Me.sprEMRBase_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '데이터가 있는 Sheet일 때 속성 수회 과정 추가 필요!
        Me.sprEMRBase_Sheet1.ColumnCount = 4
        Me.sprEMRBase_Sheet1.RowCount = 1
        Me.sprEMRBase_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprEMRBase_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEMRBase_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "분류명칭"
        Me.sprEMRBase_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprEMRBase_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대분류"
        Me.sprEMRBase_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "중분류"
        Me.sprEMRBase_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprEMRBase_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprEMRBase_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEMRBase_Sheet1.Columns.Get(0).Label = "분류명칭"
        Me.sprEMRBase_Sheet1.Columns.Get(0).Tag = "분류명칭"
        Me.sprEMRBase_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEMRBase_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprEMRBase_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEMRBase_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprEMRBase_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprEMRBase_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEMRBase_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprEMRBase_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEMRBase_Sheet1.Columns.Get(2).Label = "대분류"
        Me.sprEMRBase_Sheet1.Columns.Get(2).Tag = "대분류"
        Me.sprEMRBase_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEMRBase_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprEMRBase_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEMRBase_Sheet1.Columns.Get(3).Label = "중분류"
        Me.sprEMRBase_Sheet1.Columns.Get(3).Tag = "중분류"
        Me.sprEMRBase_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEMRBase_Sheet1.Columns.Get(3).Width = 90.0!
        Me.sprEMRBase_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprEMRBase_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEMRBase_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEMRBase_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprEMRBase_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprEMRBase_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprEMRBase_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprEMRBase_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprEMRBase_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprEMRBase_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEMRBase_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEMRBase_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEMRBase_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEMRBase_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(330, 33)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 406)
        Me.Splitter1.TabIndex = 25
        Me.Splitter1.TabStop = False
        '
        'tabClass
        '
        Me.tabClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabClass.CanReorderTabs = True
        Me.tabClass.Controls.Add(Me.TabControlPanel4)
        Me.tabClass.Controls.Add(Me.TabControlPanel5)
        Me.tabClass.Controls.Add(Me.TabControlPanel6)
        Me.tabClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabClass.Location = New System.Drawing.Point(333, 33)
        Me.tabClass.Name = "tabClass"
        Me.tabClass.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabClass.SelectedTabIndex = 0
        Me.tabClass.Size = New System.Drawing.Size(365, 406)
        Me.tabClass.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBack
        Me.tabClass.TabIndex = 26
        Me.tabClass.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabClass.Tabs.Add(Me.tabiL)
        Me.tabClass.Tabs.Add(Me.tabiM)
        Me.tabClass.Tabs.Add(Me.tabiS)
        Me.tabClass.Text = "TabControl2"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.txtCode1)
        Me.TabControlPanel5.Controls.Add(Me.cmblClass1)
        Me.TabControlPanel5.Controls.Add(Me.LabelX8)
        Me.TabControlPanel5.Controls.Add(Me.txtName1)
        Me.TabControlPanel5.Controls.Add(Me.LabelX6)
        Me.TabControlPanel5.Controls.Add(Me.LabelX7)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(365, 380)
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.tabiM
        '
        'txtCode1
        '
        '
        '
        '
        Me.txtCode1.Border.Class = "TextBoxBorder"
        Me.txtCode1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode1.Location = New System.Drawing.Point(81, 46)
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.PreventEnterBeep = True
        Me.txtCode1.Size = New System.Drawing.Size(99, 25)
        Me.txtCode1.TabIndex = 2
        '
        'cmblClass1
        '
        Me.cmblClass1.DisplayMember = "Text"
        Me.cmblClass1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmblClass1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblClass1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmblClass1.FormattingEnabled = True
        Me.cmblClass1.ItemHeight = 20
        Me.cmblClass1.Location = New System.Drawing.Point(81, 14)
        Me.cmblClass1.Name = "cmblClass1"
        Me.cmblClass1.Size = New System.Drawing.Size(208, 26)
        Me.cmblClass1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmblClass1.TabIndex = 1
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(15, 14)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(60, 26)
        Me.LabelX8.TabIndex = 25
        Me.LabelX8.Text = "대분류"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtName1
        '
        '
        '
        '
        Me.txtName1.Border.Class = "TextBoxBorder"
        Me.txtName1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName1.Location = New System.Drawing.Point(81, 77)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.PreventEnterBeep = True
        Me.txtName1.Size = New System.Drawing.Size(208, 25)
        Me.txtName1.TabIndex = 3
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(25, 77)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(50, 25)
        Me.LabelX6.TabIndex = 22
        Me.LabelX6.Text = "명칭"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(25, 46)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(50, 25)
        Me.LabelX7.TabIndex = 21
        Me.LabelX7.Text = "코드"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'tabiM
        '
        Me.tabiM.AttachedControl = Me.TabControlPanel5
        Me.tabiM.Name = "tabiM"
        Me.tabiM.Text = "중분류"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.txtCode0)
        Me.TabControlPanel4.Controls.Add(Me.txtName0)
        Me.TabControlPanel4.Controls.Add(Me.LabelX3)
        Me.TabControlPanel4.Controls.Add(Me.LabelX2)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(365, 380)
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.tabiL
        '
        'txtCode0
        '
        '
        '
        '
        Me.txtCode0.Border.Class = "TextBoxBorder"
        Me.txtCode0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode0.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode0.Location = New System.Drawing.Point(80, 14)
        Me.txtCode0.MaxLength = 10
        Me.txtCode0.Name = "txtCode0"
        Me.txtCode0.PreventEnterBeep = True
        Me.txtCode0.Size = New System.Drawing.Size(99, 25)
        Me.txtCode0.TabIndex = 1
        '
        'txtName0
        '
        '
        '
        '
        Me.txtName0.Border.Class = "TextBoxBorder"
        Me.txtName0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName0.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName0.Location = New System.Drawing.Point(80, 45)
        Me.txtName0.Name = "txtName0"
        Me.txtName0.PreventEnterBeep = True
        Me.txtName0.Size = New System.Drawing.Size(208, 25)
        Me.txtName0.TabIndex = 2
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(24, 45)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 25)
        Me.LabelX3.TabIndex = 18
        Me.LabelX3.Text = "명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(24, 14)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(50, 25)
        Me.LabelX2.TabIndex = 17
        Me.LabelX2.Text = "코드"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'tabiL
        '
        Me.tabiL.AttachedControl = Me.TabControlPanel4
        Me.tabiL.Name = "tabiL"
        Me.tabiL.Text = "대분류"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.txtCode2)
        Me.TabControlPanel6.Controls.Add(Me.cmbmClass)
        Me.TabControlPanel6.Controls.Add(Me.LabelX13)
        Me.TabControlPanel6.Controls.Add(Me.cmblClass2)
        Me.TabControlPanel6.Controls.Add(Me.LabelX9)
        Me.TabControlPanel6.Controls.Add(Me.txtName2)
        Me.TabControlPanel6.Controls.Add(Me.LabelX11)
        Me.TabControlPanel6.Controls.Add(Me.LabelX12)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(365, 380)
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 9
        Me.TabControlPanel6.TabItem = Me.tabiS
        '
        'txtCode2
        '
        '
        '
        '
        Me.txtCode2.Border.Class = "TextBoxBorder"
        Me.txtCode2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(81, 78)
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.PreventEnterBeep = True
        Me.txtCode2.Size = New System.Drawing.Size(99, 25)
        Me.txtCode2.TabIndex = 3
        '
        'cmbmClass
        '
        Me.cmbmClass.DisplayMember = "Text"
        Me.cmbmClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbmClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmClass.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbmClass.FormattingEnabled = True
        Me.cmbmClass.ItemHeight = 20
        Me.cmbmClass.Location = New System.Drawing.Point(81, 46)
        Me.cmbmClass.Name = "cmbmClass"
        Me.cmbmClass.Size = New System.Drawing.Size(206, 26)
        Me.cmbmClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmbmClass.TabIndex = 2
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(15, 46)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(60, 26)
        Me.LabelX13.TabIndex = 33
        Me.LabelX13.Text = "중분류"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmblClass2
        '
        Me.cmblClass2.DisplayMember = "Text"
        Me.cmblClass2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmblClass2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmblClass2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmblClass2.FormattingEnabled = True
        Me.cmblClass2.ItemHeight = 20
        Me.cmblClass2.Location = New System.Drawing.Point(81, 14)
        Me.cmblClass2.Name = "cmblClass2"
        Me.cmblClass2.Size = New System.Drawing.Size(206, 26)
        Me.cmblClass2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmblClass2.TabIndex = 1
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(15, 14)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(60, 26)
        Me.LabelX9.TabIndex = 31
        Me.LabelX9.Text = "대분류"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtName2
        '
        '
        '
        '
        Me.txtName2.Border.Class = "TextBoxBorder"
        Me.txtName2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName2.Location = New System.Drawing.Point(81, 109)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.PreventEnterBeep = True
        Me.txtName2.Size = New System.Drawing.Size(208, 25)
        Me.txtName2.TabIndex = 4
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(25, 109)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 25)
        Me.LabelX11.TabIndex = 28
        Me.LabelX11.Text = "명칭"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(25, 78)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(50, 25)
        Me.LabelX12.TabIndex = 27
        Me.LabelX12.Text = "코드"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'tabiS
        '
        Me.tabiS.AttachedControl = Me.TabControlPanel6
        Me.tabiS.Name = "tabiS"
        Me.tabiS.Text = "소분류"
        '
        'FrmEMRBase
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(698, 439)
        Me.Controls.Add(Me.tabClass)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.sprEMRBase)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EMR기초등록"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sprEMRBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEMRBase_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabClass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabClass.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sprEMRBase As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprEMRBase_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents tabClass As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtName0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tabiL As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents cmblClass1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtName1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tabiM As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents cmbmClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmblClass2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtName2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tabiS As DevComponents.DotNetBar.TabItem
    Friend WithEvents optForm As System.Windows.Forms.RadioButton
    Friend WithEvents optMR As System.Windows.Forms.RadioButton
    Friend WithEvents optAttr As System.Windows.Forms.RadioButton
    Friend WithEvents txtCode0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCode1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCode2 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
