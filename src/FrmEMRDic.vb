Imports Dapper
Imports pelnodexModCommon

''' <summary>
''' 용어 등록: the term dictionary (emr.mrdic: mrd_code, mrd_name) that attributes refer to.
''' New terms get the next five-digit code; names are edited in place and written on 저장.
''' </summary>
Public Class FrmEMRDic

    ''' <summary>Codes removed from the grid since the last save.</summary>
    Private ReadOnly _deleted As New List(Of String)

    Sub New()
        InitializeComponent()
        modCommon.TableCreate(modCommon.myCon, "", "emr", "mrdic")
        ListLoad()
    End Sub

    Private Sub ListLoad()
        _deleted.Clear()
        grdDic.Rows.Clear()
        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, " SELECT mrd_code, mrd_name FROM mrdic ORDER BY mrd_code ", "emr")
        For Each dr As DataRow In dt.Rows
            Dim i = grdDic.Rows.Add(Trim(dr("mrd_code") & ""), Trim(dr("mrd_name") & ""))
            grdDic.Rows(i).Tag = grdDic.Rows(i).Cells(1).Value
        Next
        ApplyFilter()
    End Sub

    Private Sub ApplyFilter()
        Dim f = Trim(txtFind.Text)
        For Each r As DataGridViewRow In grdDic.Rows
            r.Visible = f = "" OrElse InStr(r.Cells(0).Value & "", f, CompareMethod.Text) > 0 OrElse InStr(r.Cells(1).Value & "", f, CompareMethod.Text) > 0
        Next
    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        ApplyFilter()
    End Sub

    ''' <summary>The next code after the highest numeric one in the grid, e.g. 00041 after 00040.</summary>
    Private Function NextCode() As String
        Dim max = 0
        For Each r As DataGridViewRow In grdDic.Rows
            Dim n As Integer
            If Integer.TryParse(r.Cells(0).Value & "", n) Then max = Math.Max(max, n)
        Next
        For Each c In _deleted
            Dim n As Integer
            If Integer.TryParse(c, n) Then max = Math.Max(max, n)
        Next
        Return Format(max + 1, "00000")
    End Function

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        txtFind.Text = ""
        Dim i = grdDic.Rows.Add(NextCode(), "")
        grdDic.CurrentCell = grdDic.Rows(i).Cells(1)
        grdDic.BeginEdit(True)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If grdDic.CurrentRow Is Nothing Then Return
        Dim r = grdDic.CurrentRow
        If MessageBox.Show($"용어 `{r.Cells(1).Value}`을(를) 삭제하시겠습니까?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        ' Rows added since the last save carry no Tag and have nothing stored to delete.
        If r.Tag IsNot Nothing Then _deleted.Add(CStr(r.Cells(0).Value))
        grdDic.Rows.Remove(r)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        grdDic.EndEdit()
        For Each r As DataGridViewRow In grdDic.Rows
            If Trim(r.Cells(1).Value & "") = "" Then
                grdDic.CurrentCell = r.Cells(1)
                MessageBox.Show("용어명칭을 입력하세요.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Next

        Dim con = modCommon.myCon
        If con.State <> ConnectionState.Open Then con.Open()
        Using tr = con.BeginTransaction()
            For Each code In _deleted
                con.Execute("DELETE FROM emr.mrdic WHERE mrd_code = @code", New With {code}, tr)
            Next
            For Each r As DataGridViewRow In grdDic.Rows
                Dim name = Trim(r.Cells(1).Value & "")
                ' Only new or renamed terms are written.
                If r.Tag IsNot Nothing AndAlso CStr(r.Tag) = name Then Continue For
                con.Execute("REPLACE INTO emr.mrdic (mrd_code, mrd_name) VALUES (@code, @name)",
                            New With {.code = CStr(r.Cells(0).Value), name}, tr)
            Next
            tr.Commit()
        End Using
        ListLoad()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
