' Copies form rows from the server list grid into the download list grid, either only the checked
' rows or every row, and skips any row that is already there. The category grid's handlers add a
' form on double-click, preview it in sprList on a left click in the preview column, and show a
' search box on a right click on the name header. Each search box reloads its list when Enter is
' pressed, then clears and hides itself. It also hides when it loses focus. The node-state
' checkbox saves its value to the settings and reloads the category grid, but only once
' FormLoadChk is true.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread


Partial Public Class FrmServerEMRDownload
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "다운로드버튼"
    ''' <summary>
    ''' Gubun "0" moves only rows whose first-column cell is True, and any other value moves every
    ''' row. A row counts as a duplicate only when all four of its values match a download row's 기존
    ''' columns, compared case-insensitively through UCase. For example, server "Consent"/A/B/C
    ''' against download "CONSENT"/a/b/c is a duplicate and is skipped.
    ''' </summary>
    Private Sub DownloadFormBatchAdd(Gubun As String)
        Dim FlagDuple As Boolean
        Dim myFormName As String
        Dim sLcode As String
        Dim sMcode As String
        Dim sScode As String
        Dim sV1 As SheetView
        Dim sV2 As SheetView
        Dim i As Integer
        Dim k As Integer

        sV1 = sprServerlist.Sheets(0)
        For i = 0 To sV1.RowCount - 1
            ' The flag is reset for each server row, so one duplicate does not block the rows
            ' after it.
            FlagDuple = False
            If Gubun = "0" Then
                '선택이동
                If sV1.Cells(i, 0).Value = True Then
                    myFormName = sV1.GetText(i, sV1.Columns("서식명칭").Index)
                    sLcode = sV1.GetText(i, sV1.Columns("대분류").Index)
                    sMcode = sV1.GetText(i, sV1.Columns("중분류").Index)
                    sScode = sV1.GetText(i, sV1.Columns("소분류").Index)
                    sV2 = sprDownloadlist.Sheets(0)

                    For k = 0 To sV2.RowCount - 1
                        ' VB's And does not short-circuit, so all four comparisons run for every
                        ' download row.
                        If UCase(myFormName) = UCase(sV2.Cells(k, sV2.Columns("기존서식명칭").Index).Value) And UCase(sLcode) = UCase(sV2.Cells(k, sV2.Columns("기존대분류").Index).Value) And UCase(sMcode) = UCase(sV2.Cells(k, sV2.Columns("기존중분류").Index).Value) And UCase(sScode) = UCase(sV2.Cells(k, sV2.Columns("기존소분류").Index).Value) Then
                            FlagDuple = True
                            Exit For
                        End If
                    Next
                    sV2 = Nothing

                    If FlagDuple = False Then
                        ' InsertRow receives the server row index i along with the four values
                        ' read from it.
                        Call InsertRow(i, myFormName, sLcode, sMcode, sScode)
                    End If
                End If

            Else
                '모두이동
                myFormName = sV1.GetText(i, sV1.Columns("서식명칭").Index)
                sLcode = sV1.GetText(i, sV1.Columns("대분류").Index)
                sMcode = sV1.GetText(i, sV1.Columns("중분류").Index)
                sScode = sV1.GetText(i, sV1.Columns("소분류").Index)

                sV2 = sprDownloadlist.Sheets(0)

                For k = 0 To sV2.RowCount - 1
                    If UCase(myFormName) = UCase(sV2.Cells(k, sV2.Columns("기존서식명칭").Index).Value) And UCase(sLcode) = UCase(sV2.Cells(k, sV2.Columns("기존대분류").Index).Value) And UCase(sMcode) = UCase(sV2.Cells(k, sV2.Columns("기존중분류").Index).Value) And UCase(sScode) = UCase(sV2.Cells(k, sV2.Columns("기존소분류").Index).Value) Then
                        FlagDuple = True
                        Exit For
                    End If
                Next
                sV2 = Nothing

                If FlagDuple = False Then
                    ' Every row is checked against the download grid as it stands at that moment,
                    ' so a row added earlier in this loop counts when later rows are compared.
                    Call InsertRow(i, myFormName, sLcode, sMcode, sScode)
                End If
            End If

        Next
        sV1 = Nothing
    End Sub

    Private Sub 선택이동_Click(sender As Object, e As EventArgs) Handles 선택이동.Click
        Call DownloadFormBatchAdd("0")
    End Sub

    Private Sub 모두이동_Click(sender As Object, e As EventArgs) Handles 모두이동.Click
        Call DownloadFormBatchAdd("1")
    End Sub
