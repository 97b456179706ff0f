<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEMRUserBase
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
        Dim FlatFocusIndicatorRenderer2 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRUserBase))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.BtnDown = New DevComponents.DotNetBar.ButtonX()
        Me.BtnUp = New DevComponents.DotNetBar.ButtonX()
        Me.cmbBuCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.sprBase = New FarPoint.Win.Spread.FpSpread()
        Me.sprBase_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprForms = New FarPoint.Win.Spread.FpSpread()
        Me.sprForms_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.BtnDown)
        Me.PanelEx1.Controls.Add(Me.BtnUp)
        Me.PanelEx1.Controls.Add(Me.cmbBuCode)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnDelete)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(732, 49)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 403
        '
        'BtnDown
        '
        Me.BtnDown.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDown.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnDown.Location = New System.Drawing.Point(382, 26)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(34, 20)
        Me.BtnDown.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BtnDown.Symbol = ChrW(&HF063)
        Me.BtnDown.TabIndex = 414
        '
        'BtnUp
        '
        Me.BtnUp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnUp.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnUp.Location = New System.Drawing.Point(382, 3)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(34, 20)
        Me.BtnUp.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BtnUp.Symbol = ChrW(&HF062)
        Me.BtnUp.TabIndex = 413
        '
        'cmbBuCode
        '
        Me.cmbBuCode.DisplayMember = "Text"
        Me.cmbBuCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBuCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBuCode.FormattingEnabled = True
        Me.cmbBuCode.ItemHeight = 17
        Me.cmbBuCode.Location = New System.Drawing.Point(61, 13)
        Me.cmbBuCode.Name = "cmbBuCode"
        Me.cmbBuCode.Size = New System.Drawing.Size(126, 23)
        Me.cmbBuCode.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbBuCode.TabIndex = 412
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX2.Location = New System.Drawing.Point(12, 16)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(43, 19)
        Me.LabelX2.TabIndex = 411
        Me.LabelX2.Text = "부서 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(657, 7)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnExit.Size = New System.Drawing.Size(71, 35)
        Me.btnExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 395
        Me.btnExit.Text = "종료"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(435, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(71, 35)
        Me.btnSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 392
        Me.btnSave.Text = "저장"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(509, 7)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDelete.Size = New System.Drawing.Size(71, 35)
        Me.btnDelete.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnDelete.Symbol = ChrW(&HF00D)
        Me.btnDelete.SymbolSize = 15.0!
        Me.btnDelete.TabIndex = 393
        Me.btnDelete.Text = "삭제"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(583, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(71, 35)
        Me.btnCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 394
        Me.btnCancel.Text = "취소"
        '
        'sprBase
        '
        Me.sprBase.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprBase.Dock = System.Windows.Forms.DockStyle.Right
        Me.sprBase.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprBase.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBase.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprBase.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprBase.HorizontalScrollBar.TabIndex = 14
        Me.sprBase.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprBase.Location = New System.Drawing.Point(382, 49)
        Me.sprBase.Name = "sprBase"
        Me.sprBase.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBase_Sheet1})
        Me.sprBase.Size = New System.Drawing.Size(350, 547)
        Me.sprBase.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016Colorful
        Me.sprBase.TabIndex = 404
        Me.sprBase.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBase.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprBase.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprBase.VerticalScrollBar.TabIndex = 15
        '
        'sprBase_Sheet1
        '
        Me.sprBase_Sheet1.Reset()
        Me.sprBase_Sheet1.SheetName = "Sheet1"
        Me.sprBase_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_Sheet1.ColumnCount = 2
        Me.sprBase_Sheet1.RowCount = 1
        Me.sprBase_Sheet1.RowHeader.ColumnCount = 0
        Me.sprBase_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
        Me.sprBase_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016Colorful"
        Me.sprBase_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprBase_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprBase_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
        Me.sprBase_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprBase_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprBase_Sheet1.Columns.Get(0).Locked = True
        Me.sprBase_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprBase_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprBase_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprBase_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprBase_Sheet1.Columns.Get(1).Locked = True
        Me.sprBase_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprBase_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprBase_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
        Me.sprBase_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
        Me.sprBase_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
        Me.sprBase_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
        Me.sprBase_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(379, 49)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 547)
        Me.Splitter1.TabIndex = 405
        Me.Splitter1.TabStop = False
        '
        'sprForms
        '
        Me.sprForms.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForms.FocusRenderer = FlatFocusIndicatorRenderer2
        Me.sprForms.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForms.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprForms.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprForms.HorizontalScrollBar.TabIndex = 14
        Me.sprForms.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprForms.Location = New System.Drawing.Point(0, 49)
        Me.sprForms.Name = "sprForms"
        Me.sprForms.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForms_Sheet1})
        Me.sprForms.Size = New System.Drawing.Size(379, 547)
        Me.sprForms.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2013
        Me.sprForms.TabIndex = 406
        Me.sprForms.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForms.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprForms.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprForms.VerticalScrollBar.TabIndex = 15
        '
        'sprForms_Sheet1
        '
        Me.sprForms_Sheet1.Reset()
        Me.sprForms_Sheet1.SheetName = "Sheet1"
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForms_Sheet1.ColumnCount = 2
        Me.sprForms_Sheet1.RowCount = 1
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlat"
        Me.sprForms_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlat"
        Me.sprForms_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprForms_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlat"
        Me.sprForms_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.Columns.Get(0).CellType = TextCellType3
        Me.sprForms_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprForms_Sheet1.Columns.Get(0).Locked = True
        Me.sprForms_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprForms_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprForms_Sheet1.Columns.Get(1).CellType = TextCellType4
        Me.sprForms_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprForms_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprForms_Sheet1.Columns.Get(1).Locked = True
        Me.sprForms_Sheet1.Columns.Get(1).Tag = "서식코드"
        Me.sprForms_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForms_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlat"
        Me.sprForms_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlat"
        Me.sprForms_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlat"
        Me.sprForms_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForms_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprForms_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlat"
        Me.sprForms_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForms_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmEMRUserBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 596)
        Me.Controls.Add(Me.sprForms)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.sprBase)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEMRUserBase"
        Me.Text = "부서별 기본 서식 등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.sprBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForms_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbBuCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprBase As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBase_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents sprForms As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprForms_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents BtnDown As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnUp As DevComponents.DotNetBar.ButtonX
End Class
