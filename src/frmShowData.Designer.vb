<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowData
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
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowData))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkTewonYak = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblJinryo = New DevComponents.DotNetBar.LabelX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprData = New FarPoint.Win.Spread.FpSpread()
        Me.sprData_상병내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprData_진료내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprData_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabSk = New DevComponents.DotNetBar.TabStrip()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.sprDataList = New FarPoint.Win.Spread.FpSpread()
        Me.sprDataList_상병내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprDataList_진료내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprDataList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlSk = New DevComponents.DotNetBar.PanelEx()
        Me.txtSkSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi선택항목추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprData_상병내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprData_진료내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprData_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDataList_상병내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDataList_진료내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDataList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSk.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkTewonYak)
        Me.Panel1.Controls.Add(Me.dtiYmd)
        Me.Panel1.Controls.Add(Me.lblJinryo)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 34)
        Me.Panel1.TabIndex = 3
        '
        'chkTewonYak
        '
        Me.chkTewonYak.AutoSize = True
        '
        '
        '
        Me.chkTewonYak.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTewonYak.Location = New System.Drawing.Point(194, 8)
        Me.chkTewonYak.Name = "chkTewonYak"
        Me.chkTewonYak.Size = New System.Drawing.Size(105, 18)
        Me.chkTewonYak.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.chkTewonYak.TabIndex = 437
        Me.chkTewonYak.Text = "퇴원약만 보기"
        '
        'dtiYmd
        '
        Me.dtiYmd.AllowEmptyState = False
        '
        '
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(67, 6)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2018, 10, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(121, 21)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.dtiYmd.TabIndex = 435
        Me.dtiYmd.Visible = False
        '
        'lblJinryo
        '
        '
        '
        '
        Me.lblJinryo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinryo.Location = New System.Drawing.Point(12, 6)
        Me.lblJinryo.Name = "lblJinryo"
        Me.lblJinryo.Size = New System.Drawing.Size(59, 21)
        Me.lblJinryo.TabIndex = 436
        Me.lblJinryo.Text = "진료일 :"
        Me.lblJinryo.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(735, 2)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnAdd.Size = New System.Drawing.Size(68, 28)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnAdd.Symbol = ChrW(&HF00C)
        Me.btnAdd.SymbolSize = 13.0!
        Me.btnAdd.TabIndex = 432
        Me.btnAdd.Text = "추가"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(805, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(68, 28)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 13.0!
        Me.btnExit.TabIndex = 431
        Me.btnExit.Text = "종료"
        '
        'sprData
        '
        '
        '
        '
        Me.sprData.AccessibleDescription = "sprSk, 상병내역, Row 0, Column 0, "
        Me.sprData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprData.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprData.Dock = System.Windows.Forms.DockStyle.Right
        Me.sprData.EditModeReplace = True
        Me.sprData.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprData.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprData.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprData.Location = New System.Drawing.Point(447, 34)
        Me.sprData.Name = "sprData"
        Me.sprData.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprData_상병내역, Me.sprData_진료내역, Me.sprData_Sheet1})
        Me.sprData.Size = New System.Drawing.Size(431, 522)
        Me.sprData.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprData.TabIndex = 9
        Me.sprData.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprData.TabStripInsertTab = False
        Me.sprData.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprData.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprData.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprData.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprData.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprData.ActiveSheetIndex = 2
        '
        'sprData_상병내역
        '
        Me.sprData_상병내역.Reset()
        Me.sprData_상병내역.SheetName = "상병내역"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprData_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprData_상병내역.ColumnCount = 2
        Me.sprData_상병내역.RowCount = 1
        Me.sprData_상병내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprData_상병내역.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprData_상병내역.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprData_상병내역.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.Columns.Get(0).CellType = TextCellType11
        Me.sprData_상병내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_상병내역.Columns.Get(0).Label = "코드"
        Me.sprData_상병내역.Columns.Get(0).Locked = True
        Me.sprData_상병내역.Columns.Get(0).Tag = "코드"
        Me.sprData_상병내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_상병내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_상병내역.Columns.Get(1).Label = "명칭"
        Me.sprData_상병내역.Columns.Get(1).Locked = True
        Me.sprData_상병내역.Columns.Get(1).Tag = "명칭"
        Me.sprData_상병내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_상병내역.Columns.Get(1).Width = 327.0!
        Me.sprData_상병내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.DefaultStyle.Locked = False
        Me.sprData_상병내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_상병내역.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.FilterBar.DefaultStyle.Locked = False
        Me.sprData_상병내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprData_상병내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.FilterBarHeaderStyle.Locked = False
        Me.sprData_상병내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprData_상병내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprData_상병내역.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.RowHeader.Columns.Get(0).Width = 25.0!
        Me.sprData_상병내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.RowHeader.DefaultStyle.Locked = False
        Me.sprData_상병내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprData_상병내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.Rows.Get(-1).Height = 18.0!
        Me.sprData_상병내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_상병내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_상병내역.SheetCornerStyle.Locked = False
        Me.sprData_상병내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprData_상병내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_상병내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprData_진료내역
        '
        Me.sprData_진료내역.Reset()
        Me.sprData_진료내역.SheetName = "진료내역"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprData_진료내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprData_진료내역.ColumnCount = 6
        Me.sprData_진료내역.RowCount = 1
        Me.sprData_진료내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprData_진료내역.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 0).Value = "진료내역 명칭"
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 1).Value = "일투"
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 2).Value = "D"
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 3).Value = "총"
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 4).Value = "용법"
        Me.sprData_진료내역.ColumnHeader.Cells.Get(0, 5).Value = "용법명칭"
        Me.sprData_진료내역.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.Columns.Get(0).CellType = TextCellType12
        Me.sprData_진료내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_진료내역.Columns.Get(0).Label = "진료내역 명칭"
        Me.sprData_진료내역.Columns.Get(0).Locked = True
        Me.sprData_진료내역.Columns.Get(0).Tag = "명칭"
        Me.sprData_진료내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(0).Width = 292.0!
        Me.sprData_진료내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprData_진료내역.Columns.Get(1).Label = "일투"
        Me.sprData_진료내역.Columns.Get(1).Locked = True
        Me.sprData_진료내역.Columns.Get(1).Tag = "일투"
        Me.sprData_진료내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(1).Width = 45.0!
        Me.sprData_진료내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprData_진료내역.Columns.Get(2).Label = "D"
        Me.sprData_진료내역.Columns.Get(2).Locked = True
        Me.sprData_진료내역.Columns.Get(2).Tag = "D"
        Me.sprData_진료내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(2).Width = 20.0!
        Me.sprData_진료내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprData_진료내역.Columns.Get(3).Label = "총"
        Me.sprData_진료내역.Columns.Get(3).Locked = True
        Me.sprData_진료내역.Columns.Get(3).Tag = "총"
        Me.sprData_진료내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(3).Width = 20.0!
        Me.sprData_진료내역.Columns.Get(4).CellType = TextCellType13
        Me.sprData_진료내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_진료내역.Columns.Get(4).Label = "용법"
        Me.sprData_진료내역.Columns.Get(4).Locked = True
        Me.sprData_진료내역.Columns.Get(4).Tag = "용법"
        Me.sprData_진료내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(5).CellType = TextCellType14
        Me.sprData_진료내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_진료내역.Columns.Get(5).Label = "용법명칭"
        Me.sprData_진료내역.Columns.Get(5).Locked = True
        Me.sprData_진료내역.Columns.Get(5).Tag = "용법명칭"
        Me.sprData_진료내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_진료내역.Columns.Get(5).Width = 110.0!
        Me.sprData_진료내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.DefaultStyle.Locked = False
        Me.sprData_진료내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_진료내역.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.FilterBar.DefaultStyle.Locked = False
        Me.sprData_진료내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprData_진료내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.FilterBarHeaderStyle.Locked = False
        Me.sprData_진료내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprData_진료내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprData_진료내역.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.RowHeader.DefaultStyle.Locked = False
        Me.sprData_진료내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprData_진료내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_진료내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_진료내역.SheetCornerStyle.Locked = False
        Me.sprData_진료내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprData_진료내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_진료내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_진료내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprData_Sheet1
        '
        Me.sprData_Sheet1.Reset()
        Me.sprData_Sheet1.SheetName = "보호자"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprData_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprData_Sheet1.ColumnCount = 3
        Me.sprData_Sheet1.RowCount = 1
        Me.sprData_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprData_Sheet1.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "보호자이름"
        Me.sprData_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "관계"
        Me.sprData_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전화번호"
        Me.sprData_Sheet1.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.Columns.Get(0).CellType = TextCellType15
        Me.sprData_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet1.Columns.Get(0).Label = "보호자이름"
        Me.sprData_Sheet1.Columns.Get(0).Locked = True
        Me.sprData_Sheet1.Columns.Get(0).Tag = "보호자이름"
        Me.sprData_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(0).Width = 119.0!
        Me.sprData_Sheet1.Columns.Get(1).CellType = TextCellType16
        Me.sprData_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet1.Columns.Get(1).Label = "관계"
        Me.sprData_Sheet1.Columns.Get(1).Locked = True
        Me.sprData_Sheet1.Columns.Get(1).Tag = "관계"
        Me.sprData_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprData_Sheet1.Columns.Get(2).CellType = TextCellType17
        Me.sprData_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet1.Columns.Get(2).Label = "전화번호"
        Me.sprData_Sheet1.Columns.Get(2).Locked = True
        Me.sprData_Sheet1.Columns.Get(2).Tag = "전화번호"
        Me.sprData_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(2).Width = 150.0!
        Me.sprData_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.DefaultStyle.Locked = False
        Me.sprData_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprData_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprData_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprData_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprData_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprData_Sheet1.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprData_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.SheetCornerStyle.Locked = False
        Me.sprData_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprData_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprData_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(431, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(16, 522)
        Me.Panel2.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 522)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "→"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabSk
        '
        Me.tabSk.AutoHideSystemBox = True
        Me.tabSk.AutoSelectAttachedControl = True
        Me.tabSk.CanReorderTabs = False
        Me.tabSk.CloseButtonVisible = False
        Me.tabSk.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabSk.Location = New System.Drawing.Point(0, 34)
        Me.tabSk.Name = "tabSk"
        Me.tabSk.SelectedTab = Me.TabItem2
        Me.tabSk.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSk.Size = New System.Drawing.Size(431, 23)
        Me.tabSk.Style = DevComponents.DotNetBar.eTabStripStyle.VS2010
        Me.tabSk.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.tabSk.TabIndex = 39
        Me.tabSk.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FitContainer
        Me.tabSk.Tabs.Add(Me.TabItem1)
        Me.tabSk.Tabs.Add(Me.TabItem2)
        Me.tabSk.Text = "TabStrip1"
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "진료 상병"
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "전체 상병"
        '
        'sprDataList
        '
        '
        '
        '
        Me.sprDataList.AccessibleDescription = "sprDataList, 진료내역, Row 0, Column 0, "
        Me.sprDataList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprDataList.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDataList.EditModeReplace = True
        Me.sprDataList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDataList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDataList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprDataList.Location = New System.Drawing.Point(0, 90)
        Me.sprDataList.Name = "sprDataList"
        Me.sprDataList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDataList_상병내역, Me.sprDataList_진료내역, Me.sprDataList_Sheet1})
        Me.sprDataList.Size = New System.Drawing.Size(431, 466)
        Me.sprDataList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprDataList.TabIndex = 44
        Me.sprDataList.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprDataList.TabStripInsertTab = False
        Me.sprDataList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprDataList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprDataList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDataList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDataList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprDataList.ActiveSheetIndex = 2
        '
        'sprDataList_상병내역
        '
        Me.sprDataList_상병내역.Reset()
        Me.sprDataList_상병내역.SheetName = "상병내역"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDataList_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDataList_상병내역.ColumnCount = 3
        Me.sprDataList_상병내역.RowCount = 1
        Me.sprDataList_상병내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDataList_상병내역.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 2).Value = "개시일자"
        Me.sprDataList_상병내역.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.Columns.Get(0).CellType = TextCellType1
        Me.sprDataList_상병내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_상병내역.Columns.Get(0).Label = "코드"
        Me.sprDataList_상병내역.Columns.Get(0).Locked = True
        Me.sprDataList_상병내역.Columns.Get(0).Tag = "코드"
        Me.sprDataList_상병내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_상병내역.Columns.Get(1).Label = "명칭"
        Me.sprDataList_상병내역.Columns.Get(1).Locked = True
        Me.sprDataList_상병내역.Columns.Get(1).Tag = "명칭"
        Me.sprDataList_상병내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(1).Width = 260.0!
        Me.sprDataList_상병내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(2).Label = "개시일자"
        Me.sprDataList_상병내역.Columns.Get(2).Locked = True
        Me.sprDataList_상병내역.Columns.Get(2).Tag = "개시일자"
        Me.sprDataList_상병내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(2).Width = 67.0!
        Me.sprDataList_상병내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.FilterBarHeaderStyle.Locked = False
        Me.sprDataList_상병내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprDataList_상병내역.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.RowHeader.Columns.Get(0).Width = 25.0!
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.Rows.Get(-1).Height = 18.0!
        Me.sprDataList_상병내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.SheetCornerStyle.Locked = False
        Me.sprDataList_상병내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprDataList_진료내역
        '
        Me.sprDataList_진료내역.Reset()
        Me.sprDataList_진료내역.SheetName = "진료내역"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDataList_진료내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDataList_진료내역.ColumnCount = 6
        Me.sprDataList_진료내역.RowCount = 1
        Me.sprDataList_진료내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDataList_진료내역.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 0).Value = "진료내역 명칭"
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 1).Value = "일투"
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 2).Value = "D"
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 3).Value = "총"
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 4).Value = "용법"
        Me.sprDataList_진료내역.ColumnHeader.Cells.Get(0, 5).Value = "용법명칭"
        Me.sprDataList_진료내역.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.Columns.Get(0).CellType = TextCellType2
        Me.sprDataList_진료내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_진료내역.Columns.Get(0).Label = "진료내역 명칭"
        Me.sprDataList_진료내역.Columns.Get(0).Locked = True
        Me.sprDataList_진료내역.Columns.Get(0).Tag = "명칭"
        Me.sprDataList_진료내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(0).Width = 292.0!
        Me.sprDataList_진료내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDataList_진료내역.Columns.Get(1).Label = "일투"
        Me.sprDataList_진료내역.Columns.Get(1).Locked = True
        Me.sprDataList_진료내역.Columns.Get(1).Tag = "일투"
        Me.sprDataList_진료내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(1).Width = 45.0!
        Me.sprDataList_진료내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDataList_진료내역.Columns.Get(2).Label = "D"
        Me.sprDataList_진료내역.Columns.Get(2).Locked = True
        Me.sprDataList_진료내역.Columns.Get(2).Tag = "D"
        Me.sprDataList_진료내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(2).Width = 20.0!
        Me.sprDataList_진료내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDataList_진료내역.Columns.Get(3).Label = "총"
        Me.sprDataList_진료내역.Columns.Get(3).Locked = True
        Me.sprDataList_진료내역.Columns.Get(3).Tag = "총"
        Me.sprDataList_진료내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(3).Width = 20.0!
        Me.sprDataList_진료내역.Columns.Get(4).CellType = TextCellType3
        Me.sprDataList_진료내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_진료내역.Columns.Get(4).Label = "용법"
        Me.sprDataList_진료내역.Columns.Get(4).Locked = True
        Me.sprDataList_진료내역.Columns.Get(4).Tag = "용법"
        Me.sprDataList_진료내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(5).CellType = TextCellType4
        Me.sprDataList_진료내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_진료내역.Columns.Get(5).Label = "용법명칭"
        Me.sprDataList_진료내역.Columns.Get(5).Locked = True
        Me.sprDataList_진료내역.Columns.Get(5).Tag = "용법명칭"
        Me.sprDataList_진료내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_진료내역.Columns.Get(5).Width = 110.0!
        Me.sprDataList_진료내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.DefaultStyle.Locked = False
        Me.sprDataList_진료내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.Locked = False
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.FilterBarHeaderStyle.Locked = False
        Me.sprDataList_진료내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDataList_진료내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprDataList_진료내역.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.Locked = False
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_진료내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_진료내역.SheetCornerStyle.Locked = False
        Me.sprDataList_진료내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDataList_진료내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_진료내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_진료내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprDataList_Sheet1
        '
        Me.sprDataList_Sheet1.Reset()
        Me.sprDataList_Sheet1.SheetName = "보호자"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDataList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDataList_Sheet1.ColumnCount = 3
        Me.sprDataList_Sheet1.RowCount = 1
        Me.sprDataList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDataList_Sheet1.ColumnFooter.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnFooter.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "보호자이름"
        Me.sprDataList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "관계"
        Me.sprDataList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "전화번호"
        Me.sprDataList_Sheet1.ColumnHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ColumnHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.Columns.Get(0).CellType = TextCellType5
        Me.sprDataList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_Sheet1.Columns.Get(0).Label = "보호자이름"
        Me.sprDataList_Sheet1.Columns.Get(0).Locked = True
        Me.sprDataList_Sheet1.Columns.Get(0).Tag = "보호자이름"
        Me.sprDataList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_Sheet1.Columns.Get(0).Width = 119.0!
        Me.sprDataList_Sheet1.Columns.Get(1).CellType = TextCellType6
        Me.sprDataList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_Sheet1.Columns.Get(1).Label = "관계"
        Me.sprDataList_Sheet1.Columns.Get(1).Locked = True
        Me.sprDataList_Sheet1.Columns.Get(1).Tag = "관계"
        Me.sprDataList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprDataList_Sheet1.Columns.Get(2).CellType = TextCellType7
        Me.sprDataList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_Sheet1.Columns.Get(2).Label = "전화번호"
        Me.sprDataList_Sheet1.Columns.Get(2).Locked = True
        Me.sprDataList_Sheet1.Columns.Get(2).Tag = "전화번호"
        Me.sprDataList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_Sheet1.Columns.Get(2).Width = 150.0!
        Me.sprDataList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.DefaultStyle.Locked = False
        Me.sprDataList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.RowHeader.Columns.Get(-1).Resizable = False
        Me.sprDataList_Sheet1.RowHeader.Columns.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.RowHeader.Rows.Get(-1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDataList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDataList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDataList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlSk
        '
        Me.pnlSk.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSk.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2010
        Me.pnlSk.Controls.Add(Me.txtSkSearch)
        Me.pnlSk.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSk.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSk.Location = New System.Drawing.Point(0, 57)
        Me.pnlSk.Name = "pnlSk"
        Me.pnlSk.Size = New System.Drawing.Size(431, 33)
        Me.pnlSk.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSk.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlSk.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlSk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSk.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSk.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlSk.Style.GradientAngle = 90
        Me.pnlSk.TabIndex = 43
        '
        'txtSkSearch
        '
        '
        '
        '
        Me.txtSkSearch.Border.Class = "TextBoxBorder"
        Me.txtSkSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSkSearch.Location = New System.Drawing.Point(12, 6)
        Me.txtSkSearch.Name = "txtSkSearch"
        Me.txtSkSearch.PreventEnterBeep = True
        Me.txtSkSearch.Size = New System.Drawing.Size(407, 21)
        Me.txtSkSearch.TabIndex = 1
        Me.txtSkSearch.WatermarkText = "검색하실 상병코드 또는 명칭을 입력하세요."
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi선택항목추가})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(151, 26)
        '
        'tsmi선택항목추가
        '
        Me.tsmi선택항목추가.Name = "tsmi선택항목추가"
        Me.tsmi선택항목추가.Size = New System.Drawing.Size(150, 22)
        Me.tsmi선택항목추가.Text = "선택항목 추가"
        '
        'frmShowData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(878, 556)
        Me.Controls.Add(Me.sprDataList)
        Me.Controls.Add(Me.pnlSk)
        Me.Controls.Add(Me.tabSk)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.sprData)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmShowData"
        Me.Text = "환자 데이터"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_상병내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_진료내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprDataList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDataList_상병내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDataList_진료내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDataList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSk.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Public WithEvents sprData As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprData_상병내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprData_진료내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblJinryo As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkTewonYak As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents tabSk As DevComponents.DotNetBar.TabStrip
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Public WithEvents sprDataList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDataList_상병내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprDataList_진료내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSk As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtSkSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprData_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprDataList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ContextMenuStrip1 As Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi선택항목추가 As Windows.Forms.ToolStripMenuItem
End Class
