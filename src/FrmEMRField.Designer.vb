<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRField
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
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType1 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType2 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType3 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType4 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType5 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRField))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tabField = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cmbFormGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.sprField = New FarPoint.Win.Spread.FpSpread()
        Me.sprField_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.stabi0 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tabField, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabField.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprField_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(561, 30)
        Me.Panel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(500, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(58, 23)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "종료"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(439, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(58, 23)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 332)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(561, 67)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "범위조건 ex)"
        '
        'tabField
        '
        '
        '
        '
        Me.tabField.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabField.ControlBox.MenuBox.Name = ""
        Me.tabField.ControlBox.Name = ""
        Me.tabField.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabField.ControlBox.MenuBox, Me.tabField.ControlBox.CloseBox})
        Me.tabField.ControlBox.Visible = False
        Me.tabField.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabField.Location = New System.Drawing.Point(0, 30)
        Me.tabField.Name = "tabField"
        Me.tabField.ReorderTabsEnabled = False
        Me.tabField.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabField.SelectedTabIndex = 0
        Me.tabField.Size = New System.Drawing.Size(561, 302)
        Me.tabField.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabField.TabIndex = 2
        Me.tabField.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabi0})
        Me.tabField.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.cmbFormGubun)
        Me.SuperTabControlPanel1.Controls.Add(Me.sprField)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(561, 274)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.stabi0
        '
        'cmbFormGubun
        '
        Me.cmbFormGubun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFormGubun.DisplayMember = "Text"
        Me.cmbFormGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFormGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbFormGubun.ForeColor = System.Drawing.Color.Black
        Me.cmbFormGubun.FormattingEnabled = True
        Me.cmbFormGubun.ItemHeight = 17
        Me.cmbFormGubun.Location = New System.Drawing.Point(417, 4)
        Me.cmbFormGubun.Name = "cmbFormGubun"
        Me.cmbFormGubun.Size = New System.Drawing.Size(141, 23)
        Me.cmbFormGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbFormGubun.TabIndex = 436
        '
        'sprField
        '
        Me.sprField.AccessibleDescription = "sprField, Sheet1, Row 0, Column 0, "
        Me.sprField.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprField.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprField.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprField.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprField.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprField.HorizontalScrollBar.TabIndex = 90
        Me.sprField.Location = New System.Drawing.Point(0, 32)
        Me.sprField.Name = "sprField"
        Me.sprField.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprField_Sheet1})
        Me.sprField.Size = New System.Drawing.Size(561, 242)
        Me.sprField.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprField.TabIndex = 0
        Me.sprField.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprField.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprField.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprField.VerticalScrollBar.TabIndex = 91
        '
        'sprField_Sheet1
        '
        Me.sprField_Sheet1.Reset()
        Me.sprField_Sheet1.SheetName = "Sheet1"
        Me.sprField_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprField_Sheet1.ColumnCount = 12
        Me.sprField_Sheet1.RowCount = 10
        Me.sprField_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprField_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprField_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "필드명칭"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "범위1"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "색상1"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "범위2"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "색상2"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "범위3"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "색상3"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "범위4"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "색상4"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "범위5"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "색상5"
        Me.sprField_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Auto"
        Me.sprField_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprField_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprField_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(0).Label = "필드명칭"
        Me.sprField_Sheet1.Columns.Get(0).Tag = "필드명칭"
        Me.sprField_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(0).Width = 106.0!
        TextCellType2.NullDisplay = ""
        Me.sprField_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprField_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(1).Label = "범위1"
        Me.sprField_Sheet1.Columns.Get(1).Tag = "범위1"
        Me.sprField_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(1).Width = 95.0!
        ColorPickerCellType1.BoxWidth = -1
        ColorPickerCellType1.Caption = ""
        ColorPickerCellType1.Style = FarPoint.Win.Spread.CellType.ColorPickerStyle.Dropdown
        ColorPickerCellType1.UnknownText = ""
        Me.sprField_Sheet1.Columns.Get(2).CellType = ColorPickerCellType1
        Me.sprField_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(2).Label = "색상1"
        Me.sprField_Sheet1.Columns.Get(2).Tag = "색상1"
        Me.sprField_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(2).Width = 38.0!
        TextCellType3.NullDisplay = ""
        Me.sprField_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprField_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(3).Label = "범위2"
        Me.sprField_Sheet1.Columns.Get(3).Tag = "범위2"
        Me.sprField_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(3).Width = 95.0!
        ColorPickerCellType2.BoxWidth = -1
        ColorPickerCellType2.Caption = ""
        ColorPickerCellType2.Style = FarPoint.Win.Spread.CellType.ColorPickerStyle.Dropdown
        ColorPickerCellType2.UnknownText = ""
        Me.sprField_Sheet1.Columns.Get(4).CellType = ColorPickerCellType2
        Me.sprField_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(4).Label = "색상2"
        Me.sprField_Sheet1.Columns.Get(4).Tag = "색상2"
        Me.sprField_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(4).Width = 38.0!
        TextCellType4.NullDisplay = ""
        Me.sprField_Sheet1.Columns.Get(5).CellType = TextCellType4
        Me.sprField_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(5).Label = "범위3"
        Me.sprField_Sheet1.Columns.Get(5).Tag = "범위3"
        Me.sprField_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(5).Width = 95.0!
        ColorPickerCellType3.BoxWidth = -1
        ColorPickerCellType3.Caption = ""
        ColorPickerCellType3.Style = FarPoint.Win.Spread.CellType.ColorPickerStyle.Dropdown
        ColorPickerCellType3.UnknownText = ""
        Me.sprField_Sheet1.Columns.Get(6).CellType = ColorPickerCellType3
        Me.sprField_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(6).Label = "색상3"
        Me.sprField_Sheet1.Columns.Get(6).Tag = "색상3"
        Me.sprField_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(6).Width = 38.0!
        TextCellType5.NullDisplay = ""
        Me.sprField_Sheet1.Columns.Get(7).CellType = TextCellType5
        Me.sprField_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(7).Label = "범위4"
        Me.sprField_Sheet1.Columns.Get(7).Tag = "범위4"
        Me.sprField_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(7).Width = 95.0!
        ColorPickerCellType4.BoxWidth = -1
        ColorPickerCellType4.Caption = ""
        ColorPickerCellType4.Style = FarPoint.Win.Spread.CellType.ColorPickerStyle.Dropdown
        ColorPickerCellType4.UnknownText = ""
        Me.sprField_Sheet1.Columns.Get(8).CellType = ColorPickerCellType4
        Me.sprField_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(8).Label = "색상4"
        Me.sprField_Sheet1.Columns.Get(8).Tag = "색상4"
        Me.sprField_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(8).Width = 38.0!
        TextCellType6.NullDisplay = ""
        Me.sprField_Sheet1.Columns.Get(9).CellType = TextCellType6
        Me.sprField_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(9).Label = "범위5"
        Me.sprField_Sheet1.Columns.Get(9).Tag = "범위5"
        Me.sprField_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(9).Width = 95.0!
        ColorPickerCellType5.BoxWidth = -1
        ColorPickerCellType5.Caption = ""
        ColorPickerCellType5.Style = FarPoint.Win.Spread.CellType.ColorPickerStyle.Dropdown
        ColorPickerCellType5.UnknownText = ""
        Me.sprField_Sheet1.Columns.Get(10).CellType = ColorPickerCellType5
        Me.sprField_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprField_Sheet1.Columns.Get(10).Label = "색상5"
        Me.sprField_Sheet1.Columns.Get(10).Tag = "색상5"
        Me.sprField_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(10).Width = 38.0!
        Me.sprField_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprField_Sheet1.Columns.Get(11).Label = "Auto"
        Me.sprField_Sheet1.Columns.Get(11).Locked = True
        Me.sprField_Sheet1.Columns.Get(11).Tag = "Auto"
        Me.sprField_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprField_Sheet1.Columns.Get(11).Width = 36.0!
        Me.sprField_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprField_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprField_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprField_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprField_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprField_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprField_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprField_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprField_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'stabi0
        '
        Me.stabi0.AttachedControl = Me.SuperTabControlPanel1
        Me.stabi0.GlobalItem = False
        Me.stabi0.Name = "stabi0"
        Me.stabi0.Text = "기본필드지정"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "※ `1` 이상 `16` 이하 => 1:16"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "※ `1` 또는 `3` => 1,3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(225, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(239, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "※ `고혈압` 또는 `저혈압` => 고혈압,저혈압"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(225, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(211, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "※ `0`이상 `10`이하 또는 15 => 0:10,15"
        '
        'FrmEMRField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(561, 399)
        Me.Controls.Add(Me.tabField)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRField"
        Me.Text = "필드지정"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tabField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabField.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprField_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tabField As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents cmbFormGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents sprField As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprField_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents stabi0 As DevComponents.DotNetBar.SuperTabItem
End Class
