Partial Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSummit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblAttrName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRow As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPreview As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdLoad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdEtc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents 기초등록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtMRFCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents 용어등록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Attribute등록 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 사용자별서식 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtMRFName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprAttr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rtxtForm As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents imgForm As PictureBox
    Friend WithEvents rtxtXml As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents sprAttribute As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttribute_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter4 As Splitter
    Friend WithEvents Panel3 As Panel
    Friend WithEvents sprProperty As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprProperty_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btLeft As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRight As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btTop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btMiddle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btBottom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btMerge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btSplit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btFont As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem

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

    ''' <summary>A control placed at (x, y) with its size on parent.</summary>
    Private Function Put(Of T As Control)(c As T, name As String, text As String, parent As Control, x As Integer, y As Integer, w As Integer, Optional h As Integer = 22) As T
        c.Name = name
        c.Text = text
        c.Bounds = New Rectangle(x, y, w, h)
        parent.Controls.Add(c)
        Return c
    End Function

    ''' <summary>A control docked on parent; size is its height (top) or width (left, right).</summary>
    Private Function Docked(Of T As Control)(c As T, name As String, parent As Control, dock As DockStyle, Optional size As Integer = 0) As T
        c.Name = name
        c.Dock = dock
        If dock = DockStyle.Top Then c.Height = size
        If dock = DockStyle.Left OrElse dock = DockStyle.Right Then c.Width = size
        parent.Controls.Add(c)
        Return c
    End Function

    Private Function Item(name As String, text As String, ParamArray subItems As DevComponents.DotNetBar.BaseItem()) As DevComponents.DotNetBar.ButtonItem
        Dim it As New DevComponents.DotNetBar.ButtonItem With {.Name = name, .Text = text}
        it.SubItems.AddRange(subItems)
        components.Add(it)
        Return it
    End Function

    ''' <summary>A toolbar button of ItemPanel1 that drops down its items.</summary>
    Private Sub ToolButton(text As String, x As Integer, ParamArray items As DevComponents.DotNetBar.BaseItem())
        Dim b = Put(New DevComponents.DotNetBar.ButtonX With {.AutoExpandOnClick = True}, "", text, ItemPanel1, x, 3, 92, 24)
        b.SubItems.AddRange(items)
    End Sub

    ''' <summary>Adds the sheet with its column headers ("header:width").</summary>
    Private Sub AddSheet(spr As FarPoint.Win.Spread.FpSpread, sheet As FarPoint.Win.Spread.SheetView, name As String, ParamArray columns As String())
        sheet.SheetName = name
        If columns.Length > 0 Then sheet.ColumnCount = columns.Length
        For i = 0 To columns.Length - 1
            Dim p = columns(i).Split(":"c)
            sheet.Columns(i).Label = p(0)
            sheet.Columns(i).Width = CInt(p(1))
        Next
        spr.Sheets.Add(sheet)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        Me.Name = "FrmEMRFormMake"
        Me.Text = "서식편집"
        Me.ClientSize = New Size(1280, 860)
        Me.Font = New Font("맑은 고딕", 9.0!)

        '--- 가운데: 서식 스프레드, 수식 패널, 서식설정 패널 ---
        Me.Panel2 = Docked(New Panel, "Panel2", Me, DockStyle.Fill)
        Me.sprForm = Docked(New FarPoint.Win.Spread.FpSpread, "sprForm", Panel2, DockStyle.Fill)
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView
        AddSheet(sprForm, sprForm_Sheet1, "Sheet1")
        Me.pnlFormula = Docked(New Panel With {.Visible = False}, "pnlFormula", Panel2, DockStyle.Top, 30)
        Me.LabelX39 = Put(New DevComponents.DotNetBar.LabelX, "LabelX39", "함수", pnlFormula, 4, 4, 32)
        Me.cmbFormula = Put(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, "cmbFormula", "", pnlFormula, 38, 4, 90)
        Me.LabelX40 = Put(New DevComponents.DotNetBar.LabelX, "LabelX40", "수식", pnlFormula, 136, 4, 32)
        Me.txtFormula = Put(New TextBox, "txtFormula", "", pnlFormula, 170, 4, 320)
        Me.LabelX41 = Put(New DevComponents.DotNetBar.LabelX, "LabelX41", "셀", pnlFormula, 498, 4, 20)
        Me.txtFormulaPoint = Put(New TextBox With {.ReadOnly = True}, "txtFormulaPoint", "", pnlFormula, 520, 4, 60)
        Me.btnFormulaPointAdd = Put(New Button, "btnFormulaPointAdd", "셀 넣기", pnlFormula, 584, 3, 64, 24)
        Me.btnFormulaAdd = Put(New DevComponents.DotNetBar.ButtonX, "btnFormulaAdd", "수식 적용", pnlFormula, 652, 3, 72, 24)
        Me.picPanel = Docked(New DevComponents.DotNetBar.PanelEx With {.Visible = False, .BackColor = Color.White, .AutoScroll = True}, "picPanel", Panel2, DockStyle.Fill)
        Me.rtxtForm = Put(New DevComponents.DotNetBar.Controls.RichTextBoxEx With {.Visible = False}, "rtxtForm", "", Panel2, 0, 0, 10)
        Me.rtxtXml = Put(New DevComponents.DotNetBar.Controls.RichTextBoxEx With {.Visible = False}, "rtxtXml", "", Panel2, 0, 0, 10)
        Me.imgForm = Put(New PictureBox With {.Visible = False}, "imgForm", "", Panel2, 0, 0, 10)

        '서식설정: 분류, 권한, 사용기간, 선택사항
        Me.LabelX5 = Put(New DevComponents.DotNetBar.LabelX, "LabelX5", "대분류", picPanel, 12, 12, 70)
        Me.cmbLClass = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbLClass", "", picPanel, 84, 12, 180)
        Me.LabelX6 = Put(New DevComponents.DotNetBar.LabelX, "LabelX6", "중분류", picPanel, 12, 40, 70)
        Me.cmbMClass = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbMClass", "", picPanel, 84, 40, 180)
        Me.LabelX7 = Put(New DevComponents.DotNetBar.LabelX, "LabelX7", "소분류", picPanel, 12, 68, 70)
        Me.cmbSClass = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbSClass", "", picPanel, 84, 68, 180)
        Me.LabelX8 = Put(New DevComponents.DotNetBar.LabelX, "LabelX8", "종류", picPanel, 12, 96, 70)
        Me.cmbKind = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx With {.DropDownStyle = ComboBoxStyle.DropDownList}, "cmbKind", "", picPanel, 84, 96, 180)
        Me.LabelX9 = Put(New DevComponents.DotNetBar.LabelX, "LabelX9", "파트", picPanel, 12, 124, 70)
        Me.cmbPart = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbPart", "", picPanel, 84, 124, 180)
        Me.LabelX10 = Put(New DevComponents.DotNetBar.LabelX, "LabelX10", "작성권한", picPanel, 12, 152, 70)
        Me.cmbInscribeAuth = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbInscribeAuth", "", picPanel, 84, 152, 180)
        Me.LabelX11 = Put(New DevComponents.DotNetBar.LabelX, "LabelX11", "조회권한", picPanel, 12, 180, 70)
        Me.cmbInquireAuth = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbInquireAuth", "", picPanel, 84, 180, 180)
        Me.LabelX12 = Put(New DevComponents.DotNetBar.LabelX, "LabelX12", "사용기간", picPanel, 12, 208, 70)
        Me.dtpSymd = Put(New DevComponents.Editors.DateTimeAdv.DateTimeInput, "dtpSymd", "", picPanel, 84, 208, 110)
        Me.LabelX4 = Put(New DevComponents.DotNetBar.LabelX, "LabelX4", "~", picPanel, 198, 208, 14)
        Me.dtpEymd = Put(New DevComponents.Editors.DateTimeAdv.DateTimeInput, "dtpEymd", "", picPanel, 214, 208, 110)
        Me.LabelX42 = Put(New DevComponents.DotNetBar.LabelX, "LabelX42", "스캔형식", picPanel, 12, 236, 70)
        Me.cmbScanType = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx With {.DropDownStyle = ComboBoxStyle.DropDownList}, "cmbScanType", "", picPanel, 84, 236, 100)
        Me.LabelX38 = Put(New DevComponents.DotNetBar.LabelX, "LabelX38", "유효기간", picPanel, 12, 264, 70)
        Me.cmbYuhyo = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx With {.DropDownStyle = ComboBoxStyle.DropDownList}, "cmbYuhyo", "", picPanel, 84, 264, 120)
        Me.ComboItem2 = New DevComponents.Editors.ComboItem With {.Text = "0 없음"}
        Me.ComboItem3 = New DevComponents.Editors.ComboItem With {.Text = "1 입원기간"}
        Me.ComboItem4 = New DevComponents.Editors.ComboItem With {.Text = "2 년"}
        Me.ComboItem9 = New DevComponents.Editors.ComboItem With {.Text = "3 개월"}
        Me.ComboItem10 = New DevComponents.Editors.ComboItem With {.Text = "4 일"}
        Me.cmbYuhyo.Items.AddRange(New Object() {ComboItem2, ComboItem3, ComboItem4, ComboItem9, ComboItem10})
        Me.iiYuhyo = Put(New DevComponents.Editors.IntegerInput With {.MinValue = 0, .Enabled = False}, "iiYuhyo", "", picPanel, 208, 264, 60)
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.chkESign = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkESign", "전자서명", picPanel, 340, 12, 220)
        Me.chkEssentiality = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkEssentiality", "필수서식", picPanel, 340, 36, 220)
        Me.chkFidelity = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkFidelity", "충실도 점검", picPanel, 340, 60, 220)
        Me.chkAllUse = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkAllUse", "전체 사용", picPanel, 340, 84, 220)
        Me.chkNotInquire = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkNotInquire", "비조회", picPanel, 340, 108, 220)
        Me.chkInput = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkInput", "차트/처방서식(입출력)", picPanel, 340, 132, 220)
        Me.chkBorder = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkBorder", "테두리 출력 안함", picPanel, 340, 156, 220)
        Me.chkOneDayOk = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkOneDayOk", "하루 중복작성 허용", picPanel, 340, 180, 220)
        Me.chkNotAuto = Put(New CheckBox, "chkNotAuto", "자동입력 안함", picPanel, 340, 204, 220)
        Me.chkCareClick = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkCareClick", "저장 시 행클릭 포함", picPanel, 340, 228, 220)
        Me.chkNotSmartPrint = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkNotSmartPrint", "스마트출력 사용안함", picPanel, 340, 252, 220)
        Me.chkAllowCellOverFlow = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkAllowCellOverFlow", "셀 넘침 허용", picPanel, 340, 276, 220)
        Me.chkNotShrinkToFit = Put(New DevComponents.DotNetBar.Controls.CheckBoxX, "chkNotShrinkToFit", "글자 자동축소 안함", picPanel, 340, 300, 220)

        '단축키 안내
        Me.GroupPanel1 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel1", "단축키", picPanel, 12, 336, 560, 330)
        Me.GroupPanel2 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel2", "정렬 / 셀", GroupPanel1, 8, 20, 180, 140)
        Me.LabelX17 = Put(New DevComponents.DotNetBar.LabelX, "LabelX17", "Alt+A/S/D  왼쪽/가운데/오른쪽", GroupPanel2, 6, 18, 170)
        Me.LabelX16 = Put(New DevComponents.DotNetBar.LabelX, "LabelX16", "Alt+F/G/H  위/중간/아래", GroupPanel2, 6, 42, 170)
        Me.LabelX15 = Put(New DevComponents.DotNetBar.LabelX, "LabelX15", "Alt+Z/X  병합/병합해제", GroupPanel2, 6, 66, 170)
        Me.LabelX14 = Put(New DevComponents.DotNetBar.LabelX, "LabelX14", "Alt+C  글꼴", GroupPanel2, 6, 90, 170)
        Me.LabelX13 = Put(New DevComponents.DotNetBar.LabelX, "LabelX13", "Alt+V/B  글자색/배경색", GroupPanel2, 6, 114, 170)
        Me.GroupPanel3 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel3", "테두리 그리기", GroupPanel1, 194, 20, 175, 140)
        Me.LabelX18 = Put(New DevComponents.DotNetBar.LabelX, "LabelX18", "Alt+Q  왼쪽", GroupPanel3, 6, 18, 160)
        Me.LabelX19 = Put(New DevComponents.DotNetBar.LabelX, "LabelX19", "Alt+W  오른쪽", GroupPanel3, 6, 42, 160)
        Me.LabelX20 = Put(New DevComponents.DotNetBar.LabelX, "LabelX20", "Alt+E  위", GroupPanel3, 6, 66, 160)
        Me.LabelX22 = Put(New DevComponents.DotNetBar.LabelX, "LabelX22", "Alt+R  아래", GroupPanel3, 6, 90, 160)
        Me.LabelX23 = Put(New DevComponents.DotNetBar.LabelX, "LabelX23", "Alt+T  바깥", GroupPanel3, 6, 114, 160)
        Me.GroupPanel5 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel5", "테두리 지우기", GroupPanel1, 375, 20, 175, 140)
        Me.LabelX24 = Put(New DevComponents.DotNetBar.LabelX, "LabelX24", "Alt+Y  왼쪽", GroupPanel5, 6, 18, 160)
        Me.LabelX29 = Put(New DevComponents.DotNetBar.LabelX, "LabelX29", "Alt+U  오른쪽", GroupPanel5, 6, 42, 160)
        Me.LabelX30 = Put(New DevComponents.DotNetBar.LabelX, "LabelX30", "Alt+I  위", GroupPanel5, 6, 66, 160)
        Me.LabelX31 = Put(New DevComponents.DotNetBar.LabelX, "LabelX31", "Alt+O  아래", GroupPanel5, 6, 90, 160)
        Me.LabelX32 = Put(New DevComponents.DotNetBar.LabelX, "LabelX32", "Alt+P  바깥", GroupPanel5, 6, 114, 160)
        Me.GroupPanel4 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel4", "입력항목", GroupPanel1, 8, 166, 180, 120)
        Me.LabelX25 = Put(New DevComponents.DotNetBar.LabelX, "LabelX25", "Alt+N  텍스트", GroupPanel4, 6, 18, 170)
        Me.LabelX26 = Put(New DevComponents.DotNetBar.LabelX, "LabelX26", "Alt+M  여러줄 텍스트", GroupPanel4, 6, 42, 170)
        Me.LabelX27 = Put(New DevComponents.DotNetBar.LabelX, "LabelX27", "Alt+,  체크박스", GroupPanel4, 6, 66, 170)
        Me.LabelX28 = Put(New DevComponents.DotNetBar.LabelX, "LabelX28", "Alt+.  이미지", GroupPanel4, 6, 90, 170)
        Me.GroupPanel6 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel6", "Ctrl+숫자패드 테두리", GroupPanel1, 194, 166, 175, 140)
        Me.LabelX21 = Put(New DevComponents.DotNetBar.LabelX, "LabelX21", "4  왼쪽", GroupPanel6, 6, 18, 160)
        Me.LabelX33 = Put(New DevComponents.DotNetBar.LabelX, "LabelX33", "6  오른쪽", GroupPanel6, 6, 42, 160)
        Me.LabelX34 = Put(New DevComponents.DotNetBar.LabelX, "LabelX34", "8  위", GroupPanel6, 6, 66, 160)
        Me.LabelX35 = Put(New DevComponents.DotNetBar.LabelX, "LabelX35", "2  아래", GroupPanel6, 6, 90, 160)
        Me.LabelX36 = Put(New DevComponents.DotNetBar.LabelX, "LabelX36", "5  바깥 (Ctrl+Alt: 지우기)", GroupPanel6, 6, 114, 160)
        Me.GroupPanel7 = Put(New DevComponents.DotNetBar.Controls.GroupPanel, "GroupPanel7", "기록 항목", GroupPanel1, 375, 166, 175, 150)
        Me.LabelX49 = Put(New DevComponents.DotNetBar.LabelX, "LabelX49", "Alt+1/2  상병코드/상병명" & vbCrLf & "Alt+3  진료명" & vbCrLf & "Alt+4/5/6  일투/횟수/총투" & vbCrLf &
                          "Alt+7  일투·횟수·총투" & vbCrLf & "Alt+8/9  용법/용법명" & vbCrLf & "Ctrl+1/2/3  보호자 성명/연락처/관계", GroupPanel7, 6, 18, 165, 124)

        '--- 위: 명령 단추, 서식 머리, 도구 모음 ---
        Me.ItemPanel1 = Docked(New DevComponents.DotNetBar.ItemPanel, "ItemPanel1", Me, DockStyle.Top, 30)
        Me.PanelEx1 = Docked(New DevComponents.DotNetBar.PanelEx, "PanelEx1", Me, DockStyle.Top, 30)
        Me.PanelEx2 = Docked(New DevComponents.DotNetBar.PanelEx, "PanelEx2", Me, DockStyle.Top, 32)
        Me.cmdSave = Put(New DevComponents.DotNetBar.ButtonX, "cmdSave", "저장", PanelEx2, 4, 4, 64, 24)
        Me.cmdLoad = Put(New DevComponents.DotNetBar.ButtonX, "cmdLoad", "파일열기", PanelEx2, 70, 4, 64, 24)
        Me.cmdDelete = Put(New DevComponents.DotNetBar.ButtonX, "cmdDelete", "삭제", PanelEx2, 136, 4, 64, 24)
        Me.cmdCancel = Put(New DevComponents.DotNetBar.ButtonX, "cmdCancel", "취소", PanelEx2, 202, 4, 64, 24)
        Me.cmdPrint = Put(New DevComponents.DotNetBar.ButtonX, "cmdPrint", "출력", PanelEx2, 268, 4, 64, 24)
        Me.cmdPreview = Put(New DevComponents.DotNetBar.ButtonX, "cmdPreview", "미리보기", PanelEx2, 334, 4, 64, 24)
        Me.cmdForm = Put(New DevComponents.DotNetBar.ButtonX, "cmdForm", "서식설정", PanelEx2, 400, 4, 64, 24)
        Me.btnExcel = Put(New DevComponents.DotNetBar.ButtonX, "btnExcel", "엑셀저장", PanelEx2, 466, 4, 64, 24)
        Me.btnAttrInfo = Put(New DevComponents.DotNetBar.ButtonX, "btnAttrInfo", "속성안내", PanelEx2, 532, 4, 64, 24)
        Me.cmdEtc = Put(New DevComponents.DotNetBar.ButtonX With {.AutoExpandOnClick = True}, "cmdEtc", "기타등록", PanelEx2, 598, 4, 76, 24)
        Me.기초등록 = Item("기초등록", "기초등록")
        Me.용어등록 = Item("용어등록", "용어등록")
        Me.Attribute등록 = Item("Attribute등록", "Attribute등록")
        Me.사용자별서식 = Item("사용자별서식", "사용자별서식")
        Me.cmdEtc.SubItems.AddRange({기초등록, 용어등록, Attribute등록, 사용자별서식})
        Me.cmdServerEMRManagement = Put(New DevComponents.DotNetBar.ButtonX With {.Visible = False}, "cmdServerEMRManagement", "서식라이브러리", PanelEx2, 676, 4, 96, 24)
        Me.cmdExit = Docked(New DevComponents.DotNetBar.ButtonX With {.Text = "종료"}, "cmdExit", PanelEx2, DockStyle.Right, 64)
        Me.LabelX2 = Put(New DevComponents.DotNetBar.LabelX, "LabelX2", "서식코드", PanelEx1, 4, 4, 56)
        Me.txtMRFCode = Put(New DevComponents.DotNetBar.Controls.TextBoxX, "txtMRFCode", "", PanelEx1, 62, 4, 100)
        Me.LabelX3 = Put(New DevComponents.DotNetBar.LabelX, "LabelX3", "서식명칭", PanelEx1, 172, 4, 56)
        Me.txtMRFName = Put(New DevComponents.DotNetBar.Controls.TextBoxX, "txtMRFName", "", PanelEx1, 230, 4, 280)
        Me.LabelX37 = Put(New DevComponents.DotNetBar.LabelX, "LabelX37", "서식구분", PanelEx1, 520, 4, 56)
        Me.cmbFormGubun = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbFormGubun", "", PanelEx1, 578, 4, 170)
        Me.LabelX1 = Put(New DevComponents.DotNetBar.LabelX, "LabelX1", "기준일자", PanelEx1, 758, 4, 56)
        Me.dtpYmd = Put(New DevComponents.Editors.DateTimeAdv.DateTimeInput, "dtpYmd", "", PanelEx1, 816, 4, 110)

        '도구 모음: 단추마다 항목을 펼친다
        Me.btTextBox = Item("btTextBox", "텍스트")
        Me.btTextAreaBox = Item("btTextAreaBox", "여러줄 텍스트")
        Me.btCheckBox = Item("btCheckBox", "체크박스")
        Me.BtImage = Item("BtImage", "이미지")
        Me.btnComboBox = Item("btnComboBox", "콤보박스")
        Me.btnQRBarcode = Item("btnQRBarcode", "QR바코드")
        Me.btnAttr직인 = Item("btnAttr직인", "직인")
        Me.btnSkCode = Item("btnSkCode", "상병코드")
        Me.btnSkMyung = Item("btnSkMyung", "상병명")
        Me.btnJinryo = Item("btnJinryo", "진료명")
        Me.btnJYILTO = Item("btnJYILTO", "일투량")
        Me.btnJYHAESU = Item("btnJYHAESU", "횟수")
        Me.btnJYCHONGTO = Item("btnJYCHONGTO", "총투량")
        Me.btnJYILTOHAESUCHONGTO = Item("btnJYILTOHAESUCHONGTO", "일투·횟수·총투")
        Me.btnJYYONGBUP = Item("btnJYYONGBUP", "용법")
        Me.btnJYYONGBUPNAME = Item("btnJYYONGBUPNAME", "용법명")
        Me.btnBOHONAME = Item("btnBOHONAME", "보호자 성명")
        Me.btnBOHOTEL = Item("btnBOHOTEL", "보호자 연락처")
        Me.btnBOHOKWANGE = Item("btnBOHOKWANGE", "보호자 관계")
        Me.btnETC = Item("btnETC", "기록 항목", btnSkCode, btnSkMyung, btnJinryo, btnJYILTO, btnJYHAESU, btnJYCHONGTO, btnJYILTOHAESUCHONGTO,
                         btnJYYONGBUP, btnJYYONGBUPNAME, btnBOHONAME, btnBOHOTEL, btnBOHOKWANGE)
        Me.btnPageBreak = Item("btnPageBreak", "페이지 나누기")
        Me.btnAttibuteClear = Item("btnAttibuteClear", "속성 지우기")
        ToolButton("입력항목", 4, btTextBox, btTextAreaBox, btCheckBox, BtImage, btnComboBox, btnQRBarcode, btnAttr직인, btnETC, btnPageBreak, btnAttibuteClear)
        Me.btLeft = Item("btLeft", "왼쪽")
        Me.btCenter = Item("btCenter", "가운데")
        Me.btRight = Item("btRight", "오른쪽")
        Me.btTop = Item("btTop", "위")
        Me.btMiddle = Item("btMiddle", "중간")
        Me.btBottom = Item("btBottom", "아래")
        ToolButton("정렬", 98, btLeft, btCenter, btRight, btTop, btMiddle, btBottom)
        Me.btMerge = Item("btMerge", "셀 병합")
        Me.btSplit = Item("btSplit", "병합 해제")
        Me.btFont = Item("btFont", "글꼴")
        Me.btForeColor = Item("btForeColor", "글자색")
        Me.btBackColor = Item("btBackColor", "배경색")
        Me.ButtonItem10 = Item("ButtonItem10", "색", btForeColor, btBackColor)
        ToolButton("셀", 192, btMerge, btSplit, btFont, ButtonItem10)
        Me.btRowAdd = Item("btRowAdd", "행 삽입")
        Me.btRowDel = Item("btRowDel", "행 삭제")
        Me.btColAdd = Item("btColAdd", "열 삽입")
        Me.btColDel = Item("btColDel", "열 삭제")
        Me.btRowHeight = Item("btRowHeight", "행 높이")
        Me.btColWidth = Item("btColWidth", "열 너비")
        Me.btMaxRows = Item("btMaxRows", "행 수")
        Me.btMaxCols = Item("btMaxCols", "열 수")
        ToolButton("행/열", 286, btRowAdd, btRowDel, btColAdd, btColDel, btRowHeight, btColWidth, btMaxRows, btMaxCols)
        Me.cmbBorder = New DevComponents.DotNetBar.ComboBoxItem With {.Name = "cmbBorder", .Text = "선 모양"}
        Me.btLeftLine = Item("btLeftLine", "왼쪽")
        Me.btRightLine = Item("btRightLine", "오른쪽")
        Me.btTopLine = Item("btTopLine", "위")
        Me.btBottomLine = Item("btBottomLine", "아래")
        Me.btOutLine = Item("btOutLine", "바깥")
        Me.ButtonItem21 = Item("ButtonItem21", "그리기", btLeftLine, btRightLine, btTopLine, btBottomLine, btOutLine)
        Me.btLeftLineDel = Item("btLeftLineDel", "왼쪽")
        Me.btRightLineDel = Item("btRightLineDel", "오른쪽")
        Me.btTopLineDel = Item("btTopLineDel", "위")
        Me.btBottomLineDel = Item("btBottomLineDel", "아래")
        Me.btOutLineDel = Item("btOutLineDel", "바깥")
        Me.ButtonItem27 = Item("ButtonItem27", "지우기", btLeftLineDel, btRightLineDel, btTopLineDel, btBottomLineDel, btOutLineDel)
        ToolButton("테두리", 380, ButtonItem21, ButtonItem27, cmbBorder)
        Me.btnFormula = Item("btnFormula", "수식")
        Me.btnFormula.AutoCheckOnClick = True
        Me.btnField = Item("btnField", "필드 등록")
        Me.btnBaseLoad = Item("btnBaseLoad", "기초자료 다시읽기")
        ToolButton("도구", 474, btnFormula, btnField, btnBaseLoad)

        '서식 스프레드의 오른쪽 단추 메뉴
        Me.Label = Item("Label", "라벨")
        Me.이미지추가 = Item("이미지추가", "이미지 추가")
        Me.이미지초기화 = Item("이미지초기화", "이미지 지우기")
        Me.콤보박스설정 = Item("콤보박스설정", "콤보박스 설정")
        Me.콤보박스설정.Visible = False
        Me.mnuText = Item("mnuText", "텍스트")
        Me.mnuText.BeginGroup = True
        Me.mnuTextArea = Item("mnuTextArea", "여러줄 텍스트")
        Me.mnuNumber = Item("mnuNumber", "숫자")
        Me.mnuGcNumber = Item("mnuGcNumber", "숫자(입력형)")
        Me.mnuType = Item("mnuType", "셀형식", Label, 이미지추가, 이미지초기화, 콤보박스설정, mnuText, mnuTextArea, mnuNumber, mnuGcNumber)
        Me.MenuBar = Docked(New DevComponents.DotNetBar.ContextMenuBar, "MenuBar", Me, DockStyle.None)
        Me.MenuBar.Items.Add(mnuType)

        '--- 왼쪽: 서식 목록, 속성 목록 ---
        Me.Splitter1 = Docked(New Splitter, "Splitter1", Me, DockStyle.Left, 4)
        Me.Panel1 = Docked(New Panel, "Panel1", Me, DockStyle.Left, 260)
        Me.sprAttr = Docked(New FarPoint.Win.Spread.FpSpread, "sprAttr", Panel1, DockStyle.Fill)
        Me.sprAttr_Sheet1 = New FarPoint.Win.Spread.SheetView With {.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly}
        AddSheet(sprAttr, sprAttr_Sheet1, "Sheet1", "분류:70", "항목명:90", "코드:60", "형식:50", "길이:40", "여러줄:40")
        Me.Splitter2 = Docked(New Splitter, "Splitter2", Panel1, DockStyle.Top, 4)
        Me.sprFormList = Docked(New FarPoint.Win.Spread.FpSpread With {.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always}, "sprFormList", Panel1, DockStyle.Top, 330)
        Me.sprFormList_Sheet1 = New FarPoint.Win.Spread.SheetView With {.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly}
        Me.sprFormList_Sheet2 = New FarPoint.Win.Spread.SheetView With {.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly}
        Me.sprFormList_Sheet3 = New FarPoint.Win.Spread.SheetView With {.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly}
        AddSheet(sprFormList, sprFormList_Sheet1, "전체", "서식명칭:150", "서식코드:80")
        AddSheet(sprFormList, sprFormList_Sheet2, "사용", "서식명칭:150", "서식코드:80")
        AddSheet(sprFormList, sprFormList_Sheet3, "중지", "서식명칭:150", "서식코드:80")

        '--- 오른쪽: 서식 속성, 속성 편집, 필드, 미완료 항목 ---
        Me.Splitter3 = Docked(New Splitter, "Splitter3", Me, DockStyle.Right, 4)
        Me.Panel5 = Docked(New Panel, "Panel5", Me, DockStyle.Right, 300)
        Me.IncompleteFieldItem1 = Docked(New IncompleteFieldItem, "IncompleteFieldItem1", Panel5, DockStyle.Fill)
        Me.cmbUl = Docked(New DevExpress.XtraEditors.ComboBoxEdit With {.DropDownStyle = ComboBoxStyle.DropDownList}, "cmbUl", Panel5, DockStyle.Top, 22)
        Me.chkDeficiency = Docked(New DevComponents.DotNetBar.Controls.CheckBoxX With {.Text = "미완료 점검 서식"}, "chkDeficiency", Panel5, DockStyle.Top, 22)
        Me.pnlField = Docked(New Panel With {.Padding = New Padding(0, 56, 0, 0), .Enabled = False}, "pnlField", Panel5, DockStyle.Top, 170)
        Me.cmbField = Put(New DevComponents.DotNetBar.Controls.ComboBoxEx, "cmbField", "", pnlField, 2, 4, 140)
        Me.Label2 = Put(New Label With {.TextAlign = ContentAlignment.MiddleRight}, "Label2", "행", pnlField, 144, 4, 20)
        Me.txtRow = Put(New DevComponents.DotNetBar.Controls.TextBoxX With {.ReadOnly = True}, "txtRow", "-1", pnlField, 166, 4, 36)
        Me.Label4 = Put(New Label With {.TextAlign = ContentAlignment.MiddleRight}, "Label4", "열", pnlField, 204, 4, 20)
        Me.txtCol = Put(New DevComponents.DotNetBar.Controls.TextBoxX With {.ReadOnly = True}, "txtCol", "-1", pnlField, 226, 4, 36)
        Me.btnAdd = Put(New DevComponents.DotNetBar.ButtonX, "btnAdd", "필드 추가", pnlField, 2, 30, 80, 23)
        Me.btnFieldUp = Put(New DevComponents.DotNetBar.ButtonX, "btnFieldUp", "▲", pnlField, 86, 30, 30, 23)
        Me.btnFieldDown = Put(New DevComponents.DotNetBar.ButtonX, "btnFieldDown", "▼", pnlField, 118, 30, 30, 23)
        Me.sprField2 = Docked(New FarPoint.Win.Spread.FpSpread, "sprField2", pnlField, DockStyle.Fill)
        Me.sprField2_Sheet1 = New FarPoint.Win.Spread.SheetView
        AddSheet(sprField2, sprField2_Sheet1, "Sheet1", "필드명칭:150", "행:45", "열:45")
        Me.Splitter4 = Docked(New Splitter, "Splitter4", Panel5, DockStyle.Top, 4)
        Me.Panel4 = Docked(New Panel With {.Padding = New Padding(0, 26, 0, 0)}, "Panel4", Panel5, DockStyle.Top, 190)
        Me.lblAttrName = Put(New DevComponents.DotNetBar.LabelX, "lblAttrName", "", Panel4, 2, 2, 150)
        Me.lblRow = Put(New DevComponents.DotNetBar.LabelX, "lblRow", "", Panel4, 156, 2, 60)
        Me.cmdSummit = Put(New DevComponents.DotNetBar.ButtonX, "cmdSummit", "적용", Panel4, 232, 1, 64, 23)
        Me.sprProperty = Docked(New FarPoint.Win.Spread.FpSpread, "sprProperty", Panel4, DockStyle.Fill)
        Me.sprProperty_Sheet1 = New FarPoint.Win.Spread.SheetView With {.RowCount = 7}
        AddSheet(sprProperty, sprProperty_Sheet1, "Sheet1", "속성:80", "값:180")
        Me.Panel3 = Docked(New Panel, "Panel3", Panel5, DockStyle.Top, 200)
        Me.sprAttribute = Docked(New FarPoint.Win.Spread.FpSpread, "sprAttribute", Panel3, DockStyle.Fill)
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView
        AddSheet(sprAttribute, sprAttribute_Sheet1, "Sheet1", "항목:90", "Type:60", "InputType:60", "Row:35", "Col:35", "Size:40", "Value:40", "Items:60")

        ' The top bars dock first, so they span the whole width.
        For Each bar As Control In {ItemPanel1, PanelEx1, PanelEx2}
            bar.SendToBack()
        Next
        Me.ResumeLayout(False)
    End Sub
End Class
