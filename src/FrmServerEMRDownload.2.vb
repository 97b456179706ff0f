' Opens the server connection, then fills three spreads from it: the server EMR form list, the
' classified server list and the local list. It also mirrors the ServerEMRNode setting into a
' checkbox and wires the list's button handler before setting FormLoadChk. Closing the form closes
' and disposes svCon. ServerMRFormLoad rebuilds the server form grid from svmrform, optionally
' filtered by form name.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmServerEMRDownload
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub FrmServerEMRDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ServerConnectMariaDB(svCon, "", "3106", "")

        Dim m = New My.MySettings

        ' The checkbox is only ever set here, never cleared, so it keeps its designer default when
        ' the setting is off.
        If m.ServerEMRNode = True Then
            ChkNodeState.Checked = True
        End If

        ' An empty search string adds no WHERE clause, so every form is listed.
        ServerMRFormLoad("")

        ServerMRFormListLoad(sprServerlistBunryu, svCon, "", True)

        LocalEMRListLoad(sprLocalList)

        SpreadSetCursor(Me, True)

        tabSvEMRList.SelectedTabIndex = 0

        AddHandler sprServerlistBunryu.ButtonClicked, AddressOf sNode_ButtonClickedEvent

        FormLoadChk = True
    End Sub

    Private Sub FrmServerEMRDownload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Guards the case where no connection object was ever assigned.
        If svCon IsNot Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

#Region "서버 EMR 리스트 목록"
    '////EMR 서식명 불러오기(검색)
    Private Sub ServerMRFormLoad(Optional searchStr As String = "")
        Dim sql As String = ""
        Dim rtData As DataTable
        Dim sh As FarPoint.Win.Spread.SheetView

        sql = " SELECT mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass FROM svmrform "
        If searchStr <> "" Then
            ' The input is escaped before it goes into the quoted literal, so searching "abc"
            ' yields LIKE '%abc%' and matches any name containing it.
            sql += String.Format(" WHERE mrf_formname LIKE '%{0}%' ", MySqlHelper.EscapeString(searchStr))
        End If
        sql += " ORDER BY mrf_lclass ASC, mrf_mclass ASC, mrf_sclass ASC, mrf_formname ASC "

        rtData = My_SELECT(svCon, sql, "svemrform")

        If rtData.Rows.Count > 0 Then
            sprServerlist.SuspendLayout()
            sh = sprServerlist.Sheets(0)
            ' Values are cleared before RowCount changes, so a shorter result leaves no old rows
            ' behind.
            sh.ClearRange(0, 0, sh.RowCount, sh.ColumnCount, True)
            sh.RowCount = rtData.Rows.Count

            Dim row As Integer = 0
            Dim fNm As String = ""
            Dim lclass As String = ""
            Dim mclass As String = ""
            Dim sclass As String = ""

            For Each r As DataRow In rtData.Rows
                ' Appending "" turns a DBNull field into an empty string before Trim.
                lclass = Trim(r("mrf_lclass") & "")
                mclass = Trim(r("mrf_mclass") & "")
                sclass = Trim(r("mrf_sclass") & "")
                fNm = Trim(r("mrf_formname") & "")

                ' Columns are looked up by these Korean keys, so renaming a column breaks the
                ' fill.
                sh.Cells(row, sh.Columns("서식명칭").Index).Value = fNm
                sh.Cells(row, sh.Columns("대분류").Index).Value = lclass
                sh.Cells(row, sh.Columns("중분류").Index).Value = mclass
                sh.Cells(row, sh.Columns("소분류").Index).Value = sclass

                row += 1
            Next
            sprServerlist.ResumeLayout()
        Else
            sh = sprServerlist.Sheets(0)
            sh.ClearRange(0, 0, sh.RowCount, sh.ColumnCount, True)
            ' With no rows this sets RowCount to zero, leaving an empty grid.
            sh.RowCount = rtData.Rows.Count
        End If

        rtData.Dispose()
        rtData = Nothing
    End Sub

#End Region
End Class
