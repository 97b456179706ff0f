' Maintains a three-level classification (large, medium, small) stored as rows of svmrfbase on a
' MariaDB server, and shows it as a tree. The connection in svCon is opened when the form loads,
' shared by every query, and closed when the form closes. Selecting a tree node copies its path
' into the three combo boxes. Save and delete build SQL from the combo text, then clear the combos
' and rebuild the tree so it matches the table.
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.csCombo
Imports MySql.Data.MySqlClient

Public Class FrmServerEMRBases

    Friend svCon As MySql.Data.MySqlClient.MySqlConnection

    Private Sub FrmServerEMRBases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Server Connection
        ServerConnectMariaDB(svCon, "", "3106", "")

        ServerBaseComboSet(cmbL, svCon, ChrW(1), ChrW(1))

        ' 서식분류 리스트업
        ListLoad()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from the table. The existence checks look nodes up by key, so they
    ''' only prevent duplicate nodes if the nodes returned by Set_TreeNode carry the class value as
    ''' their Name.
    ''' </summary>
    Private Sub ListLoad()
        tv.Nodes.Clear()

        Dim sSql As String

        sSql = " SELECT * FROM svmrfbase "
        ' Rows ('A','',''), ('A','B',''), ('A','B','C') give A > B > C. A row ('A','B','C') on its
        ' own still builds A and B, because each level is added whenever it is missing.
        sSql = sSql & " ORDER BY mrf_lclass, mrf_mclass, mrf_sclass "

        Dim dt As DataTable = My_SELECT(svCon, sSql, "svemrform")

        If dt.Rows.Count > 0 Then

            For Each dr As DataRow In dt.Rows

                ' CStr expects the three columns to hold non-NULL values.
                Dim lclass As String = CStr(dr("mrf_lclass"))
                Dim mclass As String = CStr(dr("mrf_mclass"))
                Dim sclass As String = CStr(dr("mrf_sclass"))

                ' An empty value ends the path at that level, so a row with an empty medium class
                ' adds only its large node.
                If lclass <> "" Then
                    If tv.Nodes(lclass) Is Nothing Then
                        tv.Nodes.Add(Set_TreeNode(lclass, Nothing))
                    End If

                    If mclass <> "" Then
                        If tv.Nodes(lclass).Nodes(mclass) Is Nothing Then
                            tv.Nodes(lclass).Nodes.Add(Set_TreeNode(mclass, Color.Blue))
                        End If
                        If sclass <> "" Then
                            If tv.Nodes(lclass).Nodes(mclass).Nodes(sclass) Is Nothing Then
                                tv.Nodes(lclass).Nodes(mclass).Nodes.Add(Set_TreeNode(sclass, SystemColors.HotTrack))
                            End If
                        End If
                    End If

                End If

            Next
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Writes every level of the path, not only the deepest one. For L="A", M="B", S="C", one
    ''' REPLACE statement inserts ('A','',''), ('A','B','') and ('A','B','C'), so each parent keeps
    ''' its own row.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim sSql As String

        Dim sLevel1 As String = Trim(cmbL.Text)

        If sLevel1 = "" Then
            Msg("저장할 대분류를 입력해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sLevel1 = "미분류" Then
            Msg("미분류 명칭은 사용할 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sLevel2 As String = Trim(cmbM.Text)
        Dim sLevel3 As String = Trim(cmbS.Text)

        ' A small class needs a medium parent; a medium class without a small one is allowed.
        If sLevel3 <> "" Then
            If sLevel2 = "" Then
                Msg("저장할 소분류의 상위 노드가 존재하지 않습니다. 중분류를 확인하세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' The values are concatenated into the SQL text, so they are escaped first.
        Dim sqlL1 As String = MySqlHelper.EscapeString(sLevel1)
        Dim sqlL2 As String = MySqlHelper.EscapeString(sLevel2)
        Dim sqlL3 As String = MySqlHelper.EscapeString(sLevel3)

        sSql = " REPLACE INTO svmrfbase "
        sSql = sSql & " (mrf_lclass, mrf_mclass, mrf_sclass) "
        sSql = sSql & "  VALUES "
        sSql = sSql & " ('" & sqlL1 & "', '' , '') "

        If sLevel2 <> "" Then
            sSql = sSql & ",('" & sqlL1 & "', '" & sqlL2 & "' , '') "
            If sLevel3 <> "" Then
                sSql = sSql & ",('" & sqlL1 & "', '" & sqlL2 & "' , '" & sqlL3 & "') "
            End If
        End If

        My_EXECUTE(svCon, sSql, "svemrform")

        Clear()
        ListLoad()
    End Sub

    ''' <summary>
    ''' The WHERE clause narrows as more levels are given. Large alone deletes every row under that
    ''' large class, including its medium and small rows. Large plus medium deletes that medium row
    ''' and its small rows. All three delete one small row.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim sSql As String
        Dim sLevel1 As String = Trim(cmbL.Text)

        If sLevel1 = "" Then
            Msg("삭제할 대분류를 입력해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sLevel2 As String = Trim(cmbM.Text)
        Dim sLevel3 As String = Trim(cmbS.Text)

        If sLevel3 <> "" Then
            If sLevel2 = "" Then
                Msg("삭제할 소분류의 상위 노드가 존재하지 않습니다. 중분류를 확인하세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        Dim Msgtitle As String

        Msgtitle = "다음 데이터를 삭제하시겠습니까?" + vbNewLine + vbNewLine
        Msgtitle = Msgtitle + "----------------------" + vbNewLine
        Msgtitle = Msgtitle + " 대분류: " + sLevel1
        If sLevel2 <> "" Then
            Msgtitle = Msgtitle + vbNewLine + " 중분류: " + sLevel2
        End If
        If sLevel3 <> "" Then
            Msgtitle = Msgtitle + vbNewLine + " 소분류: " + sLevel3
        End If
        ' Only a No answer aborts; any other result goes on to delete.
        If Msg(Msgtitle, MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        sSql = " DELETE FROM svmrfbase "
        sSql = sSql & " WHERE mrf_lclass = '" & MySqlHelper.EscapeString(sLevel1) & "' "
        If sLevel2 <> "" Then
            sSql = sSql & " AND mrf_mclass = '" & MySqlHelper.EscapeString(sLevel2) & "' "
            If sLevel3 <> "" Then
                sSql = sSql & " AND mrf_sclass = '" & MySqlHelper.EscapeString(sLevel3) & "' "
            End If
        End If

        My_EXECUTE(svCon, sSql, "svemrform")

        Clear()
        ListLoad()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Clear()
        ListLoad()
    End Sub

    Private Sub Clear()
        cmbL.Text = ""
        cmbM.Text = ""
        cmbS.Text = ""
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Collects the node's own name plus up to two ancestors, then reverses them into root-first
    ''' order. Selecting C under B under A gives [C,B,A], which becomes [A,B,C].
    ''' </summary>
    Private Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        Dim nodes = New List(Of String)

        nodes.Add(e.Node.Name)

        If e.Node.Parent IsNot Nothing Then
            nodes.Add(e.Node.Parent.Name)

            If e.Node.Parent.Parent IsNot Nothing Then
                nodes.Add(e.Node.Parent.Parent.Name)
            End If
        End If

        nodes.Reverse()

        ' All three combos are blanked first, so picking a shallower node leaves the lower levels
        ' empty.
        cmbL.Text = Nothing
        cmbM.Text = Nothing
        cmbS.Text = Nothing

        For i As Integer = 0 To nodes.Count - 1
            Select Case i
                Case 0
                    cmbL.Text = nodes(i)
                Case 1
                    cmbM.Text = nodes(i)
                Case 2
                    cmbS.Text = nodes(i)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The combo's items are refreshed each time it gets focus, using the value currently selected
    ''' in the combo above it.
    ''' </summary>
    Private Sub cmbM_Enter(sender As Object, e As EventArgs) Handles cmbM.Enter
        ServerBaseComboSet(cmbM, svCon, SelectedValue(cmbL), CmSubStandard.MKText)
    End Sub

    ''' <summary>
    ''' The small-class list depends on both the large and the medium selections.
    ''' </summary>
    Private Sub cmbS_Enter(sender As Object, e As EventArgs) Handles cmbS.Enter
        ServerBaseComboSet(cmbS, svCon, SelectedValue(cmbL), SelectedValue(cmbM))
    End Sub

    ''' <summary>
    ''' Releases the connection opened in the Load handler.
    ''' </summary>
    Private Sub FrmServerEMRBases_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If svCon IsNot Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If
    End Sub
End Class