#End Region

#Region "서버-분류 폴더"
    Private Sub sprServerlistBunryu_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprServerlistBunryu.ButtonClicked

    End Sub

    Private Sub sprServerlistBunryu_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprServerlistBunryu.CellDoubleClick
        With sprServerlistBunryu.Sheets(0)
            ' Rows whose form name is empty are ignored on double-click.
            If .Cells(e.Row, .Columns("서식명칭").Index).Value = "" Then Exit Sub

            Call FormAdd(e.Row, True)
        End With
    End Sub

    Private Sub sprServerlistBunryu_CellClick(sender As Object, e As CellClickEventArgs) Handles sprServerlistBunryu.CellClick
        With sprServerlistBunryu.Sheets(0)
            If e.Button = MouseButtons.Left And e.Column = .Columns("미리보기").Index Then
                ' Layout is suspended while the selected form is rendered into sprList, and the
                ' grid is then made read-only for previewing.
                Me.SuspendLayout()
                modEMRNewViewer.FormDisplay(True, sprList, e.Row, .Cells(e.Row, .Columns("서식명칭").Index).Value, svCon, "")
                sprList.Sheets(0).OperationMode = OperationMode.ReadOnly
                Me.ResumeLayout()

            ElseIf e.Button = MouseButtons.Right And e.ColumnHeader And e.Column = sprServerlistBunryu.Sheets(0).Columns("서식명칭").Index Then
                ' Only a right click on the name column header reveals the search box.
                txtSearchBunryu.Visible = True
                txtSearchBunryu.Focus()
            End If
        End With
    End Sub

    Private Sub ChkNodeState_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNodeState.CheckedChanged
        ' FormLoadChk keeps the settings save and the reload from running while the checkbox is
        ' still being set up.
        If FormLoadChk Then
            With New My.MySettings
                .ServerEMRNode = ChkNodeState.Checked
                .Save()
            End With
            ' The grid reloads with an empty search string, so the full list is shown in the newly
            ' saved node state.
            Call ServerMRFormListLoad(sprServerlistBunryu, svCon, "", True)
        End If
    End Sub

    Private Sub TabItem2_Click(sender As Object, e As EventArgs) Handles TabItem2.Click, TabItem1.Click
        ' The node-state checkbox is shown only while the second tab (index 1) is selected.
        If tabSvEMRList.SelectedTabIndex = 1 Then
            ChkNodeState.Visible = True
        Else
            ChkNodeState.Visible = False
        End If
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim SearchText = Trim(txtSearch.Text & "")
            Call ServerMRFormLoad(SearchText)
            ' The box is cleared and hidden after each search, so the next search starts empty.
            txtSearch.Text = ""
            txtSearch.Visible = False
        End If
    End Sub

    Private Sub txtSearch_Leave(sender As Object, e As EventArgs) Handles txtSearch.Leave, txtSearchBunryu.Leave
        ' One handler serves both search boxes, so it hides whichever box raised the event through
        ' the late-bound sender.
        sender.visible = False
    End Sub

    Private Sub txtSearchBunryu_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearchBunryu.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim SearchText = Trim(txtSearchBunryu.Text & "")
            Call ServerMRFormListLoad(sprServerlistBunryu, svCon, SearchText, True)
            txtSearchBunryu.Text = ""
            txtSearchBunryu.Visible = False
        End If
    End Sub
#End Region
End Class
