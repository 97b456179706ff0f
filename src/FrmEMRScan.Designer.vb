Partial Class FrmEMRScan
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRScan))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuPopup = New DevComponents.DotNetBar.ButtonItem()
        Me.전체이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.선택이동 = New DevComponents.DotNetBar.ButtonItem()
        Me.이미지삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.RotateLeft = New DevComponents.DotNetBar.ButtonItem()
        Me.RotateRight = New DevComponents.DotNetBar.ButtonItem()
        Me.bntViewer = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuScan = New DevComponents.DotNetBar.ButtonItem()
        Me.스캔삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.RotateLeft2 = New DevComponents.DotNetBar.ButtonItem()
        Me.RotateRight2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnImgToList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnViewer2 = New DevComponents.DotNetBar.ButtonItem()
        Me.순서변경_좌 = New DevComponents.DotNetBar.ButtonItem()
        Me.순서변경_우 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdEquipMent = New DevComponents.DotNetBar.ButtonX()
        Me.장치선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.스캔시장치선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.스캔시장치선택안함 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdImport = New DevComponents.DotNetBar.ButtonX()
        Me.cmdScan = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New pelnodexControls.txtChartH()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lblBsCode = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbForms = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblChild = New DevComponents.DotNetBar.LabelX()
        Me.lblNai = New DevComponents.DotNetBar.LabelX()
        Me.lblSex = New DevComponents.DotNetBar.LabelX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.flypnlSettings = New DevExpress.Utils.FlyoutPanel()
        Me.flypnl = New DevExpress.Utils.FlyoutPanelControl()
        Me.btnSettingSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpScanMethod = New System.Windows.Forms.GroupBox()
        Me.btnScanFolder = New DevExpress.XtraEditors.SimpleButton()
        Me.txtScanFolder = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnScanProgram = New DevExpress.XtraEditors.SimpleButton()
        Me.txtScanProgram = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkScanMethod = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.rgListSort = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.pnlScans = New System.Windows.Forms.FlowLayoutPanel()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.pnlForms = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelEx1.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.flypnlSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flypnlSettings.SuspendLayout()
        CType(Me.flypnl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flypnl.SuspendLayout()
        Me.grpScanMethod.SuspendLayout()
        CType(Me.txtScanFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScanProgram.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkScanMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgListSort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.btnSetting)
        Me.PanelEx1.Controls.Add(Me.MenuBar)
        Me.PanelEx1.Controls.Add(Me.cmdEquipMent)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdImport)
        Me.PanelEx1.Controls.Add(Me.cmdScan)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1274, 41)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 414
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(579, 4)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(69, 32)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 414
        Me.btnSetting.Text = "설정"
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuPopup, Me.mnuScan})
        Me.MenuBar.Location = New System.Drawing.Point(1012, 8)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(159, 27)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MenuBar.TabIndex = 0
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuPopup
        '
        Me.mnuPopup.AutoExpandOnClick = True
        Me.mnuPopup.Name = "mnuPopup"
        Me.mnuPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.전체이동, Me.선택이동, Me.이미지삭제, Me.RotateLeft, Me.RotateRight, Me.bntViewer})
        Me.mnuPopup.Text = "팝업메뉴"
        '
        '전체이동
        '
        Me.전체이동.Name = "전체이동"
        Me.전체이동.Text = "전체이동"
        '
        '선택이동
        '
        Me.선택이동.Name = "선택이동"
        Me.선택이동.Text = "선택이동"
        '
        '이미지삭제
        '
        Me.이미지삭제.BeginGroup = True
        Me.이미지삭제.Name = "이미지삭제"
        Me.이미지삭제.Text = "이미지삭제"
        '
        'RotateLeft
        '
        Me.RotateLeft.BeginGroup = True
        Me.RotateLeft.Name = "RotateLeft"
        Me.RotateLeft.Text = "Rotate(-)"
        '
        'RotateRight
        '
        Me.RotateRight.Name = "RotateRight"
        Me.RotateRight.Text = "Rotate(+)"
        '
        'bntViewer
        '
        Me.bntViewer.BeginGroup = True
        Me.bntViewer.Name = "bntViewer"
        Me.bntViewer.Text = "자세히보기"
        '
        'mnuScan
        '
        Me.mnuScan.AutoExpandOnClick = True
        Me.mnuScan.Name = "mnuScan"
        Me.mnuScan.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.스캔삭제, Me.RotateLeft2, Me.RotateRight2, Me.btnImgToList, Me.btnViewer2, Me.순서변경_좌, Me.순서변경_우})
        Me.mnuScan.Text = "스캔메뉴"
        '
        '스캔삭제
        '
        Me.스캔삭제.Name = "스캔삭제"
        Me.스캔삭제.Text = "스캔삭제"
        '
        'RotateLeft2
        '
        Me.RotateLeft2.BeginGroup = True
        Me.RotateLeft2.Name = "RotateLeft2"
        Me.RotateLeft2.Text = "Rotate(-)"
        '
        'RotateRight2
        '
        Me.RotateRight2.Name = "RotateRight2"
        Me.RotateRight2.Text = "Rotate(+)"
        '
        'btnImgToList
        '
        Me.btnImgToList.Name = "btnImgToList"
        Me.btnImgToList.Text = "파일로 저장"
        '
        'btnViewer2
        '
        Me.btnViewer2.BeginGroup = True
        Me.btnViewer2.Name = "btnViewer2"
        Me.btnViewer2.Text = "자세히보기"
        '
        '순서변경_좌
        '
        Me.순서변경_좌.BeginGroup = True
        Me.순서변경_좌.Name = "순서변경_좌"
        Me.순서변경_좌.Text = "순서변경(←)"
        '
        '순서변경_우
        '
        Me.순서변경_우.Name = "순서변경_우"
        Me.순서변경_우.Text = "순서변경(→)"
        '
        'cmdEquipMent
        '
        Me.cmdEquipMent.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEquipMent.AutoExpandOnClick = True
        Me.cmdEquipMent.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdEquipMent.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdEquipMent.Location = New System.Drawing.Point(474, 4)
        Me.cmdEquipMent.Name = "cmdEquipMent"
        Me.cmdEquipMent.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdEquipMent.Size = New System.Drawing.Size(102, 32)
        Me.cmdEquipMent.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdEquipMent.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.장치선택, Me.스캔시장치선택, Me.스캔시장치선택안함})
        Me.cmdEquipMent.SubItemsExpandWidth = 15
        Me.cmdEquipMent.Symbol = ChrW(&HF013)
        Me.cmdEquipMent.SymbolSize = 15.0!
        Me.cmdEquipMent.TabIndex = 413
        Me.cmdEquipMent.Text = "장치설정"
        '
        '장치선택
        '
        Me.장치선택.GlobalItem = False
        Me.장치선택.Name = "장치선택"
        Me.장치선택.Text = "장치선택"
        '
        '스캔시장치선택
        '
        Me.스캔시장치선택.GlobalItem = False
        Me.스캔시장치선택.Name = "스캔시장치선택"
        Me.스캔시장치선택.Text = "스캔시장치선택"
        '
        '스캔시장치선택안함
        '
        Me.스캔시장치선택안함.GlobalItem = False
        Me.스캔시장치선택안함.Name = "스캔시장치선택안함"
        Me.스캔시장치선택안함.Text = "스캔시장치선택안함"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(258, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(69, 32)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 412
        Me.cmdDelete.Text = "삭제"
        '
        'cmdImport
        '
        Me.cmdImport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdImport.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdImport.Location = New System.Drawing.Point(77, 4)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdImport.Size = New System.Drawing.Size(106, 32)
        Me.cmdImport.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdImport.SubItemsExpandWidth = 15
        Me.cmdImport.Symbol = ChrW(&HF07C)
        Me.cmdImport.SymbolSize = 15.0!
        Me.cmdImport.TabIndex = 411
        Me.cmdImport.Text = "불러오기"
        '
        'cmdScan
        '
        Me.cmdScan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdScan.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdScan.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdScan.Location = New System.Drawing.Point(6, 4)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdScan.Size = New System.Drawing.Size(69, 32)
        Me.cmdScan.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdScan.Symbol = ChrW(&HF0F6)
        Me.cmdScan.SymbolSize = 15.0!
        Me.cmdScan.TabIndex = 410
        Me.cmdScan.Text = "스캔"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(186, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(69, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 409
        Me.cmdSave.Text = "저장"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(330, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(69, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 405
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(651, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(69, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 408
        Me.cmdExit.Text = "종료"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.MagnifierBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(402, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPrint.Size = New System.Drawing.Size(69, 32)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 407
        Me.cmdPrint.Text = "출력"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.StackPanel1)
        Me.PanelEx2.Controls.Add(Me.lblChild)
        Me.PanelEx2.Controls.Add(Me.lblNai)
        Me.PanelEx2.Controls.Add(Me.lblSex)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 41)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1274, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 421
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.LabelX1)
        Me.StackPanel1.Controls.Add(Me.dtpYmd)
        Me.StackPanel1.Controls.Add(Me.LabelX3)
        Me.StackPanel1.Controls.Add(Me.txtChart)
        Me.StackPanel1.Controls.Add(Me.LabelX4)
        Me.StackPanel1.Controls.Add(Me.lblSuname)
        Me.StackPanel1.Controls.Add(Me.LabelX7)
        Me.StackPanel1.Controls.Add(Me.lblBsCode)
        Me.StackPanel1.Controls.Add(Me.LabelX2)
        Me.StackPanel1.Controls.Add(Me.cmbForms)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(1274, 35)
        Me.StackPanel1.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(80, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "기준일자 :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpYmd
        '
        Me.dtpYmd.EditValue = Nothing
        Me.dtpYmd.Location = New System.Drawing.Point(89, 6)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Properties.ActionButtonIndex = 1
        Me.dtpYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtpYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYmd.Size = New System.Drawing.Size(144, 22)
        Me.dtpYmd.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(239, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(80, 22)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "차트번호 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(325, 7)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(131, 21)
        Me.txtChart.TabIndex = 0
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(462, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(80, 22)
        Me.LabelX4.TabIndex = 423
        Me.LabelX4.Text = "수진자명 :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSuname
        '
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSuname.Location = New System.Drawing.Point(548, 6)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(75, 23)
        Me.lblSuname.TabIndex = 424
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(629, 6)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(55, 23)
        Me.LabelX7.TabIndex = 425
        Me.LabelX7.Text = "병실 :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBsCode
        '
        Me.lblBsCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBsCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBsCode.Location = New System.Drawing.Point(690, 6)
        Me.lblBsCode.Name = "lblBsCode"
        Me.lblBsCode.Size = New System.Drawing.Size(114, 23)
        Me.lblBsCode.TabIndex = 426
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(810, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 23)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "서식 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbForms
        '
        Me.cmbForms.DisplayMember = "Text"
        Me.cmbForms.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbForms.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbForms.FormattingEnabled = True
        Me.cmbForms.ItemHeight = 17
        Me.cmbForms.Location = New System.Drawing.Point(871, 6)
        Me.cmbForms.Name = "cmbForms"
        Me.cmbForms.Size = New System.Drawing.Size(206, 23)
        Me.cmbForms.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbForms.TabIndex = 4
        '
        'lblChild
        '
        Me.lblChild.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChild.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChild.Location = New System.Drawing.Point(720, 6)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(30, 23)
        Me.lblChild.TabIndex = 429
        '
        'lblNai
        '
        Me.lblNai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNai.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNai.Location = New System.Drawing.Point(684, 6)
        Me.lblNai.Name = "lblNai"
        Me.lblNai.Size = New System.Drawing.Size(30, 23)
        Me.lblNai.TabIndex = 428
        '
        'lblSex
        '
        Me.lblSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSex.Location = New System.Drawing.Point(648, 6)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(30, 23)
        Me.lblSex.TabIndex = 427
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.SkyBlue
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Enabled = False
        Me.Splitter1.Location = New System.Drawing.Point(0, 76)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1274, 1)
        Me.Splitter1.TabIndex = 455
        Me.Splitter1.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.flypnlSettings)
        Me.PanelEx3.Controls.Add(Me.sprHistory)
        Me.PanelEx3.Controls.Add(Me.LabelX9)
        Me.PanelEx3.Controls.Add(Me.sprFormList)
        Me.PanelEx3.Controls.Add(Me.GroupBox1)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx3.Location = New System.Drawing.Point(0, 77)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(275, 847)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 465
        '
        'flypnlSettings
        '
        Me.flypnlSettings.Controls.Add(Me.flypnl)
        Me.flypnlSettings.Location = New System.Drawing.Point(6, 319)
        Me.flypnlSettings.Name = "flypnlSettings"
        Me.flypnlSettings.OwnerControl = Me.btnSetting
        Me.flypnlSettings.Size = New System.Drawing.Size(249, 132)
        Me.flypnlSettings.TabIndex = 0
        '
        'flypnl
        '
        Me.flypnl.Controls.Add(Me.btnSettingSave)
        Me.flypnl.Controls.Add(Me.grpScanMethod)
        Me.flypnl.Controls.Add(Me.chkScanMethod)
        Me.flypnl.Controls.Add(Me.LabelControl2)
        Me.flypnl.Controls.Add(Me.rgListSort)
        Me.flypnl.Controls.Add(Me.LabelControl1)
        Me.flypnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flypnl.FlyoutPanel = Me.flypnlSettings
        Me.flypnl.Location = New System.Drawing.Point(0, 0)
        Me.flypnl.Name = "flypnl"
        Me.flypnl.Size = New System.Drawing.Size(249, 132)
        Me.flypnl.TabIndex = 0
        '
        'btnSettingSave
        '
        Me.btnSettingSave.ImageOptions.Image = CType(resources.GetObject("btnSettingSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettingSave.Location = New System.Drawing.Point(121, 30)
        Me.btnSettingSave.Name = "btnSettingSave"
        Me.btnSettingSave.Size = New System.Drawing.Size(50, 18)
        Me.btnSettingSave.TabIndex = 7
        Me.btnSettingSave.Text = "적용"
        '
        'grpScanMethod
        '
        Me.grpScanMethod.Controls.Add(Me.btnScanFolder)
        Me.grpScanMethod.Controls.Add(Me.txtScanFolder)
        Me.grpScanMethod.Controls.Add(Me.LabelControl4)
        Me.grpScanMethod.Controls.Add(Me.btnScanProgram)
        Me.grpScanMethod.Controls.Add(Me.txtScanProgram)
        Me.grpScanMethod.Controls.Add(Me.LabelControl3)
        Me.grpScanMethod.Enabled = False
        Me.grpScanMethod.Location = New System.Drawing.Point(12, 73)
        Me.grpScanMethod.Name = "grpScanMethod"
        Me.grpScanMethod.Size = New System.Drawing.Size(233, 56)
        Me.grpScanMethod.TabIndex = 5
        Me.grpScanMethod.TabStop = False
        '
        'btnScanFolder
        '
        Me.btnScanFolder.Location = New System.Drawing.Point(202, 31)
        Me.btnScanFolder.Name = "btnScanFolder"
        Me.btnScanFolder.Size = New System.Drawing.Size(30, 18)
        Me.btnScanFolder.TabIndex = 9
        Me.btnScanFolder.Tag = "FOLDER"
        Me.btnScanFolder.Text = "찾기"
        '
        'txtScanFolder
        '
        Me.txtScanFolder.Location = New System.Drawing.Point(55, 32)
        Me.txtScanFolder.Name = "txtScanFolder"
        Me.txtScanFolder.Size = New System.Drawing.Size(146, 18)
        Me.txtScanFolder.TabIndex = 8
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(1, 35)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 12)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "스캔폴더"
        '
        'btnScanProgram
        '
        Me.btnScanProgram.Location = New System.Drawing.Point(202, 9)
        Me.btnScanProgram.Name = "btnScanProgram"
        Me.btnScanProgram.Size = New System.Drawing.Size(30, 18)
        Me.btnScanProgram.TabIndex = 6
        Me.btnScanProgram.Tag = "FILE"
        Me.btnScanProgram.Text = "찾기"
        '
        'txtScanProgram
        '
        Me.txtScanProgram.Location = New System.Drawing.Point(55, 10)
        Me.txtScanProgram.Name = "txtScanProgram"
        Me.txtScanProgram.Size = New System.Drawing.Size(146, 18)
        Me.txtScanProgram.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(1, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 12)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "실행파일"
        '
        'chkScanMethod
        '
        Me.chkScanMethod.Location = New System.Drawing.Point(67, 51)
        Me.chkScanMethod.Name = "chkScanMethod"
        Me.chkScanMethod.Properties.Caption = "스캔폴더 사용"
        Me.chkScanMethod.Size = New System.Drawing.Size(99, 19)
        Me.chkScanMethod.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl2.Location = New System.Drawing.Point(6, 33)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(93, 12)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "스캔방법 설정"
        '
        'rgListSort
        '
        Me.rgListSort.EditValue = "코드"
        Me.rgListSort.Location = New System.Drawing.Point(121, 5)
        Me.rgListSort.Name = "rgListSort"
        Me.rgListSort.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("코드", "코드"), New DevExpress.XtraEditors.Controls.RadioGroupItem("명칭", "명칭")})
        Me.rgListSort.Size = New System.Drawing.Size(120, 22)
        Me.rgListSort.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl1.Location = New System.Drawing.Point(6, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(106, 12)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "서식리스트 정렬"
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = ""
        Me.sprHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHistory.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.HorizontalScrollBar.Name = ""
        Me.sprHistory.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprHistory.Location = New System.Drawing.Point(0, 264)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1})
        Me.sprHistory.Size = New System.Drawing.Size(275, 583)
        Me.sprHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprHistory.TabIndex = 6
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        '
        '
        '
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '
        '
        '
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Auto"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사업"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "외입"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "유형"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진찰"
        Me.sprHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(3).Label = "Auto"
        Me.sprHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Label = "사업"
        Me.sprHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Label = "외입"
        Me.sprHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Label = "유형"
        Me.sprHistory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Label = "진찰"
        Me.sprHistory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        '
        '
        '
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.RowHeader.Visible = False
        Me.sprHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(0, 234)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(275, 30)
        Me.LabelX9.TabIndex = 5
        Me.LabelX9.Text = "스캔리스트"
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = ""
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprFormList.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprFormList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprFormList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.HorizontalScrollBar.Name = ""
        Me.sprFormList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprFormList.Location = New System.Drawing.Point(0, 82)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(275, 152)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprFormList.TabIndex = 4
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 2
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        '
        '
        '
        Me.sprFormList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '
        '
        '
        Me.sprFormList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명"
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식코드"
        Me.sprFormList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "서식명"
        Me.sprFormList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 200.0!
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprFormList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.DefaultStyle.Locked = False
        Me.sprFormList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        '
        '
        '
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
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFormList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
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
        Me.sprFormList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprFormList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprFormList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFormList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFormList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFormList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFormList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.txtCode)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 52)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "조회"
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(95, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(174, 21)
        Me.txtName.TabIndex = 1
        Me.txtName.WatermarkText = "서식명칭"
        '
        'txtCode
        '
        '
        '
        '
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Location = New System.Drawing.Point(6, 20)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(83, 21)
        Me.txtCode.TabIndex = 0
        Me.txtCode.WatermarkText = "서식코드"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(0, 0)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(275, 30)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "서식리스트"
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.SkyBlue
        Me.Splitter2.Location = New System.Drawing.Point(275, 77)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1, 847)
        Me.Splitter2.TabIndex = 466
        Me.Splitter2.TabStop = False
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.SkyBlue
        Me.Splitter3.Location = New System.Drawing.Point(276, 77)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(1, 847)
        Me.Splitter3.TabIndex = 475
        Me.Splitter3.TabStop = False
        '
        'pnlScans
        '
        Me.pnlScans.AutoScroll = True
        Me.pnlScans.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlScans.Location = New System.Drawing.Point(277, 77)
        Me.pnlScans.Name = "pnlScans"
        Me.pnlScans.Size = New System.Drawing.Size(284, 847)
        Me.pnlScans.TabIndex = 495
        '
        'Splitter4
        '
        Me.Splitter4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter4.Location = New System.Drawing.Point(561, 77)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(1, 847)
        Me.Splitter4.TabIndex = 496
        Me.Splitter4.TabStop = False
        '
        'pnlForms
        '
        Me.pnlForms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlForms.Location = New System.Drawing.Point(562, 77)
        Me.pnlForms.Name = "pnlForms"
        Me.pnlForms.Size = New System.Drawing.Size(712, 847)
        Me.pnlForms.TabIndex = 497
        '
        'FrmEMRScan
        '
        Me.ClientSize = New System.Drawing.Size(1274, 924)
        Me.Controls.Add(Me.pnlForms)
        Me.Controls.Add(Me.Splitter4)
        Me.Controls.Add(Me.pnlScans)
        Me.Controls.Add(Me.Splitter3)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("FrmEMRScan.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2506, 1506)
        Me.Name = "FrmEMRScan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "서식스캔"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.flypnlSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flypnlSettings.ResumeLayout(False)
        CType(Me.flypnl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flypnl.ResumeLayout(False)
        Me.flypnl.PerformLayout()
        Me.grpScanMethod.ResumeLayout(False)
        Me.grpScanMethod.PerformLayout()
        CType(Me.txtScanFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScanProgram.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkScanMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgListSort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
