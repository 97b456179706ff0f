Partial Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer12 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer11 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer14 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer12 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer13 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer13 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer15 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer14 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer15 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer14 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer13 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer16 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer17 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer15 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer16 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer18 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer17 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRHtmlViewer))
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPreview = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnPrintAll = New DevComponents.DotNetBar.ButtonX()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rtxtForm = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.chkAllPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdNext = New DevComponents.DotNetBar.ButtonX()
        Me.lblYeonNO = New DevComponents.DotNetBar.LabelX()
        Me.cmdPrev = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbS = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbM = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbL = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnAllSearch = New DevComponents.DotNetBar.ButtonX()
        Me.txtMrfCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMrfName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tabViewer = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtLogSuname = New System.Windows.Forms.TextBox()
        Me.txtLogChart = New System.Windows.Forms.TextBox()
        Me.sprLogList = New FarPoint.Win.Spread.FpSpread()
        Me.sprLogList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.btnLogSearch = New DevComponents.DotNetBar.ButtonX()
        Me.dtpLogEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpLogSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.tabLog = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList1_일자별 = New FarPoint.Win.Spread.SheetView()
        Me.sprList1_서식별 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtBsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.tabForms = New DevComponents.DotNetBar.TabControl()
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PicList = New pelnodexControls.CsPictureBoxList()
        Me.lblPrev = New System.Windows.Forms.Label()
        Me.lblNext = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmsLog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmLogView = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tabViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabViewer.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.sprLogList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLogList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dtpLogEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLogSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList1_일자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList1_서식별, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.tabForms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.cmsLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1185, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(76, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 408
        Me.cmdExit.Text = "종료"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1027, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(76, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExcel})
        Me.cmdPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 407
        Me.cmdPrint.Text = "출력"
        '
        'btnExcel
        '
        Me.btnExcel.GlobalItem = False
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "엑셀저장"
        '
        'cmdPreview
        '
        Me.cmdPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPreview.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(948, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPreview.Size = New System.Drawing.Size(76, 31)
        Me.cmdPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPreview.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF108)
        Me.cmdPreview.SymbolSize = 15.0!
        Me.cmdPreview.TabIndex = 406
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(869, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(76, 31)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 405
        Me.cmdCancel.Text = "취소"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(790, 3)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(76, 31)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdStart.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 409
        Me.cmdStart.Text = "조회"
        Me.cmdStart.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnPrintAll)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.rtxtForm)
        Me.PanelEx1.Controls.Add(Me.cmdStart)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdPreview)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1264, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 410
        '
        'btnPrintAll
        '
        Me.btnPrintAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrintAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrintAll.Location = New System.Drawing.Point(1106, 3)
        Me.btnPrintAll.Name = "btnPrintAll"
        Me.btnPrintAll.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrintAll.Size = New System.Drawing.Size(76, 31)
        Me.btnPrintAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrintAll.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.btnPrintAll.SymbolSize = 15.0!
        Me.btnPrintAll.TabIndex = 411
        Me.btnPrintAll.Text = "일괄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(454, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'rtxtForm
        '
        '
        '
        '
        Me.rtxtForm.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtForm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtForm.Location = New System.Drawing.Point(561, 5)
        Me.rtxtForm.Name = "rtxtForm"
        Me.rtxtForm.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtForm.Size = New System.Drawing.Size(52, 35)
        Me.rtxtForm.TabIndex = 410
        Me.rtxtForm.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.chkAllPrint)
        Me.PanelEx2.Controls.Add(Me.cmdNext)
        Me.PanelEx2.Controls.Add(Me.lblYeonNO)
        Me.PanelEx2.Controls.Add(Me.cmdPrev)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.dtpEymd)
        Me.PanelEx2.Controls.Add(Me.dtpSymd)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1264, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 414
        '
        'chkAllPrint
        '
        Me.chkAllPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllPrint.AutoSize = True
        '
        '
        '
        Me.chkAllPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAllPrint.Location = New System.Drawing.Point(1152, 10)
        Me.chkAllPrint.Name = "chkAllPrint"
        Me.chkAllPrint.Size = New System.Drawing.Size(109, 18)
        Me.chkAllPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAllPrint.TabIndex = 7
        Me.chkAllPrint.Text = "서식 전체 출력"
        Me.chkAllPrint.Visible = False
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.BackColor = System.Drawing.Color.Transparent
        Me.cmdNext.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(476, 2)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdNext.Size = New System.Drawing.Size(76, 31)
        Me.cmdNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdNext.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF054)
        Me.cmdNext.SymbolSize = 15.0!
        Me.cmdNext.TabIndex = 407
        Me.cmdNext.Text = "다음"
        Me.cmdNext.Visible = False
        '
        'lblYeonNO
        '
        '
        '
        '
        Me.lblYeonNO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYeonNO.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblYeonNO.Location = New System.Drawing.Point(784, 6)
        Me.lblYeonNO.Name = "lblYeonNO"
        Me.lblYeonNO.Size = New System.Drawing.Size(190, 23)
        Me.lblYeonNO.TabIndex = 6
        '
        'cmdPrev
        '
        Me.cmdPrev.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrev.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrev.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrev.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(394, 2)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrev.Size = New System.Drawing.Size(76, 31)
        Me.cmdPrev.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrev.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF053)
        Me.cmdPrev.SymbolSize = 15.0!
        Me.cmdPrev.TabIndex = 406
        Me.cmdPrev.Text = "이전"
        Me.cmdPrev.Visible = False
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(708, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(70, 23)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "연번호 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(229, 6)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(150, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 2
        Me.dtpEymd.Value = New Date(9999, 12, 31, 0, 0, 0, 0)
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(73, 6)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(150, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 1
        Me.dtpSymd.Value = New Date(9999, 12, 31, 0, 0, 0, 0)
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(55, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "기간 :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.sprFormList)
        Me.pnlSearch.Controls.Add(Me.Panel2)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(393, 254)
        Me.pnlSearch.TabIndex = 437
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprFormList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprFormList.FocusRenderer = EnhancedFocusIndicatorRenderer12
        Me.sprFormList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.HorizontalScrollBar.Name = ""
        Me.sprFormList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer11
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprFormList.Location = New System.Drawing.Point(0, 55)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(393, 199)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprFormList.TabIndex = 4
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "Sheet1"
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 3
        Me.sprFormList_Sheet1.RowCount = 0
        Me.sprFormList_Sheet1.ActiveColumnIndex = -1
        Me.sprFormList_Sheet1.ActiveRowIndex = -1
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprFormList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "종류"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprFormList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "종류"
        Me.sprFormList_Sheet1.Columns.Get(0).Tag = "종류"
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprFormList_Sheet1.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(1).Tag = "서식명칭"
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 245.0!
        Me.sprFormList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(2).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(2).Tag = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(2).Width = 93.0!
        Me.sprFormList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer12.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.Name = ""
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer12.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer12
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFormList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cmbS)
        Me.Panel2.Controls.Add(Me.cmbM)
        Me.Panel2.Controls.Add(Me.cmbL)
        Me.Panel2.Controls.Add(Me.btnAllSearch)
        Me.Panel2.Controls.Add(Me.txtMrfCode)
        Me.Panel2.Controls.Add(Me.txtMrfName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(393, 55)
        Me.Panel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "분류"
        '
        'cmbS
        '
        Me.cmbS.DisplayMember = "Text"
        Me.cmbS.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbS.FormattingEnabled = True
        Me.cmbS.ItemHeight = 16
        Me.cmbS.Location = New System.Drawing.Point(270, 29)
        Me.cmbS.Name = "cmbS"
        Me.cmbS.Size = New System.Drawing.Size(109, 22)
        Me.cmbS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbS.TabIndex = 8
        '
        'cmbM
        '
        Me.cmbM.DisplayMember = "Text"
        Me.cmbM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM.FormattingEnabled = True
        Me.cmbM.ItemHeight = 16
        Me.cmbM.Location = New System.Drawing.Point(158, 29)
        Me.cmbM.Name = "cmbM"
        Me.cmbM.Size = New System.Drawing.Size(110, 22)
        Me.cmbM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbM.TabIndex = 7
        '
        'cmbL
        '
        Me.cmbL.DisplayMember = "Text"
        Me.cmbL.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbL.FormattingEnabled = True
        Me.cmbL.ItemHeight = 16
        Me.cmbL.Location = New System.Drawing.Point(46, 29)
        Me.cmbL.Name = "cmbL"
        Me.cmbL.Size = New System.Drawing.Size(110, 22)
        Me.cmbL.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbL.TabIndex = 6
        '
        'btnAllSearch
        '
        Me.btnAllSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAllSearch.BackColor = System.Drawing.Color.SteelBlue
        Me.btnAllSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnAllSearch.Location = New System.Drawing.Point(8, 6)
        Me.btnAllSearch.Name = "btnAllSearch"
        Me.btnAllSearch.Size = New System.Drawing.Size(85, 21)
        Me.btnAllSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAllSearch.TabIndex = 2
        Me.btnAllSearch.Text = "전체 서식조회"
        Me.btnAllSearch.TextColor = System.Drawing.Color.White
        '
        'txtMrfCode
        '
        '
        '
        '
        Me.txtMrfCode.Border.Class = "TextBoxBorder"
        Me.txtMrfCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMrfCode.Location = New System.Drawing.Point(97, 6)
        Me.txtMrfCode.Name = "txtMrfCode"
        Me.txtMrfCode.PreventEnterBeep = True
        Me.txtMrfCode.ReadOnly = True
        Me.txtMrfCode.Size = New System.Drawing.Size(101, 21)
        Me.txtMrfCode.TabIndex = 0
        '
        'txtMrfName
        '
        '
        '
        '
        Me.txtMrfName.Border.Class = "TextBoxBorder"
        Me.txtMrfName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMrfName.Location = New System.Drawing.Point(204, 6)
        Me.txtMrfName.Name = "txtMrfName"
        Me.txtMrfName.PreventEnterBeep = True
        Me.txtMrfName.ReadOnly = True
        Me.txtMrfName.Size = New System.Drawing.Size(175, 21)
        Me.txtMrfName.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tabViewer)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.pnlSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 788)
        Me.Panel1.TabIndex = 438
        '
        'tabViewer
        '
        Me.tabViewer.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabViewer.CanReorderTabs = True
        '
        '
        '
        Me.tabViewer.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabViewer.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tabViewer.Controls.Add(Me.TabControlPanel1)
        Me.tabViewer.Controls.Add(Me.TabControlPanel3)
        Me.tabViewer.Controls.Add(Me.TabControlPanel2)
        Me.tabViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabViewer.Location = New System.Drawing.Point(0, 255)
        Me.tabViewer.Name = "tabViewer"
        Me.tabViewer.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabViewer.SelectedTabIndex = 1
        Me.tabViewer.Size = New System.Drawing.Size(393, 533)
        Me.tabViewer.TabIndex = 439
        Me.tabViewer.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabViewer.Tabs.Add(Me.TabItem1)
        Me.tabViewer.Tabs.Add(Me.TabItem2)
        Me.tabViewer.Tabs.Add(Me.tabLog)
        Me.tabViewer.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.txtLogSuname)
        Me.TabControlPanel3.Controls.Add(Me.txtLogChart)
        Me.TabControlPanel3.Controls.Add(Me.sprLogList)
        Me.TabControlPanel3.Controls.Add(Me.PanelEx4)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(393, 506)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 9
        Me.TabControlPanel3.TabItem = Me.tabLog
        '
        'txtLogSuname
        '
        Me.txtLogSuname.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtLogSuname.Location = New System.Drawing.Point(202, 34)
        Me.txtLogSuname.Name = "txtLogSuname"
        Me.txtLogSuname.Size = New System.Drawing.Size(61, 22)
        Me.txtLogSuname.TabIndex = 10
        Me.txtLogSuname.Visible = False
        '
        'txtLogChart
        '
        Me.txtLogChart.Location = New System.Drawing.Point(132, 34)
        Me.txtLogChart.Name = "txtLogChart"
        Me.txtLogChart.Size = New System.Drawing.Size(71, 22)
        Me.txtLogChart.TabIndex = 9
        Me.txtLogChart.Visible = False
        '
        'sprLogList
        '
        Me.sprLogList.AccessibleDescription = "sprLogList, Sheet1, Row 0, Column 0"
        Me.sprLogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLogList.FocusRenderer = EnhancedFocusIndicatorRenderer14
        Me.sprLogList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprLogList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLogList.HorizontalScrollBar.Name = ""
        Me.sprLogList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer12
        Me.sprLogList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprLogList.Location = New System.Drawing.Point(1, 32)
        Me.sprLogList.Name = "sprLogList"
        Me.sprLogList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLogList_Sheet1})
        Me.sprLogList.Size = New System.Drawing.Size(391, 473)
        Me.sprLogList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprLogList.TabIndex = 1
        Me.sprLogList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLogList.VerticalScrollBar.Name = ""
        Me.sprLogList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer13
        '
        'sprLogList_Sheet1
        '
        Me.sprLogList_Sheet1.Reset()
        Me.sprLogList_Sheet1.SheetName = "Sheet1"
        Me.sprLogList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLogList_Sheet1.ColumnCount = 18
        Me.sprLogList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprLogList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "작성일시"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "DC"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "서식명칭"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일자"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "서식코드"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Auto"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사업"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "외입"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "유형"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "진찰"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "nGubun"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "작성일시"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "병동"
        Me.sprLogList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "병실"
        Me.sprLogList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(0).Label = "작성일시"
        Me.sprLogList_Sheet1.Columns.Get(0).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprLogList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(0).Width = 130.0!
        Me.sprLogList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprLogList_Sheet1.Columns.Get(1).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprLogList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprLogList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLogList_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprLogList_Sheet1.Columns.Get(2).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.sprLogList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(3).Label = "성"
        Me.sprLogList_Sheet1.Columns.Get(3).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(3).Tag = "성"
        Me.sprLogList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprLogList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprLogList_Sheet1.Columns.Get(4).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprLogList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprLogList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(5).Label = "DC"
        Me.sprLogList_Sheet1.Columns.Get(5).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(5).Tag = "DC"
        Me.sprLogList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprLogList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLogList_Sheet1.Columns.Get(6).Label = "서식명칭"
        Me.sprLogList_Sheet1.Columns.Get(6).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(6).Tag = "서식명칭"
        Me.sprLogList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(6).Width = 150.0!
        Me.sprLogList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(7).Label = "일자"
        Me.sprLogList_Sheet1.Columns.Get(7).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(7).Tag = "일자"
        Me.sprLogList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(7).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprLogList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(8).Label = "서식코드"
        Me.sprLogList_Sheet1.Columns.Get(8).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(8).Tag = "서식코드"
        Me.sprLogList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprLogList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLogList_Sheet1.Columns.Get(9).Label = "Auto"
        Me.sprLogList_Sheet1.Columns.Get(9).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(9).Tag = "Auto"
        Me.sprLogList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(9).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprLogList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(10).Label = "사업"
        Me.sprLogList_Sheet1.Columns.Get(10).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(10).Tag = "사업"
        Me.sprLogList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(10).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprLogList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(11).Label = "외입"
        Me.sprLogList_Sheet1.Columns.Get(11).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(11).Tag = "외입"
        Me.sprLogList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(11).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprLogList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(12).Label = "유형"
        Me.sprLogList_Sheet1.Columns.Get(12).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(12).Tag = "유형"
        Me.sprLogList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(12).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprLogList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(13).Label = "진찰"
        Me.sprLogList_Sheet1.Columns.Get(13).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(13).Tag = "진찰"
        Me.sprLogList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(13).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprLogList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(14).Label = "nGubun"
        Me.sprLogList_Sheet1.Columns.Get(14).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(14).Tag = "nGubun"
        Me.sprLogList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(15).Label = "작성일시"
        Me.sprLogList_Sheet1.Columns.Get(15).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(15).Tag = "작성일시"
        Me.sprLogList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(15).Visible = False
        Me.sprLogList_Sheet1.Columns.Get(15).Width = 130.0!
        Me.sprLogList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(16).Label = "병동"
        Me.sprLogList_Sheet1.Columns.Get(16).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(16).Tag = "병동"
        Me.sprLogList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.Columns.Get(17).Label = "병실"
        Me.sprLogList_Sheet1.Columns.Get(17).Locked = True
        Me.sprLogList_Sheet1.Columns.Get(17).Tag = "병실"
        Me.sprLogList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.DefaultStyle.Locked = False
        Me.sprLogList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.Font = Nothing
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer13.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.Name = Nothing
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer13.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer13
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLogList_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprLogList_Sheet1.Protect = True
        Me.sprLogList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLogList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.RowHeader.Visible = False
        Me.sprLogList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLogList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprLogList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLogList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLogList_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprLogList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.btnLogSearch)
        Me.PanelEx4.Controls.Add(Me.dtpLogEymd)
        Me.PanelEx4.Controls.Add(Me.dtpLogSymd)
        Me.PanelEx4.Controls.Add(Me.LabelX2)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(391, 31)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 5
        '
        'btnLogSearch
        '
        Me.btnLogSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLogSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLogSearch.Location = New System.Drawing.Point(341, 4)
        Me.btnLogSearch.Name = "btnLogSearch"
        Me.btnLogSearch.Size = New System.Drawing.Size(45, 22)
        Me.btnLogSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnLogSearch.TabIndex = 13
        Me.btnLogSearch.Text = "조회"
        '
        'dtpLogEymd
        '
        '
        '
        '
        Me.dtpLogEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpLogEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpLogEymd.ButtonDropDown.Visible = True
        Me.dtpLogEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpLogEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpLogEymd.IsPopupCalendarOpen = False
        Me.dtpLogEymd.Location = New System.Drawing.Point(200, 4)
        '
        '
        '
        Me.dtpLogEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpLogEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpLogEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogEymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpLogEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpLogEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLogEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpLogEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpLogEymd.Name = "dtpLogEymd"
        Me.dtpLogEymd.Size = New System.Drawing.Size(134, 22)
        Me.dtpLogEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpLogEymd.TabIndex = 12
        Me.dtpLogEymd.Value = New Date(9999, 12, 31, 0, 0, 0, 0)
        '
        'dtpLogSymd
        '
        '
        '
        '
        Me.dtpLogSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpLogSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpLogSymd.ButtonDropDown.Visible = True
        Me.dtpLogSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpLogSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpLogSymd.IsPopupCalendarOpen = False
        Me.dtpLogSymd.Location = New System.Drawing.Point(63, 4)
        '
        '
        '
        Me.dtpLogSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpLogSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpLogSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogSymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpLogSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpLogSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLogSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpLogSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLogSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpLogSymd.Name = "dtpLogSymd"
        Me.dtpLogSymd.Size = New System.Drawing.Size(131, 22)
        Me.dtpLogSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpLogSymd.TabIndex = 11
        Me.dtpLogSymd.Value = New Date(9999, 12, 31, 0, 0, 0, 0)
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(2, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 22)
        Me.LabelX2.TabIndex = 10
        Me.LabelX2.Text = "기간 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'tabLog
        '
        Me.tabLog.AttachedControl = Me.TabControlPanel3
        Me.tabLog.Name = "tabLog"
        Me.tabLog.Text = "로그보기"
        Me.tabLog.Visible = False
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.sprList)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(393, 506)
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
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer15
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer14
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprList.Location = New System.Drawing.Point(1, 1)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(391, 504)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 0
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        Me.sprList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer15
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 17
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "서식명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "서식코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "사업"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "외입"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "진찰"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "nGubun"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "작성일시"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "병동"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "성"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(5).Label = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 150.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "일자"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "일자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Visible = False
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "서식코드"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "서식코드"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(8).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "Auto"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Visible = False
        Me.sprList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "사업"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Visible = False
        Me.sprList_Sheet1.Columns.Get(9).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "외입"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "외입"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Visible = False
        Me.sprList_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Visible = False
        Me.sprList_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Label = "진찰"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "진찰"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Visible = False
        Me.sprList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Label = "nGubun"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "nGubun"
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Label = "작성일시"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "작성일시"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 130.0!
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Label = "병동"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Tag = "병동"
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer14.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.Font = Nothing
        EnhancedRowHeaderRenderer14.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer14.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.Name = Nothing
        EnhancedRowHeaderRenderer14.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer14.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer14
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.Visible = False
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "전체"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.sprList1)
        Me.TabControlPanel2.Controls.Add(Me.PanelEx3)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(393, 506)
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
        'sprList1
        '
        Me.sprList1.AccessibleDescription = "sprList1, 일자별, Row 0, Column 0"
        Me.sprList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList1.FocusRenderer = EnhancedFocusIndicatorRenderer13
        Me.sprList1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList1.HorizontalScrollBar.Name = ""
        Me.sprList1.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer16
        Me.sprList1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprList1.Location = New System.Drawing.Point(1, 57)
        Me.sprList1.Name = "sprList1"
        Me.sprList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList1_일자별, Me.sprList1_서식별})
        Me.sprList1.Size = New System.Drawing.Size(391, 448)
        Me.sprList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList1.TabIndex = 4
        Me.sprList1.TabStripInsertTab = False
        Me.sprList1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList1.VerticalScrollBar.Name = ""
        Me.sprList1.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer17
        '
        'sprList1_일자별
        '
        Me.sprList1_일자별.Reset()
        Me.sprList1_일자별.SheetName = "일자별"
        Me.sprList1_일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList1_일자별.ColumnCount = 10
        Me.sprList1_일자별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList1_일자별.Cells.Get(0, 0).Tag = "작성일자"
        Me.sprList1_일자별.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 3).Value = "서식코드"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 4).Value = "Auto"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 5).Value = "사업"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 6).Value = "외입"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 7).Value = "유형"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 8).Value = "진찰"
        Me.sprList1_일자별.ColumnHeader.Cells.Get(0, 9).Value = "작성일시"
        Me.sprList1_일자별.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(0).Label = "작성일자"
        Me.sprList1_일자별.Columns.Get(0).Locked = True
        Me.sprList1_일자별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(0).Width = 80.0!
        Me.sprList1_일자별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_일자별.Columns.Get(1).Label = "서식명칭"
        Me.sprList1_일자별.Columns.Get(1).Locked = True
        Me.sprList1_일자별.Columns.Get(1).Tag = "서식명칭"
        Me.sprList1_일자별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(1).Width = 280.0!
        Me.sprList1_일자별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(2).Label = "일자"
        Me.sprList1_일자별.Columns.Get(2).Locked = True
        Me.sprList1_일자별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(2).Visible = False
        Me.sprList1_일자별.Columns.Get(2).Width = 70.0!
        Me.sprList1_일자별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(3).Label = "서식코드"
        Me.sprList1_일자별.Columns.Get(3).Locked = True
        Me.sprList1_일자별.Columns.Get(3).Tag = "서식코드"
        Me.sprList1_일자별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(3).Width = 70.0!
        Me.sprList1_일자별.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList1_일자별.Columns.Get(4).Label = "Auto"
        Me.sprList1_일자별.Columns.Get(4).Locked = True
        Me.sprList1_일자별.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(4).Visible = False
        Me.sprList1_일자별.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(5).Label = "사업"
        Me.sprList1_일자별.Columns.Get(5).Locked = True
        Me.sprList1_일자별.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(5).Visible = False
        Me.sprList1_일자별.Columns.Get(5).Width = 40.0!
        Me.sprList1_일자별.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(6).Label = "외입"
        Me.sprList1_일자별.Columns.Get(6).Locked = True
        Me.sprList1_일자별.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(6).Visible = False
        Me.sprList1_일자별.Columns.Get(6).Width = 40.0!
        Me.sprList1_일자별.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(7).Label = "유형"
        Me.sprList1_일자별.Columns.Get(7).Locked = True
        Me.sprList1_일자별.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(7).Visible = False
        Me.sprList1_일자별.Columns.Get(7).Width = 40.0!
        Me.sprList1_일자별.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(8).Label = "진찰"
        Me.sprList1_일자별.Columns.Get(8).Locked = True
        Me.sprList1_일자별.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(8).Visible = False
        Me.sprList1_일자별.Columns.Get(8).Width = 40.0!
        Me.sprList1_일자별.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.Columns.Get(9).Label = "작성일시"
        Me.sprList1_일자별.Columns.Get(9).Locked = True
        Me.sprList1_일자별.Columns.Get(9).Tag = "작성일시"
        Me.sprList1_일자별.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.Columns.Get(9).Width = 130.0!
        Me.sprList1_일자별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.DefaultStyle.Locked = False
        Me.sprList1_일자별.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList1_일자별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.FilterBar.DefaultStyle.Locked = False
        Me.sprList1_일자별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList1_일자별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList1_일자별.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList1_일자별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_일자별.FilterBarHeaderStyle.Locked = False
        Me.sprList1_일자별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer15.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.Font = Nothing
        EnhancedRowHeaderRenderer15.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer15.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.Name = Nothing
        EnhancedRowHeaderRenderer15.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer15.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList1_일자별.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer15
        Me.sprList1_일자별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_일자별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList1_일자별.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList1_일자별.Protect = True
        Me.sprList1_일자별.RowHeader.Columns.Default.Resizable = False
        Me.sprList1_일자별.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.RowHeader.DefaultStyle.Locked = False
        Me.sprList1_일자별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList1_일자별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.RowHeader.Visible = False
        Me.sprList1_일자별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_일자별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_일자별.SheetCornerStyle.Locked = False
        Me.sprList1_일자별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_일자별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_일자별.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_일자별.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList1_일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList1_서식별
        '
        Me.sprList1_서식별.Reset()
        Me.sprList1_서식별.SheetName = "서식별"
        Me.sprList1_서식별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList1_서식별.ColumnCount = 10
        Me.sprList1_서식별.ActiveColumnIndex = 9
        Me.sprList1_서식별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList1_서식별.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 1).Value = "작성일자"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 3).Value = "서식코드"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 4).Value = "Auto"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 5).Value = "사업"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 6).Value = "외입"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 7).Value = "유형"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 8).Value = "진찰"
        Me.sprList1_서식별.ColumnHeader.Cells.Get(0, 9).Value = "작성일시"
        Me.sprList1_서식별.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.Columns.Get(0).Label = "서식명칭"
        Me.sprList1_서식별.Columns.Get(0).Tag = "서식명칭"
        Me.sprList1_서식별.Columns.Get(0).Width = 280.0!
        Me.sprList1_서식별.Columns.Get(1).Label = "작성일자"
        Me.sprList1_서식별.Columns.Get(1).Tag = "작성일자"
        Me.sprList1_서식별.Columns.Get(1).Width = 80.0!
        Me.sprList1_서식별.Columns.Get(2).Label = "일자"
        Me.sprList1_서식별.Columns.Get(2).Visible = False
        Me.sprList1_서식별.Columns.Get(2).Width = 70.0!
        Me.sprList1_서식별.Columns.Get(3).Label = "서식코드"
        Me.sprList1_서식별.Columns.Get(3).Tag = "서식코드"
        Me.sprList1_서식별.Columns.Get(3).Width = 70.0!
        Me.sprList1_서식별.Columns.Get(4).Label = "Auto"
        Me.sprList1_서식별.Columns.Get(4).Visible = False
        Me.sprList1_서식별.Columns.Get(5).Label = "사업"
        Me.sprList1_서식별.Columns.Get(5).Visible = False
        Me.sprList1_서식별.Columns.Get(5).Width = 40.0!
        Me.sprList1_서식별.Columns.Get(6).Label = "외입"
        Me.sprList1_서식별.Columns.Get(6).Visible = False
        Me.sprList1_서식별.Columns.Get(6).Width = 40.0!
        Me.sprList1_서식별.Columns.Get(7).Label = "유형"
        Me.sprList1_서식별.Columns.Get(7).Visible = False
        Me.sprList1_서식별.Columns.Get(7).Width = 40.0!
        Me.sprList1_서식별.Columns.Get(8).Label = "진찰"
        Me.sprList1_서식별.Columns.Get(8).Visible = False
        Me.sprList1_서식별.Columns.Get(8).Width = 40.0!
        Me.sprList1_서식별.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_서식별.Columns.Get(9).Label = "작성일시"
        Me.sprList1_서식별.Columns.Get(9).Locked = True
        Me.sprList1_서식별.Columns.Get(9).Tag = "작성일시"
        Me.sprList1_서식별.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_서식별.Columns.Get(9).Width = 130.0!
        Me.sprList1_서식별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.DefaultStyle.Locked = False
        Me.sprList1_서식별.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList1_서식별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.FilterBar.DefaultStyle.Locked = False
        Me.sprList1_서식별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList1_서식별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList1_서식별.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList1_서식별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList1_서식별.FilterBarHeaderStyle.Locked = False
        Me.sprList1_서식별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer16.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.Font = Nothing
        EnhancedRowHeaderRenderer16.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer16.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.Name = Nothing
        EnhancedRowHeaderRenderer16.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer16.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList1_서식별.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer16
        Me.sprList1_서식별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList1_서식별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList1_서식별.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList1_서식별.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList1_서식별.Protect = True
        Me.sprList1_서식별.RowHeader.Columns.Default.Resizable = False
        Me.sprList1_서식별.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.RowHeader.DefaultStyle.Locked = False
        Me.sprList1_서식별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList1_서식별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList1_서식별.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList1_서식별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList1_서식별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList1_서식별.SheetCornerStyle.Locked = False
        Me.sprList1_서식별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList1_서식별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList1_서식별.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList1_서식별.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList1_서식별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.txtSex)
        Me.PanelEx3.Controls.Add(Me.LabelX7)
        Me.PanelEx3.Controls.Add(Me.txtSuname)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.txtBsCode)
        Me.PanelEx3.Controls.Add(Me.cmdSeek)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.txtChart)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(391, 56)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.Location = New System.Drawing.Point(276, 31)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(63, 22)
        Me.txtSex.TabIndex = 11
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(205, 31)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 22)
        Me.LabelX7.TabIndex = 10
        Me.LabelX7.Text = "성/나이 :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.Location = New System.Drawing.Point(89, 31)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 22)
        Me.txtSuname.TabIndex = 9
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(8, 31)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 22)
        Me.LabelX6.TabIndex = 8
        Me.LabelX6.Text = "수진자명 :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBsCode
        '
        '
        '
        '
        Me.txtBsCode.Border.Class = "TextBoxBorder"
        Me.txtBsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBsCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBsCode.Location = New System.Drawing.Point(276, 3)
        Me.txtBsCode.Name = "txtBsCode"
        Me.txtBsCode.PreventEnterBeep = True
        Me.txtBsCode.Size = New System.Drawing.Size(109, 22)
        Me.txtBsCode.TabIndex = 7
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSeek.Location = New System.Drawing.Point(172, 3)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(45, 22)
        Me.cmdSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSeek.TabIndex = 6
        Me.cmdSeek.Text = "환자"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(225, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(45, 22)
        Me.LabelX5.TabIndex = 5
        Me.LabelX5.Text = "병실 :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.Location = New System.Drawing.Point(89, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(80, 22)
        Me.txtChart.TabIndex = 4
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(8, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 22)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "차트번호 :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "환자별"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.SkyBlue
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 254)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(393, 1)
        Me.Splitter1.TabIndex = 438
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.SkyBlue
        Me.Splitter2.Location = New System.Drawing.Point(393, 73)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1, 788)
        Me.Splitter2.TabIndex = 445
        Me.Splitter2.TabStop = False
        '
        'tabForms
        '
        Me.tabForms.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabForms.CanReorderTabs = True
        '
        '
        '
        Me.tabForms.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabForms.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tabForms.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabForms.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabForms.Location = New System.Drawing.Point(394, 73)
        Me.tabForms.Name = "tabForms"
        Me.tabForms.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabForms.SelectedTabIndex = -1
        Me.tabForms.Size = New System.Drawing.Size(870, 24)
        Me.tabForms.TabIndex = 446
        Me.tabForms.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabForms.Text = "TabControl2"
        '
        'sprForm
        '
        Me.sprForm.AccessibleDescription = ""
        Me.sprForm.BackColor = System.Drawing.Color.Transparent
        Me.sprForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForm.FocusRenderer = EnhancedFocusIndicatorRenderer12
        Me.sprForm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprForm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.HorizontalScrollBar.Name = ""
        Me.sprForm.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer18
        Me.sprForm.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprForm.Location = New System.Drawing.Point(0, 0)
        Me.sprForm.Name = "sprForm"
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1})
        Me.sprForm.Size = New System.Drawing.Size(870, 764)
        Me.sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprForm.TabIndex = 447
        Me.sprForm.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprForm_Sheet1
        '
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "Sheet1"
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForm_Sheet1.ColumnCount = 0
        Me.sprForm_Sheet1.RowCount = 0
        Me.sprForm_Sheet1.ActiveColumnIndex = -1
        Me.sprForm_Sheet1.ActiveRowIndex = -1
        Me.sprForm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprForm_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprForm_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprForm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer17.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer17.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer17
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprForm_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprForm_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprForm_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprForm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.Locked = False
        Me.sprForm_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprForm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprForm_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PicList
        '
        Me.PicList.Location = New System.Drawing.Point(242, 167)
        Me.PicList.Name = "PicList"
        Me.PicList.SelectedIndex = -1
        Me.PicList.SelectedPictureBox = Nothing
        Me.PicList.Size = New System.Drawing.Size(388, 279)
        Me.PicList.TabIndex = 454
        '
        'lblPrev
        '
        Me.lblPrev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrev.BackColor = System.Drawing.Color.Transparent
        Me.lblPrev.Font = New System.Drawing.Font("돋움", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPrev.Location = New System.Drawing.Point(0, 0)
        Me.lblPrev.Name = "lblPrev"
        Me.lblPrev.Size = New System.Drawing.Size(60, 742)
        Me.lblPrev.TabIndex = 461
        Me.lblPrev.Text = "<"
        Me.lblPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPrev.Visible = False
        '
        'lblNext
        '
        Me.lblNext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNext.BackColor = System.Drawing.Color.Transparent
        Me.lblNext.Font = New System.Drawing.Font("돋움", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNext.Location = New System.Drawing.Point(787, 0)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(60, 742)
        Me.lblNext.TabIndex = 462
        Me.lblNext.Text = ">"
        Me.lblNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNext.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblNext)
        Me.Panel3.Controls.Add(Me.lblPrev)
        Me.Panel3.Controls.Add(Me.PicList)
        Me.Panel3.Controls.Add(Me.sprForm)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(394, 97)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(870, 764)
        Me.Panel3.TabIndex = 469
        '
        'cmsLog
        '
        Me.cmsLog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmLogView})
        Me.cmsLog.Name = "cmsLog"
        Me.cmsLog.Size = New System.Drawing.Size(123, 26)
        '
        'tsmLogView
        '
        Me.tsmLogView.Name = "tsmLogView"
        Me.tsmLogView.Size = New System.Drawing.Size(122, 22)
        Me.tsmLogView.Text = "로그보기"
        '
        'FrmEMRHtmlViewer
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.tabForms)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRHtmlViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "서식리스트"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tabViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabViewer.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        CType(Me.sprLogList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLogList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.dtpLogEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLogSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList1_일자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList1_서식별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.tabForms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.cmsLog.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
