<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmServerEMRForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServerEMRForm))
        Dim FpSpread1_Sheet1_NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdEtc = New DevComponents.DotNetBar.ButtonX()
        Me.Attribute등록 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdServerSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdServerBunryu = New DevComponents.DotNetBar.ButtonX()
        Me.cmdServerLoad = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPreview = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.rtxtXml = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.ChkNodeState = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtMRFName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbMClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbLClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlMove = New DevComponents.DotNetBar.PanelEx()
        Me.cmdClose = New DevComponents.DotNetBar.ButtonX()
        Me.cmdMove = New DevComponents.DotNetBar.ButtonX()
        Me.txtMRFName2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSClass2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbMClass2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbLClass2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.sprServerlist = New FarPoint.Win.Spread.FpSpread()
        Me.sprServerlist_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.UserFormMake = New pelnodexControls.UserFormMake()
        Me.cmsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmListMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlMove.SuspendLayout()
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.cmdEtc)
        Me.PanelEx2.Controls.Add(Me.cmdServerSave)
        Me.PanelEx2.Controls.Add(Me.cmdServerBunryu)
        Me.PanelEx2.Controls.Add(Me.cmdServerLoad)
        Me.PanelEx2.Controls.Add(Me.btnExcel)
        Me.PanelEx2.Controls.Add(Me.cmdExit)
        Me.PanelEx2.Controls.Add(Me.cmdSave)
        Me.PanelEx2.Controls.Add(Me.cmdDelete)
        Me.PanelEx2.Controls.Add(Me.cmdCancel)
        Me.PanelEx2.Controls.Add(Me.cmdPreview)
        Me.PanelEx2.Controls.Add(Me.cmdPrint)
        Me.PanelEx2.Controls.Add(Me.rtxtXml)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1304, 37)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 455
        '
        'cmdEtc
        '
        Me.cmdEtc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEtc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEtc.AutoExpandOnClick = True
        Me.cmdEtc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdEtc.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdEtc.Location = New System.Drawing.Point(709, 4)
        Me.cmdEtc.Name = "cmdEtc"
        Me.cmdEtc.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdEtc.Size = New System.Drawing.Size(92, 30)
        Me.cmdEtc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdEtc.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Attribute등록})
        Me.cmdEtc.SubItemsExpandWidth = 15
        Me.cmdEtc.Symbol = "57345"
        Me.cmdEtc.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdEtc.SymbolSize = 12.0!
        Me.cmdEtc.TabIndex = 432
        Me.cmdEtc.Text = "기초"
        '
        'Attribute등록
        '
        Me.Attribute등록.GlobalItem = False
        Me.Attribute등록.Name = "Attribute등록"
        Me.Attribute등록.Text = "Attribute등록"
        '
        'cmdServerSave
        '
        Me.cmdServerSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdServerSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdServerSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdServerSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdServerSave.Location = New System.Drawing.Point(502, 4)
        Me.cmdServerSave.Name = "cmdServerSave"
        Me.cmdServerSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdServerSave.Size = New System.Drawing.Size(86, 30)
        Me.cmdServerSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdServerSave.Symbol = ChrW(&HF019)
        Me.cmdServerSave.SymbolSize = 12.0!
        Me.cmdServerSave.TabIndex = 431
        Me.cmdServerSave.Text = "병원에 서식저장"
        '
        'cmdServerBunryu
        '
        Me.cmdServerBunryu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdServerBunryu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdServerBunryu.AutoExpandOnClick = True
        Me.cmdServerBunryu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdServerBunryu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdServerBunryu.Location = New System.Drawing.Point(405, 4)
        Me.cmdServerBunryu.Name = "cmdServerBunryu"
        Me.cmdServerBunryu.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdServerBunryu.Size = New System.Drawing.Size(90, 30)
        Me.cmdServerBunryu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdServerBunryu.SubItemsExpandWidth = 15
        Me.cmdServerBunryu.Symbol = "59631"
        Me.cmdServerBunryu.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdServerBunryu.SymbolSize = 12.0!
        Me.cmdServerBunryu.TabIndex = 429
        Me.cmdServerBunryu.Text = "서버서식 분류등록"
        '
        'cmdServerLoad
        '
        Me.cmdServerLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdServerLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdServerLoad.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdServerLoad.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdServerLoad.Location = New System.Drawing.Point(590, 4)
        Me.cmdServerLoad.Name = "cmdServerLoad"
        Me.cmdServerLoad.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdServerLoad.Size = New System.Drawing.Size(86, 30)
        Me.cmdServerLoad.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdServerLoad.Symbol = ChrW(&HF07C)
        Me.cmdServerLoad.SymbolSize = 12.0!
        Me.cmdServerLoad.TabIndex = 430
        Me.cmdServerLoad.Text = "병원서식 불러오기"
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(1169, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExcel.Size = New System.Drawing.Size(65, 30)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnExcel.Symbol = ChrW(&HF1C3)
        Me.btnExcel.SymbolSize = 12.0!
        Me.btnExcel.TabIndex = 427
        Me.btnExcel.Text = "엑셀"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1236, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(65, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 12.0!
        Me.cmdExit.TabIndex = 404
        Me.cmdExit.Text = "종료"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(807, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(65, 30)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 12.0!
        Me.cmdSave.TabIndex = 399
        Me.cmdSave.Text = "저장"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(874, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(65, 30)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 12.0!
        Me.cmdDelete.TabIndex = 400
        Me.cmdDelete.Text = "삭제"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(941, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(65, 30)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 12.0!
        Me.cmdCancel.TabIndex = 401
        Me.cmdCancel.Text = "취소"
        '
        'cmdPreview
        '
        Me.cmdPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPreview.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(1008, 4)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPreview.Size = New System.Drawing.Size(92, 30)
        Me.cmdPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdPreview.Symbol = ChrW(&HF108)
        Me.cmdPreview.SymbolSize = 12.0!
        Me.cmdPreview.TabIndex = 402
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1102, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPrint.Size = New System.Drawing.Size(65, 30)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 12.0!
        Me.cmdPrint.TabIndex = 403
        Me.cmdPrint.Text = "출력"
        '
        'rtxtXml
        '
        '
        '
        '
        Me.rtxtXml.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtXml.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtXml.Location = New System.Drawing.Point(4, 2)
        Me.rtxtXml.Name = "rtxtXml"
        Me.rtxtXml.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\f" &
    "nil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18" &
    "\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtXml.Size = New System.Drawing.Size(38, 29)
        Me.rtxtXml.TabIndex = 426
        Me.rtxtXml.Visible = False
        '
        'ChkNodeState
        '
        '
        '
        '
        Me.ChkNodeState.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkNodeState.Location = New System.Drawing.Point(58, 120)
        Me.ChkNodeState.Name = "ChkNodeState"
        Me.ChkNodeState.Size = New System.Drawing.Size(118, 23)
        Me.ChkNodeState.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ChkNodeState.TabIndex = 433
        Me.ChkNodeState.Text = "분류 펼치기/접기"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ChkNodeState)
        Me.PanelEx1.Controls.Add(Me.txtMRFName)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.cmbSClass)
        Me.PanelEx1.Controls.Add(Me.cmbMClass)
        Me.PanelEx1.Controls.Add(Me.cmbLClass)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(304, 147)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 435
        '
        'txtMRFName
        '
        '
        '
        '
        Me.txtMRFName.Border.Class = "TextBoxBorder"
        Me.txtMRFName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMRFName.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMRFName.Location = New System.Drawing.Point(58, 8)
        Me.txtMRFName.Name = "txtMRFName"
        Me.txtMRFName.PreventEnterBeep = True
        Me.txtMRFName.Size = New System.Drawing.Size(197, 22)
        Me.txtMRFName.TabIndex = 417
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(4, 10)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(48, 22)
        Me.LabelX3.TabIndex = 418
        Me.LabelX3.Text = "명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(4, 94)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(48, 22)
        Me.LabelX5.TabIndex = 416
        Me.LabelX5.Text = "소분류"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(4, 66)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(48, 22)
        Me.LabelX4.TabIndex = 415
        Me.LabelX4.Text = "중분류"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSClass
        '
        Me.cmbSClass.DisplayMember = "Text"
        Me.cmbSClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSClass.ForeColor = System.Drawing.Color.Black
        Me.cmbSClass.FormattingEnabled = True
        Me.cmbSClass.ItemHeight = 17
        Me.cmbSClass.Location = New System.Drawing.Point(58, 94)
        Me.cmbSClass.Name = "cmbSClass"
        Me.cmbSClass.Size = New System.Drawing.Size(197, 23)
        Me.cmbSClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbSClass.TabIndex = 414
        '
        'cmbMClass
        '
        Me.cmbMClass.DisplayMember = "Text"
        Me.cmbMClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbMClass.ForeColor = System.Drawing.Color.Black
        Me.cmbMClass.FormattingEnabled = True
        Me.cmbMClass.ItemHeight = 17
        Me.cmbMClass.Location = New System.Drawing.Point(58, 65)
        Me.cmbMClass.Name = "cmbMClass"
        Me.cmbMClass.Size = New System.Drawing.Size(197, 23)
        Me.cmbMClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbMClass.TabIndex = 413
        '
        'cmbLClass
        '
        Me.cmbLClass.DisplayMember = "Text"
        Me.cmbLClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbLClass.ForeColor = System.Drawing.Color.Black
        Me.cmbLClass.FormattingEnabled = True
        Me.cmbLClass.ItemHeight = 17
        Me.cmbLClass.Location = New System.Drawing.Point(58, 36)
        Me.cmbLClass.Name = "cmbLClass"
        Me.cmbLClass.Size = New System.Drawing.Size(197, 23)
        Me.cmbLClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbLClass.TabIndex = 412
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(4, 38)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(48, 22)
        Me.LabelX2.TabIndex = 409
        Me.LabelX2.Text = "대분류"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtSearch)
        Me.Panel5.Controls.Add(Me.pnlMove)
        Me.Panel5.Controls.Add(Me.sprServerlist)
        Me.Panel5.Controls.Add(Me.PanelEx1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 37)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(304, 824)
        Me.Panel5.TabIndex = 476
        '
        'txtSearch
        '
        '
        '
        '
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearch.Location = New System.Drawing.Point(91, 148)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.PreventEnterBeep = True
        Me.txtSearch.Size = New System.Drawing.Size(182, 21)
        Me.txtSearch.TabIndex = 443
        Me.txtSearch.Visible = False
        '
        'pnlMove
        '
        Me.pnlMove.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMove.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlMove.Controls.Add(Me.cmdClose)
        Me.pnlMove.Controls.Add(Me.cmdMove)
        Me.pnlMove.Controls.Add(Me.txtMRFName2)
        Me.pnlMove.Controls.Add(Me.LabelX1)
        Me.pnlMove.Controls.Add(Me.LabelX6)
        Me.pnlMove.Controls.Add(Me.LabelX7)
        Me.pnlMove.Controls.Add(Me.cmbSClass2)
        Me.pnlMove.Controls.Add(Me.cmbMClass2)
        Me.pnlMove.Controls.Add(Me.cmbLClass2)
        Me.pnlMove.Controls.Add(Me.LabelX8)
        Me.pnlMove.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMove.Location = New System.Drawing.Point(12, 312)
        Me.pnlMove.Name = "pnlMove"
        Me.pnlMove.Size = New System.Drawing.Size(269, 155)
        Me.pnlMove.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlMove.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlMove.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlMove.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMove.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlMove.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMove.Style.GradientAngle = 90
        Me.pnlMove.TabIndex = 506
        Me.pnlMove.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdClose.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(139, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdClose.Size = New System.Drawing.Size(65, 30)
        Me.cmdClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdClose.Symbol = ChrW(&HF011)
        Me.cmdClose.SymbolColor = System.Drawing.Color.Red
        Me.cmdClose.SymbolSize = 12.0!
        Me.cmdClose.TabIndex = 428
        Me.cmdClose.Text = "닫기"
        '
        'cmdMove
        '
        Me.cmdMove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMove.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdMove.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMove.Location = New System.Drawing.Point(68, 3)
        Me.cmdMove.Name = "cmdMove"
        Me.cmdMove.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdMove.Size = New System.Drawing.Size(65, 30)
        Me.cmdMove.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdMove.Symbol = ChrW(&HF019)
        Me.cmdMove.SymbolSize = 12.0!
        Me.cmdMove.TabIndex = 427
        Me.cmdMove.Text = "이동"
        '
        'txtMRFName2
        '
        '
        '
        '
        Me.txtMRFName2.Border.Class = "TextBoxBorder"
        Me.txtMRFName2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMRFName2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMRFName2.Location = New System.Drawing.Point(61, 39)
        Me.txtMRFName2.Name = "txtMRFName2"
        Me.txtMRFName2.PreventEnterBeep = True
        Me.txtMRFName2.Size = New System.Drawing.Size(197, 22)
        Me.txtMRFName2.TabIndex = 425
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 41)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(48, 22)
        Me.LabelX1.TabIndex = 426
        Me.LabelX1.Text = "명칭"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(7, 125)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(48, 22)
        Me.LabelX6.TabIndex = 424
        Me.LabelX6.Text = "소분류"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(7, 97)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(48, 22)
        Me.LabelX7.TabIndex = 423
        Me.LabelX7.Text = "중분류"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSClass2
        '
        Me.cmbSClass2.DisplayMember = "Text"
        Me.cmbSClass2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSClass2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSClass2.ForeColor = System.Drawing.Color.Black
        Me.cmbSClass2.FormattingEnabled = True
        Me.cmbSClass2.ItemHeight = 17
        Me.cmbSClass2.Location = New System.Drawing.Point(61, 125)
        Me.cmbSClass2.Name = "cmbSClass2"
        Me.cmbSClass2.Size = New System.Drawing.Size(197, 23)
        Me.cmbSClass2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbSClass2.TabIndex = 422
        '
        'cmbMClass2
        '
        Me.cmbMClass2.DisplayMember = "Text"
        Me.cmbMClass2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMClass2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbMClass2.ForeColor = System.Drawing.Color.Black
        Me.cmbMClass2.FormattingEnabled = True
        Me.cmbMClass2.ItemHeight = 17
        Me.cmbMClass2.Location = New System.Drawing.Point(61, 96)
        Me.cmbMClass2.Name = "cmbMClass2"
        Me.cmbMClass2.Size = New System.Drawing.Size(197, 23)
        Me.cmbMClass2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbMClass2.TabIndex = 421
        '
        'cmbLClass2
        '
        Me.cmbLClass2.DisplayMember = "Text"
        Me.cmbLClass2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLClass2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbLClass2.ForeColor = System.Drawing.Color.Black
        Me.cmbLClass2.FormattingEnabled = True
        Me.cmbLClass2.ItemHeight = 17
        Me.cmbLClass2.Location = New System.Drawing.Point(61, 67)
        Me.cmbLClass2.Name = "cmbLClass2"
        Me.cmbLClass2.Size = New System.Drawing.Size(197, 23)
        Me.cmbLClass2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbLClass2.TabIndex = 420
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(7, 69)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(48, 22)
        Me.LabelX8.TabIndex = 419
        Me.LabelX8.Text = "대분류"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprServerlist
        '
        Me.sprServerlist.AccessibleDescription = "sprServerlist, Sheet1, Row 0, Column 0, "
        Me.sprServerlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprServerlist.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprServerlist.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprServerlist.Location = New System.Drawing.Point(0, 147)
        Me.sprServerlist.Name = "sprServerlist"
        FpSpread1_Sheet1_NamedStyle1.BackColor = System.Drawing.SystemColors.Window
        FpSpread1_Sheet1_NamedStyle1.CellType = GeneralCellType2
        FpSpread1_Sheet1_NamedStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        FpSpread1_Sheet1_NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        FpSpread1_Sheet1_NamedStyle1.LockBackColor = System.Drawing.Color.White
        FpSpread1_Sheet1_NamedStyle1.Locked = False
        FpSpread1_Sheet1_NamedStyle1.NoteStyle = FarPoint.Win.Spread.NoteStyle.NotAllowed
        FpSpread1_Sheet1_NamedStyle1.Renderer = GeneralCellType2
        FpSpread1_Sheet1_NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {FpSpread1_Sheet1_NamedStyle1})
        Me.sprServerlist.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprServerlist_Sheet1})
        Me.sprServerlist.Size = New System.Drawing.Size(304, 677)
        Me.sprServerlist.TabIndex = 439
        Me.sprServerlist.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprServerlist.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprServerlist_Sheet1
        '
        Me.sprServerlist_Sheet1.Reset()
        Me.sprServerlist_Sheet1.SheetName = "Sheet1"
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprServerlist_Sheet1.ColumnCount = 7
        Me.sprServerlist_Sheet1.RowCount = 0
        Me.sprServerlist_Sheet1.ActiveColumnIndex = -1
        Me.sprServerlist_Sheet1.ActiveRowIndex = -1
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "대"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "중"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "소"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "서식명칭"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "LClass"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "MClass"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "SClass"
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(0).Label = "대"
        Me.sprServerlist_Sheet1.Columns.Get(0).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(0).Tag = "대분류"
        Me.sprServerlist_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprServerlist_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprServerlist_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(1).Label = "중"
        Me.sprServerlist_Sheet1.Columns.Get(1).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(1).Tag = "중분류"
        Me.sprServerlist_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprServerlist_Sheet1.Columns.Get(1).Width = 30.0!
        Me.sprServerlist_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(2).Label = "소"
        Me.sprServerlist_Sheet1.Columns.Get(2).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(2).Tag = "소분류"
        Me.sprServerlist_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprServerlist_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprServerlist_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(3).Label = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(3).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(3).Tag = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprServerlist_Sheet1.Columns.Get(3).Width = 180.0!
        Me.sprServerlist_Sheet1.Columns.Get(4).Label = "LClass"
        Me.sprServerlist_Sheet1.Columns.Get(4).Tag = "LClass"
        Me.sprServerlist_Sheet1.Columns.Get(4).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprServerlist_Sheet1.Columns.Get(5).Label = "MClass"
        Me.sprServerlist_Sheet1.Columns.Get(5).Tag = "MClass"
        Me.sprServerlist_Sheet1.Columns.Get(5).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprServerlist_Sheet1.Columns.Get(6).Label = "SClass"
        Me.sprServerlist_Sheet1.Columns.Get(6).Tag = "SClass"
        Me.sprServerlist_Sheet1.Columns.Get(6).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprServerlist_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprServerlist_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.RowHeader.Visible = False
        Me.sprServerlist_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprServerlist_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprServerlist_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.SheetCornerStyle.Locked = False
        Me.sprServerlist_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(304, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 824)
        Me.Splitter1.TabIndex = 498
        Me.Splitter1.TabStop = False
        '
        'UserFormMake
        '
        Me.UserFormMake.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserFormMake.Location = New System.Drawing.Point(307, 37)
        Me.UserFormMake.Name = "UserFormMake"
        Me.UserFormMake.Size = New System.Drawing.Size(997, 824)
        Me.UserFormMake.TabIndex = 502
        '
        'cmsList
        '
        Me.cmsList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmListMove})
        Me.cmsList.Name = "ContextMenuStrip1"
        Me.cmsList.Size = New System.Drawing.Size(155, 26)
        '
        'tsmListMove
        '
        Me.tsmListMove.Name = "tsmListMove"
        Me.tsmListMove.Size = New System.Drawing.Size(154, 22)
        Me.tsmListMove.Text = "서식 분류 이동"
        '
        'FrmServerEMRForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1304, 861)
        Me.Controls.Add(Me.UserFormMake)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmServerEMRForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "서버 서식관리"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.pnlMove.ResumeLayout(False)
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rtxtXml As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel5 As Panel
    Friend WithEvents cmdServerSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdServerBunryu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdServerLoad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbMClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbLClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtMRFName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprServerlist As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprServerlist_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents cmdEtc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Attribute등록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents UserFormMake As pelnodexControls.UserFormMake
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ChkNodeState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmsList As ContextMenuStrip
    Friend WithEvents tsmListMove As ToolStripMenuItem
    Friend WithEvents pnlMove As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdMove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtMRFName2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSClass2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbMClass2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbLClass2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
End Class
