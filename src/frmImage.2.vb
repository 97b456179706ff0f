Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImage))
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.pnlBack01 = New DevComponents.DotNetBar.PanelEx()
        Me.pnl_imageSet = New DevComponents.DotNetBar.PanelEx()
        Me.btnRight = New DevComponents.DotNetBar.ButtonX()
        Me.btnLeft = New DevComponents.DotNetBar.ButtonX()
        Me.btnScaleDown = New DevComponents.DotNetBar.ButtonX()
        Me.btnScaleUp = New DevComponents.DotNetBar.ButtonX()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.iiScale = New DevComponents.Editors.IntegerInput()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnRegToggle = New DevComponents.DotNetBar.ButtonX()
        Me.lblJin = New DevComponents.DotNetBar.LabelX()
        Me.pnlBack02 = New DevComponents.DotNetBar.PanelEx()
        Me.pnl_L02 = New DevComponents.DotNetBar.PanelEx()
        Me.sprBundle02 = New FarPoint.Win.Spread.FpSpread()
        Me.cms_del = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.순서ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.순서ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprBundle02_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnl_L01 = New DevComponents.DotNetBar.PanelEx()
        Me.sprBundle01 = New FarPoint.Win.Spread.FpSpread()
        Me.cms_add = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.묶음이미지추가ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.묶음명칭수정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.묶음코드삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprBundle01_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlBack03 = New DevComponents.DotNetBar.PanelEx()
        Me.Btn_RR = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_R = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_LL = New DevComponents.DotNetBar.ButtonX()
        Me.Btn_L = New DevComponents.DotNetBar.ButtonX()
        Me.sp = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.sp_002 = New DevComponents.DotNetBar.PanelEx()
        Me.PIC_Reg = New System.Windows.Forms.PictureBox()
        Me.sp_001 = New DevComponents.DotNetBar.PanelEx()
        Me.sprImageReg = New FarPoint.Win.Spread.FpSpread()
        Me.sprImageReg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprImageChoice = New FarPoint.Win.Spread.FpSpread()
        Me.sprImageChoice_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sp_Top = New DevComponents.DotNetBar.PanelEx()
        Me.btnImageAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnDel = New DevComponents.DotNetBar.ButtonX()
        Me.btnReg = New DevComponents.DotNetBar.ButtonX()
        Me.cmbDoctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSpJin = New DevComponents.DotNetBar.LabelX()
        Me.txtBundleName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBundleName = New DevComponents.DotNetBar.LabelX()
        Me.txtBundleCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBundleCode = New DevComponents.DotNetBar.LabelX()
        Me.pic = New System.Windows.Forms.PictureBox()
        Me.순서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlBack01.SuspendLayout()
        Me.pnl_imageSet.SuspendLayout()
        CType(Me.iiScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack02.SuspendLayout()
        Me.pnl_L02.SuspendLayout()
        CType(Me.sprBundle02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_del.SuspendLayout()
        CType(Me.sprBundle02_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_L01.SuspendLayout()
        CType(Me.sprBundle01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_add.SuspendLayout()
        CType(Me.sprBundle01_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack03.SuspendLayout()
        Me.sp.SuspendLayout()
        Me.sp_002.SuspendLayout()
        CType(Me.PIC_Reg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sp_001.SuspendLayout()
        CType(Me.sprImageReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImageReg_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImageChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImageChoice_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sp_Top.SuspendLayout()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBack01
        '
        Me.pnlBack01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBack01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBack01.Controls.Add(Me.pnl_imageSet)
        Me.pnlBack01.Controls.Add(Me.cmbJinchal)
        Me.pnlBack01.Controls.Add(Me.btnExit)
        Me.pnlBack01.Controls.Add(Me.btnRegToggle)
        Me.pnlBack01.Controls.Add(Me.lblJin)
        Me.pnlBack01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBack01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBack01.Location = New System.Drawing.Point(0, 0)
        Me.pnlBack01.Name = "pnlBack01"
        Me.pnlBack01.Size = New System.Drawing.Size(1037, 48)
        Me.pnlBack01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBack01.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.pnlBack01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.pnlBack01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBack01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBack01.Style.GradientAngle = 90
        Me.pnlBack01.TabIndex = 0
        '
        'pnl_imageSet
        '
        Me.pnl_imageSet.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_imageSet.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_imageSet.Controls.Add(Me.btnRight)
        Me.pnl_imageSet.Controls.Add(Me.btnLeft)
        Me.pnl_imageSet.Controls.Add(Me.btnScaleDown)
        Me.pnl_imageSet.Controls.Add(Me.btnScaleUp)
        Me.pnl_imageSet.Controls.Add(Me.lblPercent)
        Me.pnl_imageSet.Controls.Add(Me.iiScale)
        Me.pnl_imageSet.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_imageSet.Location = New System.Drawing.Point(236, 8)
        Me.pnl_imageSet.Name = "pnl_imageSet"
        Me.pnl_imageSet.Size = New System.Drawing.Size(465, 32)
        Me.pnl_imageSet.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_imageSet.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.pnl_imageSet.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.pnl_imageSet.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_imageSet.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_imageSet.Style.GradientAngle = 90
        Me.pnl_imageSet.TabIndex = 515
        '
        'btnRight
        '
        Me.btnRight.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRight.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRight.CustomColorName = "MyColors1"
        Me.btnRight.Location = New System.Drawing.Point(338, 4)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnRight.Size = New System.Drawing.Size(63, 25)
        Me.btnRight.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRight.Symbol = ChrW(&HF01E)
        Me.btnRight.SymbolSize = 13.0!
        Me.btnRight.TabIndex = 520
        Me.btnRight.Text = "회전"
        '
        'btnLeft
        '
        Me.btnLeft.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLeft.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnLeft.CustomColorName = "MyColors1"
        Me.btnLeft.Location = New System.Drawing.Point(273, 4)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnLeft.Size = New System.Drawing.Size(63, 25)
        Me.btnLeft.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnLeft.Symbol = ChrW(&HF0E2)
        Me.btnLeft.SymbolSize = 13.0!
        Me.btnLeft.TabIndex = 519
        Me.btnLeft.Text = "회전"
        '
        'btnScaleDown
        '
        Me.btnScaleDown.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScaleDown.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnScaleDown.CustomColorName = "MyColors1"
        Me.btnScaleDown.Location = New System.Drawing.Point(78, 4)
        Me.btnScaleDown.Name = "btnScaleDown"
        Me.btnScaleDown.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnScaleDown.Size = New System.Drawing.Size(63, 25)
        Me.btnScaleDown.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnScaleDown.Symbol = ChrW(&HF010)
        Me.btnScaleDown.SymbolSize = 13.0!
        Me.btnScaleDown.TabIndex = 518
        Me.btnScaleDown.Text = "축소"
        '
        'btnScaleUp
        '
        Me.btnScaleUp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScaleUp.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnScaleUp.CustomColorName = "MyColors1"
        Me.btnScaleUp.Location = New System.Drawing.Point(13, 4)
        Me.btnScaleUp.Name = "btnScaleUp"
        Me.btnScaleUp.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnScaleUp.Size = New System.Drawing.Size(63, 25)
        Me.btnScaleUp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnScaleUp.Symbol = ChrW(&HF00E)
        Me.btnScaleUp.SymbolSize = 13.0!
        Me.btnScaleUp.TabIndex = 517
        Me.btnScaleUp.Text = "확대"
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.ForeColor = System.Drawing.Color.White
        Me.lblPercent.Location = New System.Drawing.Point(193, 12)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(62, 12)
        Me.lblPercent.TabIndex = 516
        Me.lblPercent.Text = "% (5~300)"
        '
        'iiScale
        '
        Me.iiScale.AllowEmptyState = False
        Me.iiScale.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiScale.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiScale.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiScale.Location = New System.Drawing.Point(147, 8)
        Me.iiScale.MaxValue = 300
        Me.iiScale.MinValue = 5
        Me.iiScale.Name = "iiScale"
        Me.iiScale.Size = New System.Drawing.Size(40, 21)
        Me.iiScale.TabIndex = 515
        Me.iiScale.Value = 100
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 15
        Me.cmbJinchal.Location = New System.Drawing.Point(70, 14)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(164, 21)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 507
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.CustomColorName = "MyColors1"
        Me.btnExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(923, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(102, 32)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnExit.SymbolColor = System.Drawing.Color.White
        Me.btnExit.TabIndex = 506
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "종료"
        '
        'btnRegToggle
        '
        Me.btnRegToggle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRegToggle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegToggle.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnRegToggle.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRegToggle.CustomColorName = "MyColors1"
        Me.btnRegToggle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRegToggle.HoverImage = CType(resources.GetObject("btnRegToggle.HoverImage"), System.Drawing.Image)
        Me.btnRegToggle.Image = CType(resources.GetObject("btnRegToggle.Image"), System.Drawing.Image)
        Me.btnRegToggle.Location = New System.Drawing.Point(816, 8)
        Me.btnRegToggle.Name = "btnRegToggle"
        Me.btnRegToggle.Size = New System.Drawing.Size(102, 32)
        Me.btnRegToggle.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnRegToggle.SymbolColor = System.Drawing.Color.White
        Me.btnRegToggle.TabIndex = 505
        Me.btnRegToggle.TabStop = False
        Me.btnRegToggle.Text = "묶음등록OFF"
        '
        'lblJin
        '
        Me.lblJin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJin.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJin.ForeColor = System.Drawing.Color.White
        Me.lblJin.Location = New System.Drawing.Point(18, 15)
        Me.lblJin.Name = "lblJin"
        Me.lblJin.Size = New System.Drawing.Size(51, 23)
        Me.lblJin.TabIndex = 508
        Me.lblJin.Text = "진료실"
        '
        'pnlBack02
        '
        Me.pnlBack02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBack02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBack02.Controls.Add(Me.pnl_L02)
        Me.pnlBack02.Controls.Add(Me.pnl_L01)
        Me.pnlBack02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBack02.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBack02.Location = New System.Drawing.Point(0, 48)
        Me.pnlBack02.Name = "pnlBack02"
        Me.pnlBack02.Size = New System.Drawing.Size(235, 668)
        Me.pnlBack02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBack02.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBack02.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBack02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBack02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBack02.Style.GradientAngle = 90
        Me.pnlBack02.TabIndex = 7
        '
        'pnl_L02
        '
        Me.pnl_L02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_L02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_L02.Controls.Add(Me.sprBundle02)
        Me.pnl_L02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_L02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_L02.Location = New System.Drawing.Point(0, 335)
        Me.pnl_L02.Name = "pnl_L02"
        Me.pnl_L02.Size = New System.Drawing.Size(235, 333)
        Me.pnl_L02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_L02.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_L02.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_L02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_L02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_L02.Style.GradientAngle = 90
        Me.pnl_L02.TabIndex = 4
        '
        'sprBundle02
        '
        Me.sprBundle02.AccessibleDescription = "sprBundle02, Sheet1, Row 0, Column 0, "
        Me.sprBundle02.ContextMenuStrip = Me.cms_del
        Me.sprBundle02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprBundle02.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprBundle02.Location = New System.Drawing.Point(0, 0)
        Me.sprBundle02.Name = "sprBundle02"
        Me.sprBundle02.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBundle02_Sheet1})
        Me.sprBundle02.Size = New System.Drawing.Size(235, 333)
        Me.sprBundle02.TabIndex = 0
        Me.sprBundle02.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'cms_del
        '
        Me.cms_del.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem, Me.전체삭제ToolStripMenuItem, Me.ToolStripSeparator1, Me.순서ToolStripMenuItem1, Me.순서ToolStripMenuItem2})
        Me.cms_del.Name = "cms_del"
        Me.cms_del.Size = New System.Drawing.Size(123, 98)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        '전체삭제ToolStripMenuItem
        '
        Me.전체삭제ToolStripMenuItem.Name = "전체삭제ToolStripMenuItem"
        Me.전체삭제ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.전체삭제ToolStripMenuItem.Text = "전체삭제"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(119, 6)
        '
        '순서ToolStripMenuItem1
        '
        Me.순서ToolStripMenuItem1.Name = "순서ToolStripMenuItem1"
        Me.순서ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.순서ToolStripMenuItem1.Text = "순서 ↑"
        '
        '순서ToolStripMenuItem2
        '
        Me.순서ToolStripMenuItem2.Name = "순서ToolStripMenuItem2"
        Me.순서ToolStripMenuItem2.Size = New System.Drawing.Size(122, 22)
        Me.순서ToolStripMenuItem2.Text = "순서 ↓"
        '
        'sprBundle02_Sheet1
        '
        Me.sprBundle02_Sheet1.Reset()
        Me.sprBundle02_Sheet1.SheetName = "Sheet1"
        Me.sprBundle02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBundle02_Sheet1.ColumnCount = 3
        Me.sprBundle02_Sheet1.RowCount = 0
        Me.sprBundle02_Sheet1.RowHeader.ColumnCount = 0
        Me.sprBundle02_Sheet1.ActiveColumnIndex = -1
        Me.sprBundle02_Sheet1.ActiveRowIndex = -1
        Me.sprBundle02_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "묶음이미지"
        Me.sprBundle02_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "dup"
        Me.sprBundle02_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
        Me.sprBundle02_Sheet1.Columns.Get(0).Label = "묶음이미지"
        Me.sprBundle02_Sheet1.Columns.Get(0).Locked = True
        Me.sprBundle02_Sheet1.Columns.Get(0).Tag = "BD_img"
        Me.sprBundle02_Sheet1.Columns.Get(0).Width = 231.0!
        Me.sprBundle02_Sheet1.Columns.Get(1).Label = "dup"
        Me.sprBundle02_Sheet1.Columns.Get(1).Locked = True
        Me.sprBundle02_Sheet1.Columns.Get(1).Tag = "BD_dup"
        Me.sprBundle02_Sheet1.Columns.Get(2).Label = "진료실"
        Me.sprBundle02_Sheet1.Columns.Get(2).Locked = True
        Me.sprBundle02_Sheet1.Columns.Get(2).Tag = "BD_jin"
        Me.sprBundle02_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBundle02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnl_L01
        '
        Me.pnl_L01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_L01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_L01.Controls.Add(Me.sprBundle01)
        Me.pnl_L01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_L01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_L01.Location = New System.Drawing.Point(0, 0)
        Me.pnl_L01.Name = "pnl_L01"
        Me.pnl_L01.Size = New System.Drawing.Size(235, 335)
        Me.pnl_L01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_L01.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_L01.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_L01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_L01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_L01.Style.GradientAngle = 90
        Me.pnl_L01.TabIndex = 0
        '
        'sprBundle01
        '
        Me.sprBundle01.AccessibleDescription = "sprBundle01, Sheet1, Row 0, Column 0, "
        Me.sprBundle01.ContextMenuStrip = Me.cms_add
        Me.sprBundle01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprBundle01.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprBundle01.Location = New System.Drawing.Point(0, 0)
        Me.sprBundle01.Name = "sprBundle01"
        Me.sprBundle01.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBundle01_Sheet1})
        Me.sprBundle01.Size = New System.Drawing.Size(235, 335)
        Me.sprBundle01.TabIndex = 0
        Me.sprBundle01.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'cms_add
        '
        Me.cms_add.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.묶음이미지추가ToolStripMenuItem, Me.묶음명칭수정ToolStripMenuItem, Me.묶음코드삭제ToolStripMenuItem})
        Me.cms_add.Name = "cms_add"
        Me.cms_add.Size = New System.Drawing.Size(163, 70)
        '
        '묶음이미지추가ToolStripMenuItem
        '
        Me.묶음이미지추가ToolStripMenuItem.Name = "묶음이미지추가ToolStripMenuItem"
        Me.묶음이미지추가ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.묶음이미지추가ToolStripMenuItem.Text = "묶음이미지 추가"
        '
        '묶음명칭수정ToolStripMenuItem
        '
        Me.묶음명칭수정ToolStripMenuItem.Name = "묶음명칭수정ToolStripMenuItem"
        Me.묶음명칭수정ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.묶음명칭수정ToolStripMenuItem.Text = "묶음명칭 수정"
        '
        '묶음코드삭제ToolStripMenuItem
        '
        Me.묶음코드삭제ToolStripMenuItem.Name = "묶음코드삭제ToolStripMenuItem"
        Me.묶음코드삭제ToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.묶음코드삭제ToolStripMenuItem.Text = "묶음코드 삭제"
        '
        'sprBundle01_Sheet1
        '
        Me.sprBundle01_Sheet1.Reset()
        Me.sprBundle01_Sheet1.SheetName = "Sheet1"
        Me.sprBundle01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBundle01_Sheet1.ColumnCount = 3
        Me.sprBundle01_Sheet1.RowCount = 0
        Me.sprBundle01_Sheet1.RowHeader.ColumnCount = 0
        Me.sprBundle01_Sheet1.ActiveColumnIndex = -1
        Me.sprBundle01_Sheet1.ActiveRowIndex = -1
        Me.sprBundle01_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "묶음코드"
        Me.sprBundle01_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "묶음명칭"
        Me.sprBundle01_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
        Me.sprBundle01_Sheet1.Columns.Get(0).Label = "묶음코드"
        Me.sprBundle01_Sheet1.Columns.Get(0).Locked = True
        Me.sprBundle01_Sheet1.Columns.Get(0).Tag = "B_code"
        Me.sprBundle01_Sheet1.Columns.Get(0).Width = 57.0!
        Me.sprBundle01_Sheet1.Columns.Get(1).Label = "묶음명칭"
        Me.sprBundle01_Sheet1.Columns.Get(1).Locked = True
        Me.sprBundle01_Sheet1.Columns.Get(1).Tag = "B_name"
        Me.sprBundle01_Sheet1.Columns.Get(1).Width = 129.0!
        Me.sprBundle01_Sheet1.Columns.Get(2).Label = "진료실"
        Me.sprBundle01_Sheet1.Columns.Get(2).Locked = True
        Me.sprBundle01_Sheet1.Columns.Get(2).Tag = "B_jin"
        Me.sprBundle01_Sheet1.Columns.Get(2).Width = 45.0!
        Me.sprBundle01_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprBundle01_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBundle01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlBack03
        '
        Me.pnlBack03.AutoScroll = True
        Me.pnlBack03.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBack03.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBack03.Controls.Add(Me.Btn_RR)
        Me.pnlBack03.Controls.Add(Me.Btn_R)
        Me.pnlBack03.Controls.Add(Me.Btn_LL)
        Me.pnlBack03.Controls.Add(Me.Btn_L)
        Me.pnlBack03.Controls.Add(Me.sp)
        Me.pnlBack03.Controls.Add(Me.pic)
        Me.pnlBack03.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBack03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBack03.Location = New System.Drawing.Point(235, 48)
        Me.pnlBack03.Name = "pnlBack03"
        Me.pnlBack03.Size = New System.Drawing.Size(802, 668)
        Me.pnlBack03.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBack03.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBack03.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBack03.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBack03.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBack03.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBack03.Style.GradientAngle = 90
        Me.pnlBack03.TabIndex = 11
        '
        'Btn_RR
        '
        Me.Btn_RR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_RR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_RR.BackColor = System.Drawing.Color.Transparent
        Me.Btn_RR.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_RR.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Btn_RR.HoverImage = CType(resources.GetObject("Btn_RR.HoverImage"), System.Drawing.Image)
        Me.Btn_RR.Image = CType(resources.GetObject("Btn_RR.Image"), System.Drawing.Image)
        Me.Btn_RR.Location = New System.Drawing.Point(741, 307)
        Me.Btn_RR.Name = "Btn_RR"
        Me.Btn_RR.Size = New System.Drawing.Size(45, 50)
        Me.Btn_RR.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Btn_RR.SymbolColor = System.Drawing.Color.White
        Me.Btn_RR.TabIndex = 510
        Me.Btn_RR.TabStop = False
        Me.Btn_RR.Visible = False
        '
        'Btn_R
        '
        Me.Btn_R.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_R.BackColor = System.Drawing.Color.Transparent
        Me.Btn_R.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_R.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Btn_R.HoverImage = CType(resources.GetObject("Btn_R.HoverImage"), System.Drawing.Image)
        Me.Btn_R.Image = CType(resources.GetObject("Btn_R.Image"), System.Drawing.Image)
        Me.Btn_R.Location = New System.Drawing.Point(688, 307)
        Me.Btn_R.Name = "Btn_R"
        Me.Btn_R.Size = New System.Drawing.Size(45, 50)
        Me.Btn_R.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Btn_R.SymbolColor = System.Drawing.Color.White
        Me.Btn_R.TabIndex = 509
        Me.Btn_R.TabStop = False
        Me.Btn_R.Visible = False
        '
        'Btn_LL
        '
        Me.Btn_LL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_LL.BackColor = System.Drawing.Color.Transparent
        Me.Btn_LL.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Btn_LL.HoverImage = CType(resources.GetObject("Btn_LL.HoverImage"), System.Drawing.Image)
        Me.Btn_LL.Image = CType(resources.GetObject("Btn_LL.Image"), System.Drawing.Image)
        Me.Btn_LL.Location = New System.Drawing.Point(11, 307)
        Me.Btn_LL.Name = "Btn_LL"
        Me.Btn_LL.Size = New System.Drawing.Size(45, 50)
        Me.Btn_LL.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Btn_LL.SymbolColor = System.Drawing.Color.White
        Me.Btn_LL.TabIndex = 508
        Me.Btn_LL.TabStop = False
        Me.Btn_LL.Visible = False
        '
        'Btn_L
        '
        Me.Btn_L.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_L.BackColor = System.Drawing.Color.Transparent
        Me.Btn_L.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_L.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Btn_L.HoverImage = CType(resources.GetObject("Btn_L.HoverImage"), System.Drawing.Image)
        Me.Btn_L.Image = CType(resources.GetObject("Btn_L.Image"), System.Drawing.Image)
        Me.Btn_L.Location = New System.Drawing.Point(64, 307)
        Me.Btn_L.Name = "Btn_L"
        Me.Btn_L.Size = New System.Drawing.Size(45, 50)
        Me.Btn_L.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Btn_L.TabIndex = 507
        Me.Btn_L.TabStop = False
        Me.Btn_L.Visible = False
        '
        'sp
        '
        Me.sp.AutoSize = True
        Me.sp.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.sp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sp.Controls.Add(Me.sp_002)
        Me.sp.Controls.Add(Me.sp_001)
        Me.sp.Controls.Add(Me.sp_Top)
        Me.sp.Location = New System.Drawing.Point(0, 0)
        Me.sp.Name = "sp"
        Me.sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sp.Size = New System.Drawing.Size(802, 668)
        Me.sp.SlideOutButtonVisible = False
        Me.sp.SlideSide = DevComponents.DotNetBar.Controls.eSlideSide.Top
        Me.sp.TabIndex = 2
        Me.sp.Text = "SlidePanel1"
        Me.sp.UsesBlockingAnimation = False
        '
        'sp_002
        '
        Me.sp_002.CanvasColor = System.Drawing.SystemColors.Control
        Me.sp_002.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sp_002.Controls.Add(Me.PIC_Reg)
        Me.sp_002.DisabledBackColor = System.Drawing.Color.Empty
        Me.sp_002.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sp_002.Location = New System.Drawing.Point(169, 54)
        Me.sp_002.Name = "sp_002"
        Me.sp_002.Size = New System.Drawing.Size(631, 612)
        Me.sp_002.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.sp_002.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.sp_002.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.sp_002.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.sp_002.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.sp_002.Style.GradientAngle = 90
        Me.sp_002.TabIndex = 11
        '
        'PIC_Reg
        '
        Me.PIC_Reg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PIC_Reg.Location = New System.Drawing.Point(0, 0)
        Me.PIC_Reg.Name = "PIC_Reg"
        Me.PIC_Reg.Size = New System.Drawing.Size(631, 612)
        Me.PIC_Reg.TabIndex = 0
        Me.PIC_Reg.TabStop = False
        '
        'sp_001
        '
        Me.sp_001.CanvasColor = System.Drawing.SystemColors.Control
        Me.sp_001.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sp_001.Controls.Add(Me.sprImageReg)
        Me.sp_001.Controls.Add(Me.sprImageChoice)
        Me.sp_001.DisabledBackColor = System.Drawing.Color.Empty
        Me.sp_001.Dock = System.Windows.Forms.DockStyle.Left
        Me.sp_001.Location = New System.Drawing.Point(0, 54)
        Me.sp_001.Name = "sp_001"
        Me.sp_001.Size = New System.Drawing.Size(169, 612)
        Me.sp_001.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.sp_001.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.sp_001.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.sp_001.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.sp_001.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.sp_001.Style.GradientAngle = 90
        Me.sp_001.TabIndex = 0
        '
        'sprImageReg
        '
        Me.sprImageReg.AccessibleDescription = ""
        Me.sprImageReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprImageReg.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprImageReg.Location = New System.Drawing.Point(0, 309)
        Me.sprImageReg.Name = "sprImageReg"
        Me.sprImageReg.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprImageReg_Sheet1})
        Me.sprImageReg.Size = New System.Drawing.Size(169, 303)
        Me.sprImageReg.TabIndex = 8
        '
        'sprImageReg_Sheet1
        '
        Me.sprImageReg_Sheet1.Reset()
        Me.sprImageReg_Sheet1.SheetName = "Sheet1"
        Me.sprImageReg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprImageReg_Sheet1.ColumnCount = 4
        Me.sprImageReg_Sheet1.RowCount = 0
        Me.sprImageReg_Sheet1.RowHeader.ColumnCount = 0
        Me.sprImageReg_Sheet1.ActiveColumnIndex = -1
        Me.sprImageReg_Sheet1.ActiveRowIndex = -1
        Me.sprImageReg_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageReg_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageReg_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprImageReg_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageReg_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "체크"
        Me.sprImageReg_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "등록된 이미지"
        Me.sprImageReg_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "dup"
        Me.sprImageReg_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과목"
        Me.sprImageReg_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprImageReg_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImageReg_Sheet1.Columns.Get(0).Label = "체크"
        Me.sprImageReg_Sheet1.Columns.Get(0).Tag = "regChk"
        Me.sprImageReg_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImageReg_Sheet1.Columns.Get(0).Width = 31.0!
        Me.sprImageReg_Sheet1.Columns.Get(1).Label = "등록된 이미지"
        Me.sprImageReg_Sheet1.Columns.Get(1).Locked = True
        Me.sprImageReg_Sheet1.Columns.Get(1).Tag = "regImage"
        Me.sprImageReg_Sheet1.Columns.Get(1).Width = 117.0!
        Me.sprImageReg_Sheet1.Columns.Get(2).Label = "dup"
        Me.sprImageReg_Sheet1.Columns.Get(2).Locked = True
        Me.sprImageReg_Sheet1.Columns.Get(2).Tag = "regDup"
        Me.sprImageReg_Sheet1.Columns.Get(3).Label = "과목"
        Me.sprImageReg_Sheet1.Columns.Get(3).Locked = True
        Me.sprImageReg_Sheet1.Columns.Get(3).Tag = "regKwa"
        Me.sprImageReg_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageReg_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageReg_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprImageReg_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageReg_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprImageReg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprImageChoice
        '
        Me.sprImageChoice.AccessibleDescription = "sprImageChoice, Sheet1"
        Me.sprImageChoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprImageChoice.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprImageChoice.Location = New System.Drawing.Point(0, 0)
        Me.sprImageChoice.Name = "sprImageChoice"
        Me.sprImageChoice.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprImageChoice_Sheet1})
        Me.sprImageChoice.Size = New System.Drawing.Size(169, 309)
        Me.sprImageChoice.TabIndex = 7
        '
        'sprImageChoice_Sheet1
        '
        Me.sprImageChoice_Sheet1.Reset()
        Me.sprImageChoice_Sheet1.SheetName = "Sheet1"
        Me.sprImageChoice_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprImageChoice_Sheet1.ColumnCount = 2
        Me.sprImageChoice_Sheet1.RowCount = 0
        Me.sprImageChoice_Sheet1.RowHeader.ColumnCount = 0
        Me.sprImageChoice_Sheet1.ActiveColumnIndex = -1
        Me.sprImageChoice_Sheet1.ActiveRowIndex = -1
        Me.sprImageChoice_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprImageChoice_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprImageChoice_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "체크"
        Me.sprImageChoice_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "기본이미지"
        Me.sprImageChoice_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprImageChoice_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprImageChoice_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImageChoice_Sheet1.Columns.Get(0).Label = "체크"
        Me.sprImageChoice_Sheet1.Columns.Get(0).Tag = "basicChk"
        Me.sprImageChoice_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImageChoice_Sheet1.Columns.Get(0).Width = 31.0!
        Me.sprImageChoice_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprImageChoice_Sheet1.Columns.Get(1).Label = "기본이미지"
        Me.sprImageChoice_Sheet1.Columns.Get(1).Locked = True
        Me.sprImageChoice_Sheet1.Columns.Get(1).Tag = "basicImage"
        Me.sprImageChoice_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImageChoice_Sheet1.Columns.Get(1).Width = 117.0!
        Me.sprImageChoice_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprImageChoice_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprImageChoice_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprImageChoice_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprImageChoice_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprImageChoice_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImageChoice_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprImageChoice_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprImageChoice_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprImageChoice_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sp_Top
        '
        Me.sp_Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.sp_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sp_Top.Controls.Add(Me.btnImageAdd)
        Me.sp_Top.Controls.Add(Me.btnDel)
        Me.sp_Top.Controls.Add(Me.btnReg)
        Me.sp_Top.Controls.Add(Me.cmbDoctor)
        Me.sp_Top.Controls.Add(Me.lblSpJin)
        Me.sp_Top.Controls.Add(Me.txtBundleName)
        Me.sp_Top.Controls.Add(Me.lblBundleName)
        Me.sp_Top.Controls.Add(Me.txtBundleCode)
        Me.sp_Top.Controls.Add(Me.lblBundleCode)
        Me.sp_Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.sp_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.sp_Top.Location = New System.Drawing.Point(0, 0)
        Me.sp_Top.Name = "sp_Top"
        Me.sp_Top.Size = New System.Drawing.Size(800, 54)
        Me.sp_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.sp_Top.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.sp_Top.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.sp_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.sp_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.sp_Top.Style.GradientAngle = 90
        Me.sp_Top.TabIndex = 7
        '
        'btnImageAdd
        '
        Me.btnImageAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImageAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImageAdd.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnImageAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImageAdd.CustomColorName = "MyColors1"
        Me.btnImageAdd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnImageAdd.HoverImage = CType(resources.GetObject("btnImageAdd.HoverImage"), System.Drawing.Image)
        Me.btnImageAdd.Image = CType(resources.GetObject("btnImageAdd.Image"), System.Drawing.Image)
        Me.btnImageAdd.Location = New System.Drawing.Point(539, 11)
        Me.btnImageAdd.Name = "btnImageAdd"
        Me.btnImageAdd.Size = New System.Drawing.Size(84, 32)
        Me.btnImageAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnImageAdd.SymbolColor = System.Drawing.Color.White
        Me.btnImageAdd.TabIndex = 508
        Me.btnImageAdd.TabStop = False
        Me.btnImageAdd.Text = "이미지"
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDel.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDel.CustomColorName = "MyColors1"
        Me.btnDel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDel.HoverImage = CType(resources.GetObject("btnDel.HoverImage"), System.Drawing.Image)
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(706, 11)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(70, 32)
        Me.btnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnDel.SymbolColor = System.Drawing.Color.White
        Me.btnDel.TabIndex = 507
        Me.btnDel.TabStop = False
        Me.btnDel.Text = "삭제"
        '
        'btnReg
        '
        Me.btnReg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReg.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnReg.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReg.CustomColorName = "MyColors1"
        Me.btnReg.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReg.HoverImage = CType(resources.GetObject("btnReg.HoverImage"), System.Drawing.Image)
        Me.btnReg.Image = CType(resources.GetObject("btnReg.Image"), System.Drawing.Image)
        Me.btnReg.Location = New System.Drawing.Point(635, 11)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(70, 32)
        Me.btnReg.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnReg.SymbolColor = System.Drawing.Color.White
        Me.btnReg.TabIndex = 506
        Me.btnReg.TabStop = False
        Me.btnReg.Text = "저장"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.DisplayMember = "Text"
        Me.cmbDoctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.ItemHeight = 15
        Me.cmbDoctor.Location = New System.Drawing.Point(54, 17)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(105, 21)
        Me.cmbDoctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDoctor.TabIndex = 5
        '
        'lblSpJin
        '
        Me.lblSpJin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSpJin.ForeColor = System.Drawing.Color.White
        Me.lblSpJin.Location = New System.Drawing.Point(10, 17)
        Me.lblSpJin.Name = "lblSpJin"
        Me.lblSpJin.Size = New System.Drawing.Size(75, 23)
        Me.lblSpJin.TabIndex = 4
        Me.lblSpJin.Text = "진료실"
        '
        'txtBundleName
        '
        Me.txtBundleName.Border.Class = "TextBoxBorder"
        Me.txtBundleName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBundleName.Location = New System.Drawing.Point(400, 17)
        Me.txtBundleName.Name = "txtBundleName"
        Me.txtBundleName.PreventEnterBeep = True
        Me.txtBundleName.Size = New System.Drawing.Size(124, 21)
        Me.txtBundleName.TabIndex = 3
        '
        'lblBundleName
        '
        Me.lblBundleName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBundleName.ForeColor = System.Drawing.Color.White
        Me.lblBundleName.Location = New System.Drawing.Point(345, 17)
        Me.lblBundleName.Name = "lblBundleName"
        Me.lblBundleName.Size = New System.Drawing.Size(66, 23)
        Me.lblBundleName.TabIndex = 2
        Me.lblBundleName.Text = "묶음명칭"
        '
        'txtBundleCode
        '
        Me.txtBundleCode.BackColor = System.Drawing.Color.White
        Me.txtBundleCode.Border.Class = "TextBoxBorder"
        Me.txtBundleCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBundleCode.Location = New System.Drawing.Point(228, 17)
        Me.txtBundleCode.Name = "txtBundleCode"
        Me.txtBundleCode.PreventEnterBeep = True
        Me.txtBundleCode.Size = New System.Drawing.Size(105, 21)
        Me.txtBundleCode.TabIndex = 1
        '
        'lblBundleCode
        '
        Me.lblBundleCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBundleCode.ForeColor = System.Drawing.Color.White
        Me.lblBundleCode.Location = New System.Drawing.Point(172, 17)
        Me.lblBundleCode.Name = "lblBundleCode"
        Me.lblBundleCode.Size = New System.Drawing.Size(61, 23)
        Me.lblBundleCode.TabIndex = 0
        Me.lblBundleCode.Text = "묶음코드"
        '
        'pic
        '
        Me.pic.Location = New System.Drawing.Point(1, 0)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(719, 668)
        Me.pic.TabIndex = 1
        Me.pic.TabStop = False
        '
        '순서ToolStripMenuItem
        '
        Me.순서ToolStripMenuItem.Name = "순서ToolStripMenuItem"
        Me.순서ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.순서ToolStripMenuItem.Text = "순서 ↑"
        '
        'frmImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1037, 716)
        Me.Controls.Add(Me.pnlBack03)
        Me.Controls.Add(Me.pnlBack02)
        Me.Controls.Add(Me.pnlBack01)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImage"
        Me.Text = "이미지리스트"
        Me.pnlBack01.ResumeLayout(False)
        Me.pnl_imageSet.ResumeLayout(False)
        Me.pnl_imageSet.PerformLayout()
        CType(Me.iiScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack02.ResumeLayout(False)
        Me.pnl_L02.ResumeLayout(False)
        CType(Me.sprBundle02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_del.ResumeLayout(False)
        CType(Me.sprBundle02_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_L01.ResumeLayout(False)
        CType(Me.sprBundle01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_add.ResumeLayout(False)
        CType(Me.sprBundle01_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack03.ResumeLayout(False)
        Me.pnlBack03.PerformLayout()
        Me.sp.ResumeLayout(False)
        Me.sp_002.ResumeLayout(False)
        CType(Me.PIC_Reg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sp_001.ResumeLayout(False)
        CType(Me.sprImageReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImageReg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImageChoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImageChoice_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sp_Top.ResumeLayout(False)
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
