Partial Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRHtml))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SpreadSkin1_ScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim ColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim SpreadSkin1_CustomSkin_FilterBarDefaultStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim ColumnHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim RowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim SpreadSkin1_CustomSkin_SheetCornerStyle As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim Enhanced_Corner_Render222 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim SpreadSkin1_CustomSkin_DefaultStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType3 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1_CustomSkin As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim ColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim ColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim SpreadSkin1_CustomSkin_SheetCornerStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim Enhanced_Corner_Render221 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim SpreadSkin1_CustomSkin_DefaultStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1_CustomSkin_FilterBarDefaultStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim RowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim Enhanced_Interface_Renderer As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim RowHeaderRenderer2222 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim SpreadSkin1_ScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim RowHeaderRenderer2223 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim RowHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim FocusIndicator_Renderer222 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim ScrollBar_Renderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim RowHeaderRenderer2224 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim ScrollBar_Renderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim RowHeaderRenderer22234 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmdFormMake = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPreview = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.lblSex = New DevComponents.DotNetBar.LabelX()
        Me.lblNai = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.lblBsCode = New DevComponents.DotNetBar.LabelX()
        Me.lblYeonNO = New DevComponents.DotNetBar.LabelX()
        Me.pnlButton = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSetup = New DevComponents.DotNetBar.ButtonX()
        Me.btnBoho = New DevComponents.DotNetBar.ButtonX()
        Me.btnJinyo = New DevComponents.DotNetBar.ButtonX()
        Me.btnSK = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkRemoteSign = New DevExpress.XtraEditors.CheckButton()
        Me.dtpYmd = New DevExpress.XtraEditors.DateEdit()
        Me.chkComplete = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.stPnlJaewon = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.pnlGigan = New System.Windows.Forms.Panel()
        Me.btnWriterSearch = New DevComponents.DotNetBar.ButtonX()
        Me.dtiWriterEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiWriterSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.tabEMR = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabiIbwonList = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabiWriterList = New DevComponents.DotNetBar.SuperTabItem()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.sprFormList = New FarPoint.Win.Spread.FpSpread()
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbS = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbM = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbL = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtMrfCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMrfName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PicList = New cspControls.CsPictureBoxList()
        Me.ctmsForm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.이미지사이즈조정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지좌회전 = New System.Windows.Forms.ToolStripMenuItem()
        Me.이미지우회전 = New System.Windows.Forms.ToolStripMenuItem()
        Me.의사서명불러오기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.popFormList = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bChkShowAll = New DevExpress.XtraBars.BarCheckItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnlDoctorList = New System.Windows.Forms.Panel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDoctorList = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkEditMode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlSetting = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stPnlJaewon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stPnlJaewon.SuspendLayout()
        Me.pnlGigan.SuspendLayout()
        CType(Me.dtiWriterEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiWriterSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEMR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsForm.SuspendLayout()
        CType(Me.popFormList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDoctorList.SuspendLayout()
        Me.pnlSetting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(80, 22)
        Me.LabelX1.TabIndex = 3
        Me.LabelX1.Text = "기준일자 :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(235, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(80, 22)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "차트번호 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(402, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(80, 22)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "수진자명 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(633, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(25, 22)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "세"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(1023, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(60, 22)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "연번호 :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdFormMake
        '
        Me.cmdFormMake.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFormMake.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdFormMake.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdFormMake.Location = New System.Drawing.Point(7, 7)
        Me.cmdFormMake.Name = "cmdFormMake"
        Me.cmdFormMake.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdFormMake.Size = New System.Drawing.Size(88, 30)
        Me.cmdFormMake.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFormMake.Symbol = ChrW(&HF0F6)
        Me.cmdFormMake.SymbolSize = 15.0!
        Me.cmdFormMake.TabIndex = 400
        Me.cmdFormMake.Text = "서식편집"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(101, 7)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(88, 30)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 402
        Me.cmdSave.Text = "저장"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(289, 7)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(88, 30)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 403
        Me.cmdCancel.Text = "취소"
        '
        'cmdPreview
        '
        Me.cmdPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPreview.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(383, 7)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPreview.Size = New System.Drawing.Size(91, 30)
        Me.cmdPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPreview.Symbol = ChrW(&HF108)
        Me.cmdPreview.SymbolSize = 15.0!
        Me.cmdPreview.TabIndex = 404
        Me.cmdPreview.Text = "미리보기"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(195, 7)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(88, 30)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.Symbol = ChrW(&HF00D)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 405
        Me.cmdDelete.Text = "삭제"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(480, 7)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPrint.Size = New System.Drawing.Size(88, 30)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 406
        Me.cmdPrint.Text = "출력"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(574, 7)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(88, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 407
        Me.cmdExit.Text = "종료"
        '
        'lblChart
        '
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Location = New System.Drawing.Point(321, 4)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(75, 22)
        Me.lblChart.TabIndex = 408
        Me.lblChart.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSuname
        '
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSuname.Location = New System.Drawing.Point(480, 4)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(75, 22)
        Me.lblSuname.TabIndex = 409
        Me.lblSuname.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSex
        '
        Me.lblSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSex.Location = New System.Drawing.Point(561, 4)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(30, 22)
        Me.lblSex.TabIndex = 410
        Me.lblSex.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNai
        '
        Me.lblNai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNai.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNai.Location = New System.Drawing.Point(597, 4)
        Me.lblNai.Name = "lblNai"
        Me.lblNai.Size = New System.Drawing.Size(30, 22)
        Me.lblNai.TabIndex = 411
        Me.lblNai.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(664, 4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 22)
        Me.LabelX11.TabIndex = 412
        Me.LabelX11.Text = "병실 :"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBsCode
        '
        Me.lblBsCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBsCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBsCode.Location = New System.Drawing.Point(720, 4)
        Me.lblBsCode.Name = "lblBsCode"
        Me.lblBsCode.Size = New System.Drawing.Size(90, 22)
        Me.lblBsCode.TabIndex = 413
        Me.lblBsCode.Text = "101/0101/01"
        Me.lblBsCode.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblYeonNO
        '
        Me.lblYeonNO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYeonNO.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblYeonNO.Location = New System.Drawing.Point(1089, 3)
        Me.lblYeonNO.Name = "lblYeonNO"
        Me.lblYeonNO.Size = New System.Drawing.Size(85, 22)
        Me.lblYeonNO.TabIndex = 415
        '
        'pnlButton
        '
        Me.pnlButton.CanvasColor = System.Drawing.Color.Transparent
        Me.pnlButton.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlButton.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlButton.Location = New System.Drawing.Point(762, 7)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(276, 30)
        Me.pnlButton.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlButton.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.pnlButton.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.pnlButton.Style.Border = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.pnlButton.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlButton.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlButton.Style.GradientAngle = 90
        Me.pnlButton.TabIndex = 426
        Me.pnlButton.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdSetup)
        Me.PanelEx1.Controls.Add(Me.btnBoho)
        Me.PanelEx1.Controls.Add(Me.btnJinyo)
        Me.PanelEx1.Controls.Add(Me.cmdFormMake)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.btnSK)
        Me.PanelEx1.Controls.Add(Me.pnlButton)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdPreview)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1364, 44)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 434
        '
        'cmdSetup
        '
        Me.cmdSetup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSetup.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSetup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSetup.Location = New System.Drawing.Point(574, 7)
        Me.cmdSetup.Name = "cmdSetup"
        Me.cmdSetup.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSetup.Size = New System.Drawing.Size(88, 30)
        Me.cmdSetup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSetup.Symbol = ChrW(&HF013)
        Me.cmdSetup.SymbolSize = 15.0!
        Me.cmdSetup.TabIndex = 442
        Me.cmdSetup.Text = "설정"
        Me.cmdSetup.Visible = False
        '
        'btnBoho
        '
        Me.btnBoho.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBoho.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBoho.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnBoho.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010BlueWithBackground
        Me.btnBoho.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBoho.Location = New System.Drawing.Point(1120, 7)
        Me.btnBoho.Name = "btnBoho"
        Me.btnBoho.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnBoho.Size = New System.Drawing.Size(75, 30)
        Me.btnBoho.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBoho.Symbol = ChrW(&HF05D)
        Me.btnBoho.SymbolSize = 15.0!
        Me.btnBoho.TabIndex = 438
        Me.btnBoho.Text = "보호자"
        '
        'btnJinyo
        '
        Me.btnJinyo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnJinyo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJinyo.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnJinyo.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010BlueWithBackground
        Me.btnJinyo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnJinyo.Location = New System.Drawing.Point(1264, 7)
        Me.btnJinyo.Name = "btnJinyo"
        Me.btnJinyo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnJinyo.Size = New System.Drawing.Size(95, 30)
        Me.btnJinyo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnJinyo.Symbol = ChrW(&HF05D)
        Me.btnJinyo.SymbolSize = 15.0!
        Me.btnJinyo.TabIndex = 434
        Me.btnJinyo.Text = "진료내역"
        '
        'btnSK
        '
        Me.btnSK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSK.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnSK.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010BlueWithBackground
        Me.btnSK.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSK.Location = New System.Drawing.Point(1198, 7)
        Me.btnSK.Name = "btnSK"
        Me.btnSK.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSK.Size = New System.Drawing.Size(63, 30)
        Me.btnSK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSK.Symbol = ChrW(&HF05D)
        Me.btnSK.SymbolSize = 15.0!
        Me.btnSK.TabIndex = 430
        Me.btnSK.Text = "상병"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkRemoteSign)
        Me.Panel1.Controls.Add(Me.dtpYmd)
        Me.Panel1.Controls.Add(Me.chkComplete)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.lblYeonNO)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.lblBsCode)
        Me.Panel1.Controls.Add(Me.lblChart)
        Me.Panel1.Controls.Add(Me.LabelX11)
        Me.Panel1.Controls.Add(Me.lblSuname)
        Me.Panel1.Controls.Add(Me.lblNai)
        Me.Panel1.Controls.Add(Me.lblSex)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1364, 32)
        Me.Panel1.TabIndex = 438
        '
        'chkRemoteSign
        '
        Me.chkRemoteSign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRemoteSign.Location = New System.Drawing.Point(1286, 3)
        Me.chkRemoteSign.LookAndFeel.SkinName = "WXI"
        Me.chkRemoteSign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkRemoteSign.Name = "chkRemoteSign"
        Me.chkRemoteSign.Size = New System.Drawing.Size(75, 26)
        Me.chkRemoteSign.TabIndex = 418
        Me.chkRemoteSign.Text = "서식 연동"
        '
        'dtpYmd
        '
        Me.dtpYmd.EditValue = Nothing
        Me.dtpYmd.Location = New System.Drawing.Point(89, 3)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Properties.ActionButtonIndex = 1
        Me.dtpYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpYmd.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.dtpYmd.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dtpYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Today", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.dtpYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.dtpYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYmd.Size = New System.Drawing.Size(138, 24)
        Me.dtpYmd.TabIndex = 5
        '
        'chkComplete
        '
        Me.chkComplete.AutoSize = True
        Me.chkComplete.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkComplete.Location = New System.Drawing.Point(1201, 6)
        Me.chkComplete.Name = "chkComplete"
        Me.chkComplete.Size = New System.Drawing.Size(51, 18)
        Me.chkComplete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkComplete.TabIndex = 416
        Me.chkComplete.Text = "완료"
        Me.chkComplete.TextColor = System.Drawing.Color.Red
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.sprList)
        Me.pnlLeft.Controls.Add(Me.stPnlJaewon)
        Me.pnlLeft.Controls.Add(Me.pnlGigan)
        Me.pnlLeft.Controls.Add(Me.Bar)
        Me.pnlLeft.Controls.Add(Me.tabEMR)
        Me.pnlLeft.Controls.Add(Me.Splitter2)
        Me.pnlLeft.Controls.Add(Me.pnlSearch)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 76)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(458, 845)
        Me.pnlLeft.TabIndex = 440
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 서식리스트, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = SpreadSkin1_ScrollBarRenderer2
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 348)
        Me.sprList.Name = "sprList"
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        ColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer2.Font = Nothing
        ColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        ColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer2.Name = Nothing
        ColumnHeaderRenderer2.TextRotationAngle = 0R
        ColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2.Renderer = ColumnHeaderRenderer2
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.CellType = FilterBarCellType1
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.Renderer = FilterBarCellType1
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderRenderer6.BackColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer6.BackColor2 = System.Drawing.Color.Empty
        ColumnHeaderRenderer6.DarkColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer6.Font = Nothing
        ColumnHeaderRenderer6.ForeColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer6.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        ColumnHeaderRenderer6.LightColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer6.Name = Nothing
        ColumnHeaderRenderer6.TextRotationAngle = 0R
        ColumnHeaderRenderer6.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2.Renderer = ColumnHeaderRenderer6
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.Font = Nothing
        RowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.Name = Nothing
        RowHeaderRenderer2.TextRotationAngle = 0R
        RowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2.Renderer = RowHeaderRenderer2
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin_SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_SheetCornerStyle.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        SpreadSkin1_CustomSkin_SheetCornerStyle.Renderer = Enhanced_Corner_Render222
        SpreadSkin1_CustomSkin_SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin_DefaultStyle2.BackColor = System.Drawing.SystemColors.Window
        SpreadSkin1_CustomSkin_DefaultStyle2.CellType = GeneralCellType3
        SpreadSkin1_CustomSkin_DefaultStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        SpreadSkin1_CustomSkin_DefaultStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        SpreadSkin1_CustomSkin_DefaultStyle2.Renderer = GeneralCellType3
        SpreadSkin1_CustomSkin_DefaultStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1, Me.sprList_Sheet2, Me.sprList_Sheet3})
        Me.sprList.Size = New System.Drawing.Size(458, 478)
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderRenderer4.BackColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        ColumnHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer4.Font = Nothing
        ColumnHeaderRenderer4.ForeColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        ColumnHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer4.Name = Nothing
        ColumnHeaderRenderer4.TextRotationAngle = 0R
        ColumnHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3.Renderer = ColumnHeaderRenderer4
        SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.ColumnFooterDefaultStyle = SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle3
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        ColumnHeaderRenderer5.BackColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer5.BackColor2 = System.Drawing.Color.Empty
        ColumnHeaderRenderer5.DarkColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer5.Font = Nothing
        ColumnHeaderRenderer5.ForeColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer5.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        ColumnHeaderRenderer5.LightColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer5.Name = Nothing
        ColumnHeaderRenderer5.TextRotationAngle = 0R
        ColumnHeaderRenderer5.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3.Renderer = ColumnHeaderRenderer5
        SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.ColumnHeaderDefaultStyle = SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle3
        SpreadSkin1_CustomSkin_SheetCornerStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        SpreadSkin1_CustomSkin_SheetCornerStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_SheetCornerStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        SpreadSkin1_CustomSkin_SheetCornerStyle2.Renderer = Enhanced_Corner_Render221
        SpreadSkin1_CustomSkin_SheetCornerStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.CornerDefaultStyle = SpreadSkin1_CustomSkin_SheetCornerStyle2
        SpreadSkin1_CustomSkin_DefaultStyle3.BackColor = System.Drawing.SystemColors.Window
        SpreadSkin1_CustomSkin_DefaultStyle3.CellType = GeneralCellType2
        SpreadSkin1_CustomSkin_DefaultStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        SpreadSkin1_CustomSkin_DefaultStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        SpreadSkin1_CustomSkin_DefaultStyle3.Renderer = GeneralCellType2
        SpreadSkin1_CustomSkin_DefaultStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        SpreadSkin1_CustomSkin.DefaultStyle = SpreadSkin1_CustomSkin_DefaultStyle3
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType2.FormatString = ""
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.CellType = FilterBarCellType2
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.Renderer = FilterBarCellType2
        SpreadSkin1_CustomSkin_FilterBarDefaultStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.FilterBarDefaultStyle = SpreadSkin1_CustomSkin_FilterBarDefaultStyle3
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer1.Font = Nothing
        RowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer1.Name = Nothing
        RowHeaderRenderer1.TextRotationAngle = 0R
        RowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3.Renderer = RowHeaderRenderer1
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.FilterBarHeaderDefaultStyle = SpreadSkin1_CustomSkin_RowHeaderDefaultStyle3
        SpreadSkin1_CustomSkin.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Enhanced_Interface_Renderer.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        Enhanced_Interface_Renderer.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        Enhanced_Interface_Renderer.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Enhanced_Interface_Renderer.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        Enhanced_Interface_Renderer.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        Enhanced_Interface_Renderer.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1_CustomSkin.InterfaceRenderer = Enhanced_Interface_Renderer
        SpreadSkin1_CustomSkin.Name = "CustomSkin2"
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        RowHeaderRenderer2222.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer2222.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer2222.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer2222.Font = Nothing
        RowHeaderRenderer2222.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer2222.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer2222.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer2222.Name = Nothing
        RowHeaderRenderer2222.TextRotationAngle = 0R
        RowHeaderRenderer2222.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4.Renderer = RowHeaderRenderer2222
        SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        SpreadSkin1_CustomSkin.RowHeaderDefaultStyle = SpreadSkin1_CustomSkin_RowHeaderDefaultStyle4
        SpreadSkin1_CustomSkin.ScrollBarRenderer = SpreadSkin1_ScrollBarRenderer1
        SpreadSkin1_CustomSkin.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.Black
        StatusBarSkin1.Name = "Office2007"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.Black
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.Black
        SpreadSkin1_CustomSkin.StatusBarSkin = StatusBarSkin1
        Me.sprList.Skin = SpreadSkin1_CustomSkin
        Me.sprList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {SpreadSkin1_CustomSkin_ColumnHeaderDefaultStyle2, SpreadSkin1_CustomSkin_FilterBarDefaultStyle2, SpreadSkin1_CustomSkin_ColumnFooterDefaultStyle2, SpreadSkin1_CustomSkin_RowHeaderDefaultStyle2, SpreadSkin1_CustomSkin_SheetCornerStyle, SpreadSkin1_CustomSkin_DefaultStyle2})
        Me.sprList.TabIndex = 444
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "서식리스트"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 11
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "서식코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "사업"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "외입"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "진찰"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "+"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "작성일시"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 237.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "일자"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(3).Label = "서식코드"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(4).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "외입"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "진찰"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "+"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "작성일시"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "작성일시"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 120.0!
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
        RowHeaderRenderer2223.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer2223.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer2223.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer2223.Font = Nothing
        RowHeaderRenderer2223.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer2223.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer2223.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer2223.Name = Nothing
        RowHeaderRenderer2223.TextRotationAngle = 0R
        RowHeaderRenderer2223.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = RowHeaderRenderer2223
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
        'sprList_Sheet2
        '
        Me.sprList_Sheet2.Reset()
        Me.sprList_Sheet2.SheetName = "재원환자리스트"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet2.ColumnCount = 9
        Me.sprList_Sheet2.RowCount = 1
        Me.sprList_Sheet2.RowHeader.ColumnCount = 0
        Me.sprList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "선택서식" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성일"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "유형"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.Rows.Get(0).Height = 35.0!
        Me.sprList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Label = "선택서식" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성일"
        Me.sprList_Sheet2.Columns.Get(0).Locked = True
        Me.sprList_Sheet2.Columns.Get(0).Tag = "서식작성일"
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 70.0!
        Me.sprList_Sheet2.Columns.Get(1).CellType = TextCellType1
        Me.sprList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet2.Columns.Get(1).Locked = True
        Me.sprList_Sheet2.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).CellType = TextCellType2
        Me.sprList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Label = "수진자명"
        Me.sprList_Sheet2.Columns.Get(2).Locked = True
        Me.sprList_Sheet2.Columns.Get(2).Tag = "수진자명"
        Me.sprList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).CellType = TextCellType3
        Me.sprList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Label = "성"
        Me.sprList_Sheet2.Columns.Get(3).Locked = True
        Me.sprList_Sheet2.Columns.Get(3).Tag = "성"
        Me.sprList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Width = 25.0!
        Me.sprList_Sheet2.Columns.Get(4).CellType = TextCellType4
        Me.sprList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet2.Columns.Get(4).Locked = True
        Me.sprList_Sheet2.Columns.Get(4).Tag = "나이"
        Me.sprList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Width = 30.0!
        Me.sprList_Sheet2.Columns.Get(5).CellType = TextCellType5
        Me.sprList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Label = "병실"
        Me.sprList_Sheet2.Columns.Get(5).Locked = True
        Me.sprList_Sheet2.Columns.Get(5).Tag = "병실"
        Me.sprList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Width = 90.0!
        Me.sprList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Label = "입원일자"
        Me.sprList_Sheet2.Columns.Get(6).Locked = True
        Me.sprList_Sheet2.Columns.Get(6).Tag = "입원일자"
        Me.sprList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet2.Columns.Get(7).CellType = TextCellType6
        Me.sprList_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(7).Label = "유형"
        Me.sprList_Sheet2.Columns.Get(7).Locked = True
        Me.sprList_Sheet2.Columns.Get(7).Tag = "유형"
        Me.sprList_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(7).Width = 34.0!
        Me.sprList_Sheet2.Columns.Get(8).CellType = TextCellType7
        Me.sprList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).Label = "진료실"
        Me.sprList_Sheet2.Columns.Get(8).Locked = True
        Me.sprList_Sheet2.Columns.Get(8).Tag = "진료실"
        Me.sprList_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).Width = 45.0!
        Me.sprList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.Locked = False
        Me.sprList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        RowHeaderRenderer22.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer22.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer22.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer22.Font = Nothing
        RowHeaderRenderer22.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer22.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer22.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer22.Name = Nothing
        RowHeaderRenderer22.TextRotationAngle = 0R
        RowHeaderRenderer22.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        Me.sprList_Sheet2.FilterBarHeaderStyle.Renderer = RowHeaderRenderer22
        Me.sprList_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_Sheet2.Protect = True
        Me.sprList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.Locked = False
        Me.sprList_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet3
        '
        Me.sprList_Sheet3.Reset()
        Me.sprList_Sheet3.SheetName = "작성리스트"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet3.ColumnCount = 8
        Me.sprList_Sheet3.RowCount = 1
        Me.sprList_Sheet3.ActiveColumnIndex = 7
        Me.sprList_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "서식명칭"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "서식코드"
        Me.sprList_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "작성일시"
        Me.sprList_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(0).Label = "작성일자"
        Me.sprList_Sheet3.Columns.Get(0).Locked = True
        Me.sprList_Sheet3.Columns.Get(0).Tag = "작성일자"
        Me.sprList_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(0).Width = 75.0!
        Me.sprList_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet3.Columns.Get(1).Locked = True
        Me.sprList_Sheet3.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet3.Columns.Get(2).Label = "수진자"
        Me.sprList_Sheet3.Columns.Get(2).Locked = True
        Me.sprList_Sheet3.Columns.Get(2).Tag = "수진자"
        Me.sprList_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(3).Label = "성"
        Me.sprList_Sheet3.Columns.Get(3).Locked = True
        Me.sprList_Sheet3.Columns.Get(3).Tag = "성"
        Me.sprList_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(3).Width = 25.0!
        Me.sprList_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet3.Columns.Get(4).Locked = True
        Me.sprList_Sheet3.Columns.Get(4).Tag = "나이"
        Me.sprList_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(4).Width = 35.0!
        Me.sprList_Sheet3.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet3.Columns.Get(5).Label = "서식명칭"
        Me.sprList_Sheet3.Columns.Get(5).Locked = True
        Me.sprList_Sheet3.Columns.Get(5).Tag = "서식명칭"
        Me.sprList_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(5).Width = 150.0!
        Me.sprList_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(6).Label = "서식코드"
        Me.sprList_Sheet3.Columns.Get(6).Locked = True
        Me.sprList_Sheet3.Columns.Get(6).Tag = "서식코드"
        Me.sprList_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(6).Width = 84.0!
        Me.sprList_Sheet3.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(7).Label = "작성일시"
        Me.sprList_Sheet3.Columns.Get(7).Locked = True
        Me.sprList_Sheet3.Columns.Get(7).Tag = "작성일시"
        Me.sprList_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.Columns.Get(7).Width = 120.0!
        Me.sprList_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.DefaultStyle.Locked = False
        Me.sprList_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet3.Protect = True
        Me.sprList_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet3.SheetCornerStyle.Locked = False
        Me.sprList_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'stPnlJaewon
        '
        Me.stPnlJaewon.Controls.Add(Me.LabelControl2)
        Me.stPnlJaewon.Controls.Add(Me.cmbJinchal)
        Me.stPnlJaewon.Controls.Add(Me.LabelControl1)
        Me.stPnlJaewon.Controls.Add(Me.cmbStation)
        Me.stPnlJaewon.Dock = System.Windows.Forms.DockStyle.Top
        Me.stPnlJaewon.Location = New System.Drawing.Point(0, 322)
        Me.stPnlJaewon.Name = "stPnlJaewon"
        Me.stPnlJaewon.Size = New System.Drawing.Size(458, 26)
        Me.stPnlJaewon.TabIndex = 447
        Me.stPnlJaewon.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 12)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "진료실:"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(49, 2)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(123, 22)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 448
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(178, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(28, 12)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "병동:"
        '
        'cmbStation
        '
        Me.cmbStation.DisplayMember = "Text"
        Me.cmbStation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStation.FormattingEnabled = True
        Me.cmbStation.ItemHeight = 16
        Me.cmbStation.Location = New System.Drawing.Point(212, 2)
        Me.cmbStation.Name = "cmbStation"
        Me.cmbStation.Size = New System.Drawing.Size(123, 22)
        Me.cmbStation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbStation.TabIndex = 449
        '
        'pnlGigan
        '
        Me.pnlGigan.BackColor = System.Drawing.Color.White
        Me.pnlGigan.Controls.Add(Me.btnWriterSearch)
        Me.pnlGigan.Controls.Add(Me.dtiWriterEymd)
        Me.pnlGigan.Controls.Add(Me.dtiWriterSymd)
        Me.pnlGigan.Controls.Add(Me.LabelX5)
        Me.pnlGigan.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGigan.Location = New System.Drawing.Point(0, 295)
        Me.pnlGigan.Name = "pnlGigan"
        Me.pnlGigan.Size = New System.Drawing.Size(458, 27)
        Me.pnlGigan.TabIndex = 446
        Me.pnlGigan.Visible = False
        '
        'btnWriterSearch
        '
        Me.btnWriterSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWriterSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnWriterSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnWriterSearch.Location = New System.Drawing.Point(300, 2)
        Me.btnWriterSearch.Name = "btnWriterSearch"
        Me.btnWriterSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnWriterSearch.Size = New System.Drawing.Size(53, 22)
        Me.btnWriterSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWriterSearch.SymbolSize = 15.0!
        Me.btnWriterSearch.TabIndex = 403
        Me.btnWriterSearch.Text = "조회"
        '
        'dtiWriterEymd
        '
        Me.dtiWriterEymd.AllowEmptyState = False
        Me.dtiWriterEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiWriterEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiWriterEymd.ButtonDropDown.Visible = True
        Me.dtiWriterEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtiWriterEymd.IsPopupCalendarOpen = False
        Me.dtiWriterEymd.Location = New System.Drawing.Point(174, 2)
        Me.dtiWriterEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiWriterEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiWriterEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterEymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtiWriterEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiWriterEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiWriterEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiWriterEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiWriterEymd.Name = "dtiWriterEymd"
        Me.dtiWriterEymd.Size = New System.Drawing.Size(124, 21)
        Me.dtiWriterEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiWriterEymd.TabIndex = 5
        Me.dtiWriterEymd.Value = New Date(2023, 3, 9, 17, 39, 51, 83)
        '
        'dtiWriterSymd
        '
        Me.dtiWriterSymd.AllowEmptyState = False
        Me.dtiWriterSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiWriterSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiWriterSymd.ButtonDropDown.Visible = True
        Me.dtiWriterSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtiWriterSymd.IsPopupCalendarOpen = False
        Me.dtiWriterSymd.Location = New System.Drawing.Point(48, 2)
        Me.dtiWriterSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiWriterSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiWriterSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterSymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtiWriterSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiWriterSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiWriterSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiWriterSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiWriterSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiWriterSymd.Name = "dtiWriterSymd"
        Me.dtiWriterSymd.Size = New System.Drawing.Size(124, 21)
        Me.dtiWriterSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiWriterSymd.TabIndex = 4
        Me.dtiWriterSymd.Value = New Date(2023, 3, 9, 17, 39, 51, 91)
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(-4, 2)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(55, 22)
        Me.LabelX5.TabIndex = 3
        Me.LabelX5.Text = "기간 :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 826)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(458, 19)
        Me.Bar.TabIndex = 445
        Me.Bar.Text = "ProgressBarX1"
        Me.Bar.Visible = False
        '
        'tabEMR
        '
        Me.tabEMR.AutoSelectAttachedControl = False
        Me.tabEMR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tabEMR.ContainerControlProcessDialogKey = True
        Me.tabEMR.ControlBox.CloseBox.Name = ""
        Me.tabEMR.ControlBox.MenuBox.Name = ""
        Me.tabEMR.ControlBox.Name = ""
        Me.tabEMR.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabEMR.ControlBox.MenuBox, Me.tabEMR.ControlBox.CloseBox})
        Me.tabEMR.ControlBox.Visible = False
        Me.tabEMR.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabEMR.Location = New System.Drawing.Point(0, 267)
        Me.tabEMR.Name = "tabEMR"
        Me.tabEMR.ReorderTabsEnabled = False
        Me.tabEMR.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabEMR.SelectedTabIndex = 0
        Me.tabEMR.Size = New System.Drawing.Size(458, 28)
        Me.tabEMR.TabCloseButtonHot = Nothing
        Me.tabEMR.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabEMR.TabIndex = 443
        Me.tabEMR.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.tabiIbwonList, Me.tabiWriterList})
        Me.tabEMR.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "일자별"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "서식별"
        '
        'tabiIbwonList
        '
        Me.tabiIbwonList.GlobalItem = False
        Me.tabiIbwonList.Name = "tabiIbwonList"
        Me.tabiIbwonList.Text = "재원환자리스트"
        '
        'tabiWriterList
        '
        Me.tabiWriterList.GlobalItem = False
        Me.tabiWriterList.Name = "tabiWriterList"
        Me.tabiWriterList.Text = "작성리스트"
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Green
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 264)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(458, 3)
        Me.Splitter2.TabIndex = 5
        Me.Splitter2.TabStop = False
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.sprFormList)
        Me.pnlSearch.Controls.Add(Me.Panel2)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(458, 264)
        Me.pnlSearch.TabIndex = 4
        '
        'sprFormList
        '
        Me.sprFormList.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprFormList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprFormList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprFormList.FocusRenderer = FocusIndicator_Renderer222
        Me.sprFormList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprFormList.HorizontalScrollBar.Name = ""
        Me.sprFormList.HorizontalScrollBar.Renderer = ScrollBar_Renderer1
        Me.sprFormList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprFormList.Location = New System.Drawing.Point(0, 53)
        Me.sprFormList.Name = "sprFormList"
        Me.sprFormList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFormList_Sheet1})
        Me.sprFormList.Size = New System.Drawing.Size(458, 211)
        Me.sprFormList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprFormList.TabIndex = 4
        '
        'sprFormList_Sheet1
        '
        Me.sprFormList_Sheet1.Reset()
        Me.sprFormList_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprFormList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFormList_Sheet1.ColumnCount = 2
        Me.sprFormList_Sheet1.RowCount = 0
        Me.sprFormList_Sheet1.ActiveColumnIndex = -1
        Me.sprFormList_Sheet1.ActiveRowIndex = -1
        Me.sprFormList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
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
        Me.sprFormList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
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
        Me.sprFormList_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprFormList_Sheet1.Columns.Get(0).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(0).Width = 214.0!
        Me.sprFormList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFormList_Sheet1.Columns.Get(1).Label = "서식코드"
        Me.sprFormList_Sheet1.Columns.Get(1).Locked = True
        Me.sprFormList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFormList_Sheet1.Columns.Get(1).Width = 90.0!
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
        RowHeaderRenderer2224.BackColor = System.Drawing.SystemColors.Control
        RowHeaderRenderer2224.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer2224.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer2224.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        RowHeaderRenderer2224.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderRenderer2224.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer2224.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer2224.Name = "EnhancedRowHeaderRenderer4"
        RowHeaderRenderer2224.TextRotationAngle = 0R
        RowHeaderRenderer2224.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        Me.sprFormList_Sheet1.FilterBarHeaderStyle.Renderer = RowHeaderRenderer2224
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
        Me.Panel2.Controls.Add(Me.txtMrfCode)
        Me.Panel2.Controls.Add(Me.txtMrfName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(458, 53)
        Me.Panel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "분류"
        '
        'cmbS
        '
        Me.cmbS.DisplayMember = "Text"
        Me.cmbS.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbS.FormattingEnabled = True
        Me.cmbS.ItemHeight = 16
        Me.cmbS.Location = New System.Drawing.Point(250, 29)
        Me.cmbS.Name = "cmbS"
        Me.cmbS.Size = New System.Drawing.Size(102, 22)
        Me.cmbS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbS.TabIndex = 4
        '
        'cmbM
        '
        Me.cmbM.DisplayMember = "Text"
        Me.cmbM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbM.FormattingEnabled = True
        Me.cmbM.ItemHeight = 16
        Me.cmbM.Location = New System.Drawing.Point(147, 29)
        Me.cmbM.Name = "cmbM"
        Me.cmbM.Size = New System.Drawing.Size(102, 22)
        Me.cmbM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbM.TabIndex = 3
        '
        'cmbL
        '
        Me.cmbL.DisplayMember = "Text"
        Me.cmbL.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbL.FormattingEnabled = True
        Me.cmbL.ItemHeight = 16
        Me.cmbL.Location = New System.Drawing.Point(44, 29)
        Me.cmbL.Name = "cmbL"
        Me.cmbL.Size = New System.Drawing.Size(102, 22)
        Me.cmbL.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbL.TabIndex = 2
        '
        'txtMrfCode
        '
        Me.txtMrfCode.BackColor = System.Drawing.Color.White
        Me.txtMrfCode.Border.Class = "TextBoxBorder"
        Me.txtMrfCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMrfCode.Location = New System.Drawing.Point(5, 6)
        Me.txtMrfCode.Name = "txtMrfCode"
        Me.txtMrfCode.PreventEnterBeep = True
        Me.txtMrfCode.ReadOnly = True
        Me.txtMrfCode.Size = New System.Drawing.Size(78, 21)
        Me.txtMrfCode.TabIndex = 0
        '
        'txtMrfName
        '
        Me.txtMrfName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMrfName.BackColor = System.Drawing.Color.White
        Me.txtMrfName.Border.Class = "TextBoxBorder"
        Me.txtMrfName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMrfName.Location = New System.Drawing.Point(89, 6)
        Me.txtMrfName.Name = "txtMrfName"
        Me.txtMrfName.PreventEnterBeep = True
        Me.txtMrfName.ReadOnly = True
        Me.txtMrfName.Size = New System.Drawing.Size(363, 21)
        Me.txtMrfName.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(458, 76)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 845)
        Me.Splitter1.TabIndex = 441
        Me.Splitter1.TabStop = False
        '
        'sprForm
        '
        Me.sprForm.AccessibleDescription = ""
        Me.sprForm.FocusRenderer = FocusIndicator_Renderer222
        Me.sprForm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprForm.HorizontalScrollBar.Name = ""
        Me.sprForm.HorizontalScrollBar.Renderer = ScrollBar_Renderer2
        Me.sprForm.Location = New System.Drawing.Point(538, 105)
        Me.sprForm.Name = "sprForm"
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1})
        Me.sprForm.Size = New System.Drawing.Size(293, 134)
        Me.sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprForm.TabIndex = 442
        '
        'sprForm_Sheet1
        '
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprForm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprForm_Sheet1.ColumnCount = 0
        Me.sprForm_Sheet1.RowCount = 0
        Me.sprForm_Sheet1.ActiveColumnIndex = -1
        Me.sprForm_Sheet1.ActiveRowIndex = -1
        Me.sprForm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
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
        RowHeaderRenderer22234.BackColor = System.Drawing.SystemColors.Control
        RowHeaderRenderer22234.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer22234.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer22234.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        RowHeaderRenderer22234.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderRenderer22234.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        RowHeaderRenderer22234.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer22234.Name = "EnhancedRowHeaderRenderer8"
        RowHeaderRenderer22234.TextRotationAngle = 0R
        RowHeaderRenderer22234.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        Me.sprForm_Sheet1.FilterBarHeaderStyle.Renderer = RowHeaderRenderer22234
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
        Me.PicList.Location = New System.Drawing.Point(510, 245)
        Me.PicList.Name = "PicList"
        Me.PicList.SelectedIndex = -1
        Me.PicList.SelectedPictureBox = Nothing
        Me.PicList.Size = New System.Drawing.Size(388, 322)
        Me.PicList.TabIndex = 450
        '
        'ctmsForm
        '
        Me.ctmsForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.이미지사이즈조정, Me.이미지좌회전, Me.이미지우회전, Me.의사서명불러오기})
        Me.ctmsForm.Name = "ctmsForm"
        Me.ctmsForm.Size = New System.Drawing.Size(179, 92)
        '
        '이미지사이즈조정
        '
        Me.이미지사이즈조정.Name = "이미지사이즈조정"
        Me.이미지사이즈조정.Size = New System.Drawing.Size(178, 22)
        Me.이미지사이즈조정.Text = "이미지 사이즈 조정"
        '
        '이미지좌회전
        '
        Me.이미지좌회전.Name = "이미지좌회전"
        Me.이미지좌회전.Size = New System.Drawing.Size(178, 22)
        Me.이미지좌회전.Text = "이미지 좌회전"
        '
        '이미지우회전
        '
        Me.이미지우회전.Name = "이미지우회전"
        Me.이미지우회전.Size = New System.Drawing.Size(178, 22)
        Me.이미지우회전.Text = "이미지 우회전"
        '
        '의사서명불러오기
        '
        Me.의사서명불러오기.Name = "의사서명불러오기"
        Me.의사서명불러오기.Size = New System.Drawing.Size(178, 22)
        Me.의사서명불러오기.Text = "의사서명 불러오기"
        '
        'popFormList
        '
        Me.popFormList.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bChkShowAll)})
        Me.popFormList.Manager = Me.BarManager1
        Me.popFormList.Name = "popFormList"
        '
        'bChkShowAll
        '
        Me.bChkShowAll.Caption = "종료된 서식도 모두 보기"
        Me.bChkShowAll.Id = 0
        Me.bChkShowAll.Name = "bChkShowAll"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bChkShowAll})
        Me.BarManager1.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1364, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 921)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1364, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 921)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1364, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 921)
        '
        'pnlDoctorList
        '
        Me.pnlDoctorList.Controls.Add(Me.LabelControl3)
        Me.pnlDoctorList.Controls.Add(Me.cmbDoctorList)
        Me.pnlDoctorList.Location = New System.Drawing.Point(969, 149)
        Me.pnlDoctorList.Name = "pnlDoctorList"
        Me.pnlDoctorList.Size = New System.Drawing.Size(171, 32)
        Me.pnlDoctorList.TabIndex = 458
        Me.pnlDoctorList.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(8, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(28, 12)
        Me.LabelControl3.TabIndex = 449
        Me.LabelControl3.Text = "의사:"
        '
        'cmbDoctorList
        '
        Me.cmbDoctorList.DisplayMember = "Text"
        Me.cmbDoctorList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDoctorList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctorList.FormattingEnabled = True
        Me.cmbDoctorList.ItemHeight = 16
        Me.cmbDoctorList.Location = New System.Drawing.Point(42, 5)
        Me.cmbDoctorList.Name = "cmbDoctorList"
        Me.cmbDoctorList.Size = New System.Drawing.Size(123, 22)
        Me.cmbDoctorList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDoctorList.TabIndex = 450
        '
        'chkEditMode
        '
        Me.chkEditMode.AutoSize = True
        Me.chkEditMode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEditMode.Location = New System.Drawing.Point(6, 16)
        Me.chkEditMode.Name = "chkEditMode"
        Me.chkEditMode.Size = New System.Drawing.Size(249, 18)
        Me.chkEditMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkEditMode.TabIndex = 417
        Me.chkEditMode.Text = "서식에 내용 입력 시 기존 내용 이어쓰기"
        Me.chkEditMode.TextColor = System.Drawing.Color.Black
        '
        'pnlSetting
        '
        Me.pnlSetting.BackColor = System.Drawing.Color.White
        Me.pnlSetting.Controls.Add(Me.GroupBox1)
        Me.pnlSetting.Location = New System.Drawing.Point(467, 82)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(288, 110)
        Me.pnlSetting.TabIndex = 467
        Me.pnlSetting.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkEditMode)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 110)
        Me.GroupBox1.TabIndex = 418
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "컴퓨터별 설정"
        Me.GroupBox1.Visible = False
        '
        'FrmEMRHtml
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1364, 921)
        Me.Controls.Add(Me.pnlSetting)
        Me.Controls.Add(Me.pnlDoctorList)
        Me.Controls.Add(Me.PicList)
        Me.Controls.Add(Me.sprForm)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRHtml"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "서식별등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtpYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stPnlJaewon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stPnlJaewon.ResumeLayout(False)
        Me.stPnlJaewon.PerformLayout()
        Me.pnlGigan.ResumeLayout(False)
        CType(Me.dtiWriterEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiWriterSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEMR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        CType(Me.sprFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFormList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsForm.ResumeLayout(False)
        CType(Me.popFormList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDoctorList.ResumeLayout(False)
        Me.pnlDoctorList.PerformLayout()
        Me.pnlSetting.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
