''' <summary>
''' Edits a spreadsheet combo box cell type in place: the constructor loads its items, list width
''' and editable flag, plus the first entry of the passed Boolean list, into the form's controls.
''' Saving writes them back to those same objects and closes, so the caller sees the changes;
''' closing any other way leaves them untouched.
''' </summary>
Public Class frmComboboxSetting
    Dim comboCell As FarPoint.Win.Spread.CellType.ComboBoxCellType
    Dim AlwaysVisible As List(Of Boolean)
    Sub New(ByVal comboCell As FarPoint.Win.Spread.CellType.ComboBoxCellType, AlwaysVisible As List(Of Boolean))
        InitializeComponent()
        Me.comboCell = comboCell
        Me.AlwaysVisible = AlwaysVisible
        ' A null Items makes the comparison Nothing, which counts as False, so the loop is
        ' skipped.
        If comboCell.Items?.Count > 0 Then
            For Each item As String In comboCell.Items
                lbx항목추가.Items.Add(item)
            Next
        End If
        ii항목너비.Value = comboCell.ListWidth
        chk수정가능.Checked = comboCell.Editable
        If AlwaysVisible?.Count > 0 Then chk항상보이게.Checked = AlwaysVisible(0)
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        Me.Close()
    End Sub

    Private Sub btn저장_Click(sender As Object, e As EventArgs) Handles btn저장.Click
        ' Replaces the cell's whole item list with the list box contents, in list order.
        comboCell.Items = lbx항목추가.Items.Select(Function(x) x.ToString).ToArray()
        comboCell.ListWidth = ii항목너비.Value
        comboCell.Editable = chk수정가능.Checked
        ' Expects the list to hold at least one element.
        AlwaysVisible(0) = chk항상보이게.Checked
        Me.Close()
    End Sub

    Private Sub HangmokAdd()
        ' Only trailing spaces are removed; blank text still adds an empty item.
        Dim strHangmok As String = RTrim(txt항목추가.Text)
        lbx항목추가.Items.Add(strHangmok)
        txt항목추가.Text = Nothing
    End Sub

    Private Sub txt항목추가_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt항목추가.ButtonCustomClick
        HangmokAdd()
    End Sub

    Private Sub lbx항목추가_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx항목추가.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' SelectedIndex is -1 when nothing is selected.
            If lbx항목추가.Items.Count > 0 AndAlso lbx항목추가.SelectedIndex > -1 Then
                lbx항목추가.Items.RemoveAt(lbx항목추가.SelectedIndex)
            End If
        End If
    End Sub

    Private Sub txt항목추가_KeyDown(sender As Object, e As KeyEventArgs) Handles txt항목추가.KeyDown
        If e.KeyCode = Keys.Enter Then
            HangmokAdd()
        End If
    End Sub
End Class
