<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAttrInfo
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAttrInfo))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprAttribute = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(447, 34)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Location = New System.Drawing.Point(369, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 28)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        '
        'sprAttribute
        '
        Me.sprAttribute.AccessibleDescription = "sprAttribute, Sheet1, Row 0, Column 0"
        Me.sprAttribute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttribute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttribute.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprAttribute.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttribute.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttribute.HorizontalScrollBar.Name = ""
        Me.sprAttribute.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprAttribute.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprAttribute.Location = New System.Drawing.Point(0, 34)
        Me.sprAttribute.Name = "sprAttribute"
        Me.sprAttribute.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttribute_Sheet1})
        Me.sprAttribute.Size = New System.Drawing.Size(447, 624)
        Me.sprAttribute.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttribute.TabIndex = 469
        '
        'sprAttribute_Sheet1
        '
        Me.sprAttribute_Sheet1.Reset()
        Me.sprAttribute_Sheet1.SheetName = "Sheet1"
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttribute_Sheet1.ColumnCount = 2
        Me.sprAttribute_Sheet1.RowCount = 72
        Me.sprAttribute_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAttribute_Sheet1.Cells.Get(0, 0).Value = "csAge"
        Me.sprAttribute_Sheet1.Cells.Get(0, 1).Value = "나이"
        Me.sprAttribute_Sheet1.Cells.Get(1, 0).Value = "csBirth"
        Me.sprAttribute_Sheet1.Cells.Get(1, 1).Value = "생년월일(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(2, 0).Value = "csBed"
        Me.sprAttribute_Sheet1.Cells.Get(2, 1).Value = "침상번호"
        Me.sprAttribute_Sheet1.Cells.Get(3, 0).Value = "csBsCode"
        Me.sprAttribute_Sheet1.Cells.Get(3, 1).Value = "병실코드(000/0000/00)"
        Me.sprAttribute_Sheet1.Cells.Get(4, 0).Value = "csCDate"
        Me.sprAttribute_Sheet1.Cells.Get(4, 1).Value = "작성일(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(5, 0).Value = "csChart"
        Me.sprAttribute_Sheet1.Cells.Get(5, 1).Value = "차트번호"
        Me.sprAttribute_Sheet1.Cells.Get(6, 0).Value = "csCyy"
        Me.sprAttribute_Sheet1.Cells.Get(6, 1).Value = "현재 년도 (yyyy)"
        Me.sprAttribute_Sheet1.Cells.Get(7, 0).Value = "csCmm"
        Me.sprAttribute_Sheet1.Cells.Get(7, 1).Value = "현재 월 (MM)"
        Me.sprAttribute_Sheet1.Cells.Get(8, 0).Value = "csCdd"
        Me.sprAttribute_Sheet1.Cells.Get(8, 1).Value = "현재 일 (dd)"
        Me.sprAttribute_Sheet1.Cells.Get(9, 0).Value = "csCTime"
        Me.sprAttribute_Sheet1.Cells.Get(9, 1).Value = "현재시간 (HH시 mm분 ss초)"
        Me.sprAttribute_Sheet1.Cells.Get(10, 0).Value = "csChh"
        Me.sprAttribute_Sheet1.Cells.Get(10, 1).Value = "현재 시 (HH)"
        Me.sprAttribute_Sheet1.Cells.Get(11, 0).Value = "csCnn"
        Me.sprAttribute_Sheet1.Cells.Get(11, 1).Value = "현재 분 (mm)"
        Me.sprAttribute_Sheet1.Cells.Get(12, 0).Value = "csCss"
        Me.sprAttribute_Sheet1.Cells.Get(12, 1).Value = "현재 초 (ss)"
        Me.sprAttribute_Sheet1.Cells.Get(13, 0).Value = "csDoctorEng"
        Me.sprAttribute_Sheet1.Cells.Get(13, 1).Value = "의사명(영문)"
        Me.sprAttribute_Sheet1.Cells.Get(14, 0).Value = "csDoctorKwamok"
        Me.sprAttribute_Sheet1.Cells.Get(14, 1).Value = "의사과목명"
        Me.sprAttribute_Sheet1.Cells.Get(15, 0).Value = "csDoctor"
        Me.sprAttribute_Sheet1.Cells.Get(15, 1).Value = "의사명"
        Me.sprAttribute_Sheet1.Cells.Get(16, 0).Value = "csEngSuname"
        Me.sprAttribute_Sheet1.Cells.Get(16, 1).Value = "이름(영문)"
        Me.sprAttribute_Sheet1.Cells.Get(17, 0).Value = "csEncSuname"
        Me.sprAttribute_Sheet1.Cells.Get(17, 1).Value = "개인정보 보호 이름(홍*동)"
        Me.sprAttribute_Sheet1.Cells.Get(18, 0).Value = "csFirstDate"
        Me.sprAttribute_Sheet1.Cells.Get(18, 1).Value = "최초내원일(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(19, 0).Value = "csHpTel"
        Me.sprAttribute_Sheet1.Cells.Get(19, 1).Value = "휴대전화번호"
        Me.sprAttribute_Sheet1.Cells.Get(20, 0).Value = "csHosName"
        Me.sprAttribute_Sheet1.Cells.Get(20, 1).Value = "병원명"
        Me.sprAttribute_Sheet1.Cells.Get(21, 0).Value = "csHosJuso"
        Me.sprAttribute_Sheet1.Cells.Get(21, 1).Value = "병원주소"
        Me.sprAttribute_Sheet1.Cells.Get(22, 0).Value = "csHosTel"
        Me.sprAttribute_Sheet1.Cells.Get(22, 1).Value = "병원전화번호"
        Me.sprAttribute_Sheet1.Cells.Get(23, 0).Value = "csHosFax"
        Me.sprAttribute_Sheet1.Cells.Get(23, 1).Value = "병원팩스번호"
        Me.sprAttribute_Sheet1.Cells.Get(24, 0).Value = "csIbymd"
        Me.sprAttribute_Sheet1.Cells.Get(24, 1).Value = "입원일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(25, 0).Value = "csIbtime"
        Me.sprAttribute_Sheet1.Cells.Get(25, 1).Value = "입원시간(HH시 mm분)"
        Me.sprAttribute_Sheet1.Cells.Get(26, 0).Value = "csJuso"
        Me.sprAttribute_Sheet1.Cells.Get(26, 1).Value = "주소"
        Me.sprAttribute_Sheet1.Cells.Get(27, 0).Value = "csJumin"
        Me.sprAttribute_Sheet1.Cells.Get(27, 1).Value = "주민번호(000000-0000000)"
        Me.sprAttribute_Sheet1.Cells.Get(28, 0).Value = "csJupsuDate"
        Me.sprAttribute_Sheet1.Cells.Get(28, 1).Value = "접수일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(29, 0).Value = "csJupsuTime"
        Me.sprAttribute_Sheet1.Cells.Get(29, 1).Value = "접수시간(HH시 mm분)"
        Me.sprAttribute_Sheet1.Cells.Get(30, 0).Value = "csJaboCarNo"
        Me.sprAttribute_Sheet1.Cells.Get(30, 1).Value = "자보카드번호"
        Me.sprAttribute_Sheet1.Cells.Get(31, 0).Value = "csJaboGaHaeja"
        Me.sprAttribute_Sheet1.Cells.Get(31, 1).Value = "자보가해자"
        Me.sprAttribute_Sheet1.Cells.Get(32, 0).Value = "csJaboSagoDate"
        Me.sprAttribute_Sheet1.Cells.Get(32, 1).Value = "자보사고일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(33, 0).Value = "csJungNo"
        Me.sprAttribute_Sheet1.Cells.Get(33, 1).Value = "증번호"
        Me.sprAttribute_Sheet1.Cells.Get(34, 0).Value = "csJongbl"
        Me.sprAttribute_Sheet1.Cells.Get(34, 1).Value = "종별코드"
        Me.sprAttribute_Sheet1.Cells.Get(35, 0).Value = "csJinMyung"
        Me.sprAttribute_Sheet1.Cells.Get(35, 1).Value = "종별이름"
        Me.sprAttribute_Sheet1.Cells.Get(36, 0).Value = "csLicense"
        Me.sprAttribute_Sheet1.Cells.Get(36, 1).Value = "면허번호"
        Me.sprAttribute_Sheet1.Cells.Get(37, 0).Value = "csOpSsm"
        Me.sprAttribute_Sheet1.Cells.Get(37, 1).Value = "수술명"
        Me.sprAttribute_Sheet1.Cells.Get(38, 0).Value = "csOpJdm"
        Me.sprAttribute_Sheet1.Cells.Get(38, 1).Value = "진단명"
        Me.sprAttribute_Sheet1.Cells.Get(39, 0).Value = "csOpJnm"
        Me.sprAttribute_Sheet1.Cells.Get(39, 1).Value = "수술 의사명"
        Me.sprAttribute_Sheet1.Cells.Get(40, 0).Value = "csOpDnm"
        Me.sprAttribute_Sheet1.Cells.Get(40, 1).Value = "수술 의사코드"
        Me.sprAttribute_Sheet1.Cells.Get(41, 0).Value = "csPiboName"
        Me.sprAttribute_Sheet1.Cells.Get(41, 1).Value = "피보호자명"
        Me.sprAttribute_Sheet1.Cells.Get(42, 0).Value = "csPiboJumin"
        Me.sprAttribute_Sheet1.Cells.Get(42, 1).Value = "피보호자 주민번호(000000-0000000)"
        Me.sprAttribute_Sheet1.Cells.Get(43, 0).Value = "csPost"
        Me.sprAttribute_Sheet1.Cells.Get(43, 1).Value = "번지(000-000)"
        Me.sprAttribute_Sheet1.Cells.Get(44, 0).Value = "csRoom"
        Me.sprAttribute_Sheet1.Cells.Get(44, 1).Value = "병실(0000동)"
        Me.sprAttribute_Sheet1.Cells.Get(45, 0).Value = "csSpecialLicense"
        Me.sprAttribute_Sheet1.Cells.Get(45, 1).Value = "전문의번호"
        Me.sprAttribute_Sheet1.Cells.Get(46, 0).Value = "csSanjaeUpchemyung"
        Me.sprAttribute_Sheet1.Cells.Get(46, 1).Value = "산재=업체명"
        Me.sprAttribute_Sheet1.Cells.Get(47, 0).Value = "csSanjaeSungKiho"
        Me.sprAttribute_Sheet1.Cells.Get(47, 1).Value = "산재-성립기호"
        Me.sprAttribute_Sheet1.Cells.Get(48, 0).Value = "csSanjaeSagoDate"
        Me.sprAttribute_Sheet1.Cells.Get(48, 1).Value = "산재-발생일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(49, 0).Value = "csSanjaeOkymd"
        Me.sprAttribute_Sheet1.Cells.Get(49, 1).Value = "산재-승인일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(50, 0).Value = "csSaupKiho"
        Me.sprAttribute_Sheet1.Cells.Get(50, 1).Value = "사업자기호"
        Me.sprAttribute_Sheet1.Cells.Get(51, 0).Value = "csSaupMyung"
        Me.sprAttribute_Sheet1.Cells.Get(51, 1).Value = "사업자명"
        Me.sprAttribute_Sheet1.Cells.Get(52, 0).Value = "csSex"
        Me.sprAttribute_Sheet1.Cells.Get(52, 1).Value = "성별"
        Me.sprAttribute_Sheet1.Cells.Get(53, 0).Value = "csSexKor"
        Me.sprAttribute_Sheet1.Cells.Get(53, 1).Value = "성별(한글)"
        Me.sprAttribute_Sheet1.Cells.Get(54, 0).Value = "csSunameH"
        Me.sprAttribute_Sheet1.Cells.Get(54, 1).Value = "수진자명"
        Me.sprAttribute_Sheet1.Cells.Get(55, 0).Value = "csSuname, csCSuname"
        Me.sprAttribute_Sheet1.Cells.Get(55, 1).Value = "청구 수진자명"
        Me.sprAttribute_Sheet1.Cells.Get(56, 0).Value = "csTeYmd"
        Me.sprAttribute_Sheet1.Cells.Get(56, 1).Value = "퇴원일자(yyyy년 MM월 dd일)"
        Me.sprAttribute_Sheet1.Cells.Get(57, 0).Value = "csTeTime"
        Me.sprAttribute_Sheet1.Cells.Get(57, 1).Value = "퇴원시간(HH시 mm분)"
        Me.sprAttribute_Sheet1.Cells.Get(58, 0).Value = "csTel"
        Me.sprAttribute_Sheet1.Cells.Get(58, 1).Value = "전화번호"
        Me.sprAttribute_Sheet1.Cells.Get(59, 0).Value = "csUserName"
        Me.sprAttribute_Sheet1.Cells.Get(59, 1).Value = "로그인 사용자명"
        Me.sprAttribute_Sheet1.Cells.Get(60, 0).Value = "csUser"
        Me.sprAttribute_Sheet1.Cells.Get(60, 1).Value = "로그인 아이디"
        Me.sprAttribute_Sheet1.Cells.Get(61, 0).Value = "csWard"
        Me.sprAttribute_Sheet1.Cells.Get(61, 1).Value = "병동코드(000)"
        Me.sprAttribute_Sheet1.Cells.Get(62, 0).Value = "csYuhyungName"
        Me.sprAttribute_Sheet1.Cells.Get(62, 1).Value = "유형 이름"
        Me.sprAttribute_Sheet1.Cells.Get(63, 0).Value = "csYuhyung"
        Me.sprAttribute_Sheet1.Cells.Get(63, 1).Value = "유형 코드"
        Me.sprAttribute_Sheet1.Cells.Get(64, 0).Value = "csYoyangKiho"
        Me.sprAttribute_Sheet1.Cells.Get(64, 1).Value = "요양기관기호"
        Me.sprAttribute_Sheet1.Cells.Get(65, 0).Value = "csYeonNo"
        Me.sprAttribute_Sheet1.Cells.Get(65, 1).Value = "연번호"
        Me.sprAttribute_Sheet1.Cells.Get(66, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprAttribute_Sheet1.Cells.Get(66, 0).ColumnSpan = 2
        Me.sprAttribute_Sheet1.Cells.Get(66, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Cells.Get(66, 0).Value = "서명"
        Me.sprAttribute_Sheet1.Cells.Get(66, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Cells.Get(67, 0).Value = "csDoctorSign"
        Me.sprAttribute_Sheet1.Cells.Get(67, 1).Value = "의사 서명"
        Me.sprAttribute_Sheet1.Cells.Get(68, 0).Value = "csCertDoctorSign"
        Me.sprAttribute_Sheet1.Cells.Get(68, 1).Value = "의사 서명(공인인증 시)"
        Me.sprAttribute_Sheet1.Cells.Get(69, 0).Value = "csUserSign"
        Me.sprAttribute_Sheet1.Cells.Get(69, 1).Value = "사용자 서명"
        Me.sprAttribute_Sheet1.Cells.Get(70, 0).Value = "csCertUserSign"
        Me.sprAttribute_Sheet1.Cells.Get(70, 1).Value = "사용자 서명(공인인증 시)"
        Me.sprAttribute_Sheet1.Cells.Get(71, 0).Value = "csEMRSign"
        Me.sprAttribute_Sheet1.Cells.Get(71, 1).Value = "사인패드 서명 가져오기"
        Me.sprAttribute_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Attribute"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "설명"
        Me.sprAttribute_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(0).Label = "Attribute"
        Me.sprAttribute_Sheet1.Columns.Get(0).Locked = True
        Me.sprAttribute_Sheet1.Columns.Get(0).Tag = "Attribute"
        Me.sprAttribute_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(0).Width = 163.0!
        Me.sprAttribute_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(1).Label = "설명"
        Me.sprAttribute_Sheet1.Columns.Get(1).Locked = True
        Me.sprAttribute_Sheet1.Columns.Get(1).Tag = "설명"
        Me.sprAttribute_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(1).Width = 226.0!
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
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAttribute_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttribute_Sheet1.Protect = True
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttribute_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttribute_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttribute_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttribute_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmAttrInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 658)
        Me.Controls.Add(Me.sprAttribute)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAttrInfo"
        Me.Text = "Attribute정보"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprAttribute As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttribute_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
End Class
