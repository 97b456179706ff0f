' Form that closes on its exit button and, when a column header of its spread grid is clicked,
' passes that grid and column to SprSearchShow.
Imports pelnodexModCommon

Public Class FrmAttrInfo

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub sprAttribute_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAttribute.CellClick
        ' Clicks on data cells are ignored; only header clicks call it.
        If e.ColumnHeader = True Then
            SprSearchShow(sprAttribute, 0, e.Column, 0)
        End If

    End Sub
End Class
