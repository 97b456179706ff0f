' Sets up and runs the form for defining EMR attributes. On load it fills the type, class and
' date-format lists, sets a default validity range and loads the attribute list. When ServerGubun
' is True it first opens the server connection svCon and hides the local-only controls. Picking a
' type shows the matching attribute tab, and the class combos cascade from large to medium to
' small through ClassLoad. Delete removes an attribute and its item rows, either locally by code
' through myCon or on the server by name through svCon, then clears and reloads.
Imports MySql.Data.MySqlClient
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load reads this flag, so it must be set before the form is shown; it also switches delete
    ''' between the local and server tables.
    ''' </summary>
    Friend ServerGubun As Boolean

    ''' <summary>
    ''' 폼 로드 이벤트
    ''' </summary>
    Private Sub FrmEMRBase_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        modComSpread.SpreadSetCursor(Me)

        SpreadClearWithItems()

        With Me.cmbType.Items
            .Clear()

            .Add("TEXT")
            .Add("NUMERIC")
            .Add("DATE/TIME")
            .Add("COMBO")
            .Add("RADIO")
            .Add("CHECK")
            .Add("IMAGE")
            .Add("GRID")
            .Add("LABEL")
            .Add("BUTTON")

            ' Setting the index fires cmbType_SelectedIndexChanged, so only the TEXT tab is
            ' showing once load ends.
            Me.cmbType.SelectedIndex = 0
        End With

        ClassLoad(cmblClass, "A", "L", "")

        With Me.cmbDateFormat.Items
            .Add("yyyy-mm-dd")
            .Add("yyyy/mm/dd")
            .Add("yyyy년 mm월 dd일")
            .Add("hh:mm")
            .Add("hh:mm:ss")
            .Add("hh시 mm분")
            .Add("hh시 mm분 ss초")
            .Add("yyyy-mm-dd hh:mm")
            .Add("yyyy-mm-dd hh:mm:ss")
            .Add("yyyy/mm/dd hh:mm")
            .Add("yyyy/mm/dd hh:mm:ss")
            .Add("yyyy년 mm월 dd일 hh시 mm분")
            .Add("yyyy년 mm월 dd일 hh시 mm분 ss초")
        End With

        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        ' The end date defaults to 9999-12-31 and the start date to today, which leaves the range
        ' open-ended.
        dtpEymd.Value = "9999-12-31"

        If ServerGubun = True Then
            ' On a failed connection svCon is closed and disposed and load stops before
            ' MRAttrLoad, so the list stays empty and the local-only controls stay visible.
            If ServerConnectMariaDB(svCon, "", "3106", "") <> "Y" Then
                Msg("서식 서버가 정상적으로 연결되지 않았습니다.", MessageBoxButtons.OK, 1, "")

                If svCon IsNot Nothing Then
                    svCon.Close()
                    svCon.Dispose()
                End If

                Exit Sub
            Else
                ControlHide()
            End If
        End If

        MRAttrLoad(Me.ChkMiAttrSearch.Checked)
    End Sub

    Private Sub ControlHide()
        Me.pnl코드.Visible = False
        Me.pnl용어코드.Visible = False
        Me.pnl서식분류.Visible = False
        Me.pnl시작일자.Visible = False
        Me.pnl종료일자.Visible = False
        Me.ChkMiAttrSearch.Visible = False

        Me.cmdMRDicSeek.Visible = False

        ' Columns 3 and 4 are hidden together with the panels that have no use on the server.
        With Me.sprMRAttr.Sheets(0)
            .Columns(3).Visible = False
            .Columns(4).Visible = False
        End With
    End Sub

    Private Sub chkButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkButton.CheckedChanged
        If Me.chkButton.Checked = True Then
            Me.sprItems.Visible = True
        Else
            Me.sprItems.Visible = False
        End If
    End Sub

    Private Sub cmblClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmblClass.SelectedIndexChanged
        Dim sClass As String = Trim(Me.cmblClass.Text)

        ' A blank selection skips ClassLoad, so the next-level combo keeps whatever entries it
        ' already had.
        If Trim(sClass) = "" Then Exit Sub

        ClassLoad(Me.cmbmClass, "A", "M", sClass)
    End Sub

    Private Sub cmbmClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbmClass.SelectedIndexChanged
        Dim sClass As String = Trim(Me.cmbmClass.Text)

        If Trim(sClass) = "" Then Exit Sub

        ClassLoad(Me.cmbsClass, "A", "S", sClass)
    End Sub

    Private Sub cmbType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        Dim iTabIndex As Integer = Me.cmbType.SelectedIndex

        ' LABEL and BUTTON have no tab of their own. Disabling the tab control and exiting leaves
        ' the tab visibility from the previous type as it was.
        If UCase(Me.cmbType.Items(iTabIndex)) = "LABEL" Or UCase(Me.cmbType.Items(iTabIndex)) = "BUTTON" Then
            Me.tabAttr.Enabled = False
            Exit Sub
        Else
            Me.tabAttr.Enabled = True
        End If

        ' Tab indexes match the first eight type indexes. For example, COMBO at index 3 shows and
        ' selects only tab 3 and hides tabs 0–2 and 4–7.
        For i As Integer = 0 To 7
            If i = iTabIndex Then
                Me.tabAttr.Tabs(i).Visible = True

                Me.tabAttr.SelectedTabIndex = i
            Else
                Me.tabAttr.Tabs(i).Visible = False
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Clear()
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click

        Dim strMrdCode As String, strMrdName As String
        Dim SQL As String = ""

        strMrdCode = Trim(Me.lblCode.Text)
        strMrdName = Trim(Me.txtName.Text)

        ' Only an explicit No cancels the delete.
        If Msg("Attribute `" & strMrdName & "`을(를) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If

        ' Values are escaped with MySqlHelper.EscapeString before they are concatenated into SQL.
        ' In local mode the attribute row is deleted first, then its item rows by the same code.
        If Me.ServerGubun = False Then
            SQL = " DELETE FROM mrattr "
            SQL = SQL + " WHERE mra_code = '" + MySqlHelper.EscapeString(strMrdCode) + "' "
            My_EXECUTE(myCon, SQL, "emr")

            SQL = " DELETE FROM mrattrsitem "
            SQL = SQL + " WHERE mrai_code = '" + MySqlHelper.EscapeString(strMrdCode) + "' "
            My_EXECUTE(myCon, SQL, "emr")
        Else
            ' Server rows are matched by name, so every server attribute and item row that shares
            ' this name is removed.
            SQL = " DELETE FROM svmrattr "
            SQL = SQL + " WHERE mra_name = '" + MySqlHelper.EscapeString(strMrdName) + "' "
            My_EXECUTE(svCon, SQL, "svemrform")

            SQL = " DELETE FROM svmrattrsitem "
            SQL = SQL + " WHERE mrai_mraname = '" & MySqlHelper.EscapeString(strMrdName) & "' "
            My_EXECUTE(svCon, SQL, "svemrform")
        End If

        ' Clearing the inputs before DataLoad keeps the deleted attribute's fields from staying on
        ' screen.
        Clear()
        DataLoad()
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it without any save or confirmation step.
        Me.Dispose()
    End Sub

    Private Sub cmdMRDicSeek_Click(sender As System.Object, e As System.EventArgs) Handles cmdMRDicSeek.Click
        ' The search class is loaded from the DLL and called late-bound. The call must write back
        ' both strings, and an empty code means nothing was picked, so the fields stay unchanged.
        Dim obj As Object = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim sGetTemp As String = ""
        Dim sGetText As String = ""

        obj.MRDicSeek(sGetTemp, sGetText)

        If Trim(sGetTemp) = "" Then Exit Sub

        Me.lblMrdCode.Text = sGetTemp
        Me.txtMrdName.Text = sGetText

        Me.txtName.Focus()
    End Sub
End Class
