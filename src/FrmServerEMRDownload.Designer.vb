Partial Class FrmServerEMRDownload
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer5 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer9 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim FlatScrollBarRenderer25 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer26 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer30 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer31 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim FlatScrollBarRenderer18 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer19 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComboBoxCellType8 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType9 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType10 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim GeneralCellType12 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ButtonCellType15 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim FlatScrollBarRenderer28 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim GeneralCellType30 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FlatScrollBarRenderer29 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType14 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServerEMRDownload))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkNodeState = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDownload = New DevComponents.DotNetBar.ButtonX()
        Me.rtxtXml = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.sprAttribute = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.sprLocalList = New FarPoint.Win.Spread.FpSpread()
        Me.sprLocalList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sprDownloadlist = New FarPoint.Win.Spread.FpSpread()
        Me.sprDownloadlist_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.tabSvEMRList = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprServerlistBunryu = New FarPoint.Win.Spread.FpSpread()
        Me.sprServerlistBunryu_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprServerlist = New FarPoint.Win.Spread.FpSpread()
        Me.sprServerlist_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.Cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.모두이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtSearchBunryu = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.sprLocalList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLocalList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDownloadlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDownloadlist_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.tabSvEMRList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSvEMRList.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprServerlistBunryu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprServerlistBunryu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Cms.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkNodeState)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.rtxtXml)
        Me.Panel1.Controls.Add(Me.sprAttribute)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1884, 58)
        Me.Panel1.TabIndex = 5
        '
        'ChkNodeState
        '
        Me.ChkNodeState.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkNodeState.Location = New System.Drawing.Point(157, 27)
        Me.ChkNodeState.Name = "ChkNodeState"
        Me.ChkNodeState.Size = New System.Drawing.Size(118, 28)
        Me.ChkNodeState.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChkNodeState.TabIndex = 473
        Me.ChkNodeState.Text = "분류별 리스트" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "펼치기/접기"
        Me.ChkNodeState.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdCancel)
        Me.Panel3.Controls.Add(Me.cmdExit)
        Me.Panel3.Controls.Add(Me.cmdDelete)
        Me.Panel3.Controls.Add(Me.cmdDownload)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(1488, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(396, 58)
        Me.Panel3.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Location = New System.Drawing.Point(239, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(70, 35)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Location = New System.Drawing.Point(315, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(70, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.TabIndex = 13
        Me.cmdExit.Text = "종료"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Location = New System.Drawing.Point(163, 10)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(70, 35)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.TabIndex = 12
        Me.cmdDelete.Text = "삭제"
        Me.cmdDelete.Tooltip = "선택한 병원DB의 서식을 삭제합니다"
        '
        'cmdDownload
        '
        Me.cmdDownload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDownload.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDownload.Location = New System.Drawing.Point(87, 10)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(70, 35)
        Me.cmdDownload.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDownload.TabIndex = 11
        Me.cmdDownload.Text = "다운로드"
        '
        'rtxtXml
        '
        Me.rtxtXml.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtXml.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtXml.Location = New System.Drawing.Point(12, 3)
        Me.rtxtXml.Name = "rtxtXml"
        Me.rtxtXml.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
            "il\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtXml.Size = New System.Drawing.Size(69, 17)
        Me.rtxtXml.TabIndex = 472
        Me.rtxtXml.Visible = False
        '
        'sprAttribute
        '
        Me.sprAttribute.AccessibleDescription = "sprAttribute, Sheet1, Row 0, Column 0, "
        Me.sprAttribute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttribute.FocusRenderer = EnhancedFocusIndicatorRenderer5
        Me.sprAttribute.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttribute.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttribute.HorizontalScrollBar.Name = ""
        Me.sprAttribute.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer9
        Me.sprAttribute.Location = New System.Drawing.Point(87, 3)
        Me.sprAttribute.Name = "sprAttribute"
        Me.sprAttribute.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttribute_Sheet1})
        Me.sprAttribute.Size = New System.Drawing.Size(53, 44)
        Me.sprAttribute.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttribute.TabIndex = 471
        Me.sprAttribute.Visible = False
        '
        'sprAttribute_Sheet1
        '
        Me.sprAttribute_Sheet1.Reset()
        Me.sprAttribute_Sheet1.SheetName = "Sheet1"
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttribute_Sheet1.ColumnCount = 8
        Me.sprAttribute_Sheet1.RowCount = 999
        Me.sprAttribute_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttribute_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAttribute_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Input Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Row"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Col"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "크기"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "코드"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Items"
        Me.sprAttribute_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).Tag = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprAttribute_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(1).Label = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).Tag = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(2).Label = "Input Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).Tag = "Input Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprAttribute_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Label = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(3).Tag = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(4).Label = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(4).Tag = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(5).Label = "크기"
        Me.sprAttribute_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(5).Width = 45.0!
        Me.sprAttribute_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(6).Label = "코드"
        Me.sprAttribute_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(6).Width = 85.0!
        Me.sprAttribute_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(7).Label = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(7).Tag = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAttribute_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttribute_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttribute_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.sprList)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Splitter1)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1884, 746)
        Me.Panel2.TabIndex = 6
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.BackColor = System.Drawing.Color.Transparent
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        FlatScrollBarRenderer25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer25
        Me.sprList.Location = New System.Drawing.Point(1145, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(739, 746)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 472
        Me.sprList.TabStripInsertTab = False
        Me.sprList.TabStripRatio = 0R
        FlatScrollBarRenderer26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer26
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 50
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Visible = False
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(26).Locked = True
        Me.sprList_Sheet1.Columns.Get(26).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(27).Locked = True
        Me.sprList_Sheet1.Columns.Get(27).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(28).Locked = True
        Me.sprList_Sheet1.Columns.Get(28).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(29).Locked = True
        Me.sprList_Sheet1.Columns.Get(29).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(30).Locked = True
        Me.sprList_Sheet1.Columns.Get(30).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(31).Locked = True
        Me.sprList_Sheet1.Columns.Get(31).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(32).Locked = True
        Me.sprList_Sheet1.Columns.Get(32).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(33).Locked = True
        Me.sprList_Sheet1.Columns.Get(33).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(34).Locked = True
        Me.sprList_Sheet1.Columns.Get(34).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(35).Locked = True
        Me.sprList_Sheet1.Columns.Get(35).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(36).Locked = True
        Me.sprList_Sheet1.Columns.Get(36).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(37).Locked = True
        Me.sprList_Sheet1.Columns.Get(37).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(38).Locked = True
        Me.sprList_Sheet1.Columns.Get(38).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(39).Locked = True
        Me.sprList_Sheet1.Columns.Get(39).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(40).Locked = True
        Me.sprList_Sheet1.Columns.Get(40).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(41).Locked = True
        Me.sprList_Sheet1.Columns.Get(41).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(42).Locked = True
        Me.sprList_Sheet1.Columns.Get(42).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(43).Locked = True
        Me.sprList_Sheet1.Columns.Get(43).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(44).Locked = True
        Me.sprList_Sheet1.Columns.Get(44).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(45).Locked = True
        Me.sprList_Sheet1.Columns.Get(45).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(46).Locked = True
        Me.sprList_Sheet1.Columns.Get(46).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(47).Locked = True
        Me.sprList_Sheet1.Columns.Get(47).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(48).Locked = True
        Me.sprList_Sheet1.Columns.Get(48).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(49).Locked = True
        Me.sprList_Sheet1.Columns.Get(49).Width = 20.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Visible = False
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.sprLocalList)
        Me.Panel5.Controls.Add(Me.Splitter2)
        Me.Panel5.Controls.Add(Me.sprDownloadlist)
        Me.Panel5.Controls.Add(Me.LabelX1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(552, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(593, 746)
        Me.Panel5.TabIndex = 467
        '
        'sprLocalList
        '
        Me.sprLocalList.AccessibleDescription = "sprFormList, Sheet1, Row 0, Column 0, "
        Me.sprLocalList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLocalList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatScrollBarRenderer30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLocalList.HorizontalScrollBar.Name = ""
        Me.sprLocalList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer30
        Me.sprLocalList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprLocalList.Location = New System.Drawing.Point(0, 245)
        Me.sprLocalList.Name = "sprLocalList"
        Me.sprLocalList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLocalList_Sheet1})
        Me.sprLocalList.Size = New System.Drawing.Size(593, 498)
        Me.sprLocalList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprLocalList.TabIndex = 467
        FlatScrollBarRenderer31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLocalList.VerticalScrollBar.Name = ""
        Me.sprLocalList.VerticalScrollBar.Renderer = FlatScrollBarRenderer31
        '
        'sprLocalList_Sheet1
        '
        Me.sprLocalList_Sheet1.Reset()
        Me.sprLocalList_Sheet1.SheetName = "Sheet1"
        Me.sprLocalList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLocalList_Sheet1.ColumnCount = 3
        Me.sprLocalList_Sheet1.RowCount = 0
        Me.sprLocalList_Sheet1.ActiveColumnIndex = -1
        Me.sprLocalList_Sheet1.ActiveRowIndex = -1
        Me.sprLocalList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprLocalList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprLocalList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType3
        Me.sprLocalList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprLocalList_Sheet1.Columns.Get(0).Locked = False
        Me.sprLocalList_Sheet1.Columns.Get(0).Tag = "Check"
        Me.sprLocalList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(0).Visible = False
        Me.sprLocalList_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprLocalList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprLocalList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLocalList_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprLocalList_Sheet1.Columns.Get(1).Tag = "서식명칭"
        Me.sprLocalList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprLocalList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprLocalList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprLocalList_Sheet1.Columns.Get(2).Tag = "서식코드"
        Me.sprLocalList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprLocalList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.DefaultStyle.Locked = False
        Me.sprLocalList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLocalList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLocalList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprLocalList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLocalList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprLocalList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprLocalList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLocalList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprLocalList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLocalList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 743)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(593, 3)
        Me.Splitter2.TabIndex = 470
        Me.Splitter2.TabStop = False
        '
        'sprDownloadlist
        '
        Me.sprDownloadlist.AccessibleDescription = ""
        Me.sprDownloadlist.Dock = System.Windows.Forms.DockStyle.Top
        FlatScrollBarRenderer18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDownloadlist.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDownloadlist.HorizontalScrollBar.Name = ""
        Me.sprDownloadlist.HorizontalScrollBar.Renderer = FlatScrollBarRenderer18
        Me.sprDownloadlist.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprDownloadlist.Location = New System.Drawing.Point(0, 21)
        Me.sprDownloadlist.Name = "sprDownloadlist"
        Me.sprDownloadlist.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDownloadlist_Sheet1})
        Me.sprDownloadlist.Size = New System.Drawing.Size(593, 224)
        Me.sprDownloadlist.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprDownloadlist.TabIndex = 469
        FlatScrollBarRenderer19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDownloadlist.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDownloadlist.VerticalScrollBar.Name = ""
        Me.sprDownloadlist.VerticalScrollBar.Renderer = FlatScrollBarRenderer19
        '
        'sprDownloadlist_Sheet1
        '
        Me.sprDownloadlist_Sheet1.Reset()
        Me.sprDownloadlist_Sheet1.SheetName = "Sheet1"
        Me.sprDownloadlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDownloadlist_Sheet1.ColumnCount = 9
        Me.sprDownloadlist_Sheet1.RowCount = 0
        Me.sprDownloadlist_Sheet1.ActiveColumnIndex = -1
        Me.sprDownloadlist_Sheet1.ActiveRowIndex = -1
        Me.sprDownloadlist_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDownloadlist_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "중분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "소분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "기존대분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "기존중분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "기존소분류"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "기존서식명칭"
        Me.sprDownloadlist_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDownloadlist_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprDownloadlist_Sheet1.Columns.Get(0).Locked = False
        Me.sprDownloadlist_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprDownloadlist_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(0).Width = 180.0!
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        TextCellType4.MaxLength = 10
        Me.sprDownloadlist_Sheet1.Columns.Get(1).CellType = TextCellType4
        Me.sprDownloadlist_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprDownloadlist_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprDownloadlist_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(1).Width = 90.0!
        ComboBoxCellType8.AllowEditorVerticalAlign = True
        ComboBoxCellType8.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprDownloadlist_Sheet1.Columns.Get(2).CellType = ComboBoxCellType8
        Me.sprDownloadlist_Sheet1.Columns.Get(2).Label = "대분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(2).Tag = "대분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(2).Width = 100.0!
        ComboBoxCellType9.AllowEditorVerticalAlign = True
        ComboBoxCellType9.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprDownloadlist_Sheet1.Columns.Get(3).CellType = ComboBoxCellType9
        Me.sprDownloadlist_Sheet1.Columns.Get(3).Label = "중분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(3).Tag = "중분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(3).Width = 100.0!
        ComboBoxCellType10.AllowEditorVerticalAlign = True
        ComboBoxCellType10.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprDownloadlist_Sheet1.Columns.Get(4).CellType = ComboBoxCellType10
        Me.sprDownloadlist_Sheet1.Columns.Get(4).Label = "소분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(4).Tag = "소분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDownloadlist_Sheet1.Columns.Get(4).Width = 100.0!
        Me.sprDownloadlist_Sheet1.Columns.Get(5).Label = "기존대분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(5).Tag = "기존대분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(5).Visible = False
        Me.sprDownloadlist_Sheet1.Columns.Get(6).Label = "기존중분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(6).Tag = "기존중분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(6).Visible = False
        Me.sprDownloadlist_Sheet1.Columns.Get(7).Label = "기존소분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(7).Tag = "기존소분류"
        Me.sprDownloadlist_Sheet1.Columns.Get(7).Visible = False
        Me.sprDownloadlist_Sheet1.Columns.Get(8).Label = "기존서식명칭"
        Me.sprDownloadlist_Sheet1.Columns.Get(8).Tag = "기존서식명칭"
        Me.sprDownloadlist_Sheet1.Columns.Get(8).Visible = False
        Me.sprDownloadlist_Sheet1.Columns.Get(8).Width = 79.0!
        Me.sprDownloadlist_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.DefaultStyle.Locked = False
        Me.sprDownloadlist_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDownloadlist_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.RowHeader.Visible = False
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDownloadlist_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDownloadlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(593, 21)
        Me.LabelX1.TabIndex = 468
        Me.LabelX1.Text = " 다운로드할 서식리스트"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(549, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 746)
        Me.Splitter1.TabIndex = 469
        Me.Splitter1.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.tabSvEMRList)
        Me.Panel6.Controls.Add(Me.LabelX2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(549, 746)
        Me.Panel6.TabIndex = 471
        '
        'tabSvEMRList
        '
        Me.tabSvEMRList.BackColor = System.Drawing.Color.White
        Me.tabSvEMRList.CanReorderTabs = True
        Me.tabSvEMRList.Controls.Add(Me.TabControlPanel2)
        Me.tabSvEMRList.Controls.Add(Me.TabControlPanel1)
        Me.tabSvEMRList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSvEMRList.Location = New System.Drawing.Point(0, 21)
        Me.tabSvEMRList.Name = "tabSvEMRList"
        Me.tabSvEMRList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSvEMRList.SelectedTabIndex = 1
        Me.tabSvEMRList.Size = New System.Drawing.Size(549, 725)
        Me.tabSvEMRList.TabIndex = 471
        Me.tabSvEMRList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabSvEMRList.Tabs.Add(Me.TabItem1)
        Me.tabSvEMRList.Tabs.Add(Me.TabItem2)
        Me.tabSvEMRList.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.txtSearchBunryu)
        Me.TabControlPanel2.Controls.Add(Me.sprServerlistBunryu)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(549, 698)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'sprServerlistBunryu
        '
        Me.sprServerlistBunryu.AccessibleDescription = "sprServerlist, Sheet1, Row 0, Column 0, "
        Me.sprServerlistBunryu.Dock = System.Windows.Forms.DockStyle.Fill
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlistBunryu.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlistBunryu.HorizontalScrollBar.Name = ""
        Me.sprServerlistBunryu.HorizontalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprServerlistBunryu.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprServerlistBunryu.Location = New System.Drawing.Point(1, 1)
        Me.sprServerlistBunryu.Name = "sprServerlistBunryu"
        NamedStyle12.BackColor = System.Drawing.SystemColors.Window
        NamedStyle12.CellType = GeneralCellType12
        NamedStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle12.LockBackColor = System.Drawing.Color.White
        NamedStyle12.Locked = False
        NamedStyle12.NoteStyle = FarPoint.Win.Spread.NoteStyle.CellNotes
        NamedStyle12.Renderer = GeneralCellType12
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle12})
        Me.sprServerlistBunryu.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprServerlistBunryu_Sheet1})
        Me.sprServerlistBunryu.Size = New System.Drawing.Size(547, 696)
        Me.sprServerlistBunryu.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprServerlistBunryu.TabIndex = 1
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlistBunryu.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlistBunryu.VerticalScrollBar.Name = ""
        Me.sprServerlistBunryu.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprServerlistBunryu.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprServerlistBunryu_Sheet1
        '
        Me.sprServerlistBunryu_Sheet1.Reset()
        Me.sprServerlistBunryu_Sheet1.SheetName = "Sheet1"
        Me.sprServerlistBunryu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprServerlistBunryu_Sheet1.ColumnCount = 8
        Me.sprServerlistBunryu_Sheet1.RowCount = 0
        Me.sprServerlistBunryu_Sheet1.ActiveColumnIndex = -1
        Me.sprServerlistBunryu_Sheet1.ActiveRowIndex = -1
        Me.sprServerlistBunryu_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "대분류"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "중분류"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "소분류"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "서식명칭"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = " "
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "LClass"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "MClass"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "SClass"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).Label = "대분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).Locked = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).Tag = "대분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).Label = "중분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).Locked = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).Tag = "중분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).Label = "소분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).Locked = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).Tag = "소분류"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).Label = "서식명칭"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).Locked = True
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).Tag = "서식명칭"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(3).Width = 200.0!
        ButtonCellType15.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType15.Text = "미리보기"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(4).CellType = ButtonCellType15
        Me.sprServerlistBunryu_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(4).Label = " "
        Me.sprServerlistBunryu_Sheet1.Columns.Get(4).Tag = "미리보기"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlistBunryu_Sheet1.Columns.Get(5).Label = "LClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(5).Tag = "LClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(5).Visible = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.Columns.Get(6).Label = "MClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(6).Tag = "MClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(6).Visible = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.Columns.Get(7).Label = "SClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(7).Tag = "SClass"
        Me.sprServerlistBunryu_Sheet1.Columns.Get(7).Visible = False
        Me.sprServerlistBunryu_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprServerlistBunryu_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.DefaultStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprServerlistBunryu_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprServerlistBunryu_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.RowHeader.Visible = False
        Me.sprServerlistBunryu_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.Locked = False
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlistBunryu_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlistBunryu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "분류별"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.txtSearch)
        Me.TabControlPanel1.Controls.Add(Me.sprServerlist)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(549, 698)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'sprServerlist
        '
        Me.sprServerlist.AccessibleDescription = "sprServerlist, Sheet1, Row 0, Column 0, "
        Me.sprServerlist.Dock = System.Windows.Forms.DockStyle.Fill
        FlatScrollBarRenderer28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.HorizontalScrollBar.Name = ""
        Me.sprServerlist.HorizontalScrollBar.Renderer = FlatScrollBarRenderer28
        Me.sprServerlist.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprServerlist.Location = New System.Drawing.Point(1, 1)
        Me.sprServerlist.Name = "sprServerlist"
        NamedStyle13.BackColor = System.Drawing.SystemColors.Window
        NamedStyle13.CellType = GeneralCellType30
        NamedStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.LockBackColor = System.Drawing.Color.White
        NamedStyle13.Locked = False
        NamedStyle13.NoteStyle = FarPoint.Win.Spread.NoteStyle.CellNotes
        NamedStyle13.Renderer = GeneralCellType30
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle13})
        Me.sprServerlist.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprServerlist_Sheet1})
        Me.sprServerlist.Size = New System.Drawing.Size(547, 696)
        Me.sprServerlist.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprServerlist.TabIndex = 468
        FlatScrollBarRenderer29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.VerticalScrollBar.Name = ""
        Me.sprServerlist.VerticalScrollBar.Renderer = FlatScrollBarRenderer29
        '
        'sprServerlist_Sheet1
        '
        Me.sprServerlist_Sheet1.Reset()
        Me.sprServerlist_Sheet1.SheetName = "Sheet1"
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprServerlist_Sheet1.ColumnCount = 6
        Me.sprServerlist_Sheet1.RowCount = 0
        Me.sprServerlist_Sheet1.ActiveColumnIndex = -1
        Me.sprServerlist_Sheet1.ActiveRowIndex = -1
        Me.sprServerlist_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprServerlist_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "대분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "중분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "소분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = " "
        Me.sprServerlist_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.Columns.Get(0).CellType = CheckBoxCellType10
        Me.sprServerlist_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprServerlist_Sheet1.Columns.Get(0).Tag = "0"
        Me.sprServerlist_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprServerlist_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(1).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(1).Tag = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprServerlist_Sheet1.Columns.Get(2).Label = "대분류"
        Me.sprServerlist_Sheet1.Columns.Get(2).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(2).Tag = "대분류"
        Me.sprServerlist_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprServerlist_Sheet1.Columns.Get(3).Label = "중분류"
        Me.sprServerlist_Sheet1.Columns.Get(3).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(3).Tag = "중분류"
        Me.sprServerlist_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(3).Width = 75.0!
        Me.sprServerlist_Sheet1.Columns.Get(4).Label = "소분류"
        Me.sprServerlist_Sheet1.Columns.Get(4).Tag = "소분류"
        Me.sprServerlist_Sheet1.Columns.Get(4).Width = 75.0!
        ButtonCellType14.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType14.Text = "미리보기"
        Me.sprServerlist_Sheet1.Columns.Get(5).CellType = ButtonCellType14
        Me.sprServerlist_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(5).Label = " "
        Me.sprServerlist_Sheet1.Columns.Get(5).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(5).Tag = "미리보기"
        Me.sprServerlist_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprServerlist_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprServerlist_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprServerlist_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprServerlist_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.SheetCornerStyle.Locked = False
        Me.sprServerlist_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "명칭별"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(549, 21)
        Me.LabelX2.TabIndex = 470
        Me.LabelX2.Text = " 서버 서식리스트"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Bar)
        Me.Panel4.Controls.Add(Me.lblInfo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 804)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1884, 57)
        Me.Panel4.TabIndex = 7
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar.Location = New System.Drawing.Point(0, 29)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1884, 28)
        Me.Bar.TabIndex = 26
        Me.Bar.Text = "ProgressBarX1"
        '
        'lblInfo
        '
        Me.lblInfo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblInfo.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblInfo.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderLeftWidth = 1
        Me.lblInfo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderRightWidth = 1
        Me.lblInfo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderTopWidth = 1
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.SingleLineColor = System.Drawing.Color.Black
        Me.lblInfo.Size = New System.Drawing.Size(1884, 29)
        Me.lblInfo.TabIndex = 27
        Me.lblInfo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Cms
        '
        Me.Cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택이동, Me.모두이동})
        Me.Cms.Name = "Cms"
        Me.Cms.Size = New System.Drawing.Size(123, 48)
        '
        '선택이동
        '
        Me.선택이동.Name = "선택이동"
        Me.선택이동.Size = New System.Drawing.Size(122, 22)
        Me.선택이동.Text = "선택이동"
        '
        '모두이동
        '
        Me.모두이동.Name = "모두이동"
        Me.모두이동.Size = New System.Drawing.Size(122, 22)
        Me.모두이동.Text = "모두이동"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(68, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(160, 21)
        Me.txtSearch.TabIndex = 469
        Me.txtSearch.Visible = False
        '
        'txtSearchBunryu
        '
        Me.txtSearchBunryu.Location = New System.Drawing.Point(243, 3)
        Me.txtSearchBunryu.Name = "txtSearchBunryu"
        Me.txtSearchBunryu.Size = New System.Drawing.Size(200, 21)
        Me.txtSearchBunryu.TabIndex = 470
        Me.txtSearchBunryu.Visible = False
        '
        'FrmServerEMRDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1884, 861)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmServerEMRDownload"
        Me.Text = "병원에 서식저장"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.sprLocalList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLocalList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDownloadlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDownloadlist_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.tabSvEMRList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSvEMRList.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        CType(Me.sprServerlistBunryu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprServerlistBunryu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Cms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
