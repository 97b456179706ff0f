' Edits a three-level classification tree (large, middle, small) kept in the mrfbase table for the
' category chosen in cmbGubun. ListLoad rebuilds the TreeView from the table in stored order.
' Selecting a node copies its path into cmbL, cmbM and cmbS, which the save and delete handlers
' then read. Save and delete write to the table and reload. A drag-drop rewrites every node's
' position through SaveAll. Each node's Name is its label text, so key lookups in the tree and the
' copied path rely on sibling labels being distinct.
Imports System.ComponentModel
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Public Class frmEMRBases

    Public Sub New()
        ' Windows Form 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call csCombo.ItemsAdd(cmbGubun, "서식분류", {"서식분류"})
        ' Get_Gubun reads this selection, and the Load handler queries with it right away, so an
        ' item must be selected before the form loads.
        cmbGubun.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Category filter shared by every load, save and delete query in this form.
    ''' </summary>
    Private ReadOnly Property Get_Gubun As String
        Get
            Return Convert.ToString(csCombo.SelectedValue(cmbGubun))
        End Get
    End Property

    Private Sub frmEMRBases_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsMrfBase.BaseComboSet(cmbL, Get_Gubun)
        ListLoad()
    End Sub

    Private Sub ListLoad()
        tv.Nodes.Clear()
        Dim sSql As String
        ' Rows are sorted by the dup columns first, so nodes are created in their stored order.
        ' The first row that names a label creates its node, and later rows only descend into it.
        sSql = String.Format(" 
SELECT * FROM mrfbase
WHERE mrf_gubun = '{0}' 
ORDER BY mrf_ldup, mrf_mdup, mrf_sdup, mrf_l, mrf_m, mrf_s ", MySqlHelper.EscapeString(Get_Gubun))
        Dim dt As DataTable = My_SELECT(myCon, sSql, "emr")
        Dim l As String, m As String, s As String
        If (dt.Rows.Count > 0) Then
            For Each row As DataRow In dt.Rows
                l = CStr(row("mrf_l"))
                m = CStr(row("mrf_m"))
                s = CStr(row("mrf_s"))
                ' Each row makes sure its whole path exists, and rows with an empty large label
                ' are skipped. Example: rows (A,"",""), (A,B,"") and (A,B,C) give A > B > C.
                If (l <> "") Then
                    If (tv.Nodes(l) Is Nothing) Then tv.Nodes.Add(Set_TreeNode(l))
                    If (m <> "") Then
                        ' Indexing a node collection by a string finds a node by Name, which
                        ' Set_TreeNode sets to the label text.
                        If (tv.Nodes(l).Nodes(m) Is Nothing) Then tv.Nodes(l).Nodes.Add(Set_TreeNode(m, Color.Blue))
                        If (s <> "") Then
                            If (tv.Nodes(l).Nodes(m).Nodes(s) Is Nothing) Then tv.Nodes(l).Nodes(m).Nodes.Add(Set_TreeNode(s, SystemColors.HotTrack))
                        End If
                    End If
                End If
            Next
        End If
        dt.Dispose()
    End Sub

    Private Function Set_TreeNode(Text As String, Optional ForeColor As Color = Nothing) As TreeNode
        Dim node As New TreeNode(Text)
        node.Name = Text
        ' Color is a structure, so an omitted argument compares equal to Nothing and falls back to
        ' black. That is how root nodes get black text.
        If (ForeColor = Nothing) Then ForeColor = Color.Black
        node.ForeColor = ForeColor
        Return node
    End Function

    Private Sub cmbM_Enter(sender As Object, e As EventArgs) Handles cmbM.Enter
        ' The middle combo is refilled on every Enter, so its items follow whatever cmbL currently
        ' holds.
        clsMrfBase.BaseComboSet(cmbM, Get_Gubun, csCombo.SelectedValue(cmbL))
    End Sub

    Private Sub cmbS_Enter(sender As Object, e As EventArgs) Handles cmbS.Enter
        clsMrfBase.BaseComboSet(cmbS, Get_Gubun, csCombo.SelectedValue(cmbL), csCombo.SelectedValue(cmbM))
    End Sub

    Private Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        Dim uList As New List(Of String)
        uList.Add(e.Node.Name)
        If (e.Node.Parent IsNot Nothing) Then
            uList.Add(e.Node.Parent.Name)
            If (e.Node.Parent.Parent IsNot Nothing) Then
                uList.Add(e.Node.Parent.Parent.Name)
            End If
        End If
        ' The path is gathered from the node upward and reversed so index 0 is the root. Example:
        ' selecting C under B under A gives [C,B,A], then [A,B,C].
        uList.Reverse()

        ' Clearing all three first keeps deeper text from a previous selection out of the combos
        ' when a shallower node is chosen.
        cmbL.Text = Nothing : cmbM.Text = Nothing : cmbS.Text = Nothing
        For idx As Integer = 0 To uList.Count - 1
            Select Case idx
                Case 0
                    cmbL.Text = uList(idx)
                Case 1
                    cmbM.Text = uList(idx)
                Case 2
                    cmbS.Text = uList(idx)
            End Select
        Next
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Call ListLoad()
    End Sub

    Private Sub SaveAll(nodes As TreeNodeCollection)
        For Each node As TreeNode In nodes
            ' For a root this is an empty tuple, but only the levels that GetParentNode fills are
            ' ever read.
            Dim pNode = GetParentNode(node)

            Select Case node.Level
                Case 0
                    ' Roots store their zero-based Index, while the lower levels store Index + 1.
                    ' Example: the first child of the second root saves (1, 1).
                    MrfBaseRepository.Save(Get_Gubun, node.Name, String.Empty, String.Empty, node.Index)
                Case 1
                    MrfBaseRepository.Save(Get_Gubun, pNode.Item1.Name, node.Name, String.Empty, pNode.Item1.Index, node.Index + 1)
                Case 2
                    MrfBaseRepository.Save(Get_Gubun, pNode.Item1.Name, pNode.Item2.Name, node.Name, pNode.Item1.Index, pNode.Item2.Index + 1, node.Index + 1)
            End Select

            ' Depth-first, so each parent row is written before its children.
            If node.Nodes.Count > 0 Then SaveAll(node.Nodes)
        Next
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim l As String = Trim(cmbL.Text)
        If (l = "") Then
            Msg("저장할 대분류를 입력해주세요.")
            Exit Sub
        End If
        Dim m As String = Trim(cmbM.Text)
        Dim s As String = Trim(cmbS.Text)
        If (s <> "" AndAlso m = "") Then
            Msg("저장할 소분류의 상위 노드가 존재하지 않습니다. 중분류를 확인하세요.")
            Exit Sub
        End If
        Call SaveAll(tv.Nodes)

        ' Positions for the typed path come from GetDups, using Item1 for the large level, Item2
        ' for the middle and Item3 for the small.
        Dim ods = MrfBaseRepository.GetDups(Get_Gubun, l)
        MrfBaseRepository.Save(Get_Gubun, l, String.Empty, String.Empty, ods.Item1)
        If (m <> "") Then
            Dim mds = MrfBaseRepository.GetDups(Get_Gubun, l, m)
            MrfBaseRepository.Save(Get_Gubun, l, m, String.Empty, ods.Item1, mds.Item2)
            If (s <> "") Then
                Dim sds = MrfBaseRepository.GetDups(Get_Gubun, l, m, s)
                MrfBaseRepository.Save(Get_Gubun, l, m, s, ods.Item1, mds.Item2, sds.Item3)
            End If
        End If
        Call ListLoad()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim l As String = Trim(cmbL.Text)
        If (l = "") Then
            Msg("삭제할 대분류를 입력해주세요.")
            Exit Sub
        End If
        Dim m As String = Trim(cmbM.Text)
        Dim s As String = Trim(cmbS.Text)
        If (s <> "" AndAlso m = "") Then
            Msg("삭제할 소분류의 상위 노드가 존재하지 않습니다. 중분류를 확인하세요.")
            Exit Sub
        End If

        Dim sMsg As String = "다음 데이터를 삭제하시겠습니까?" & vbCrLf & vbCrLf & "----------------------"
        sMsg &= vbCrLf & " 대분류: " & l
        If (m <> "") Then sMsg &= vbCrLf & " 중분류: " & m
        If (s <> "") Then sMsg &= vbCrLf & " 소분류: " & s
        ' With only a large label entered, the WHERE filters on mrf_l alone, so every middle and
        ' small row under it is deleted too.
        If Msg(sMsg, MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        Dim sSql As String
        sSql = " DELETE FROM mrfbase "
        sSql &= " WHERE mrf_gubun = '" & MySqlHelper.EscapeString(Get_Gubun) & "' "
        sSql &= " AND mrf_l = '" & MySqlHelper.EscapeString(l) & "' "
        If (m <> "") Then
            sSql &= " AND mrf_m = '" & MySqlHelper.EscapeString(m) & "' "
            If (s <> "") Then
                sSql &= " AND mrf_s = '" & MySqlHelper.EscapeString(s) & "' "
            End If
        End If
        My_EXECUTE(myCon, sSql, "emr")
        Call ListLoad()
    End Sub

    ''' <summary>
    ''' Returns (root, middle) ancestors: level 1 gives (parent, Nothing), level 2 gives
    ''' (grandparent, parent), and any other level gives both Nothing.
    ''' </summary>
    Private Function GetParentNode(node As TreeNode) As (TreeNode, TreeNode)
        Select Case node.Level
            Case 0
                Return Nothing
            Case 1
                Return (node.Parent, Nothing)
            Case 2
                Return (node.Parent.Parent, node.Parent)
            Case Else
                Return Nothing
        End Select
    End Function

    Private Sub tv_DragDroped(sender As Object, e As pelnodexControls.TreeViewDragDropEventArgs) Handles tv.DragDroped
        ' After a reorder, every node's position is rewritten, and the tree is not reloaded.
        Call SaveAll(tv.Nodes)
    End Sub
End Class
