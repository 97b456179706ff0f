''' <summary>
''' Edits a spreadsheet sheet's print margins and orientation in a small dialog. The constructor
''' loads the current margins into four inputs and ticks portrait for Auto or Portrait, landscape
''' otherwise. OK writes the inputs back to the same sheet's print settings and closes; Cancel
''' closes without writing.
''' </summary>
Public Class frmPrintSetting
    Dim Sv As FarPoint.Win.Spread.SheetView
    Public Sub New(ByVal SheetView As FarPoint.Win.Spread.SheetView, ByVal FormLocation As System.Drawing.Point)
        InitializeComponent()

        With SheetView.PrintInfo
            iiLeft.Value = .Margin.Left
            iiRight.Value = .Margin.Right
            iiTop.Value = .Margin.Top
            iiBottom.Value = .Margin.Bottom
            Dim str = .Orientation.ToString
            ' Auto is shown as portrait, so pressing OK without changes turns an Auto orientation
            ' into Portrait.
            If .Orientation = FarPoint.Win.Spread.PrintOrientation.Auto Or
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait Then
                optP.Checked = True
            Else
                optL.Checked = True
            End If
        End With

        ' Keeps the sheet passed in so btnOk_Click changes that same sheet's print settings.
        Sv = SheetView
        Me.Location = FormLocation

    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With Sv.PrintInfo
            .Margin.Left = iiLeft.Value
            .Margin.Right = iiRight.Value
            .Margin.Top = iiTop.Value
            .Margin.Bottom = iiBottom.Value


            .Orientation = CInt(IIf(optP.Checked = True, FarPoint.Win.Spread.PrintOrientation.Portrait, FarPoint.Win.Spread.PrintOrientation.Landscape))

        End With

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after every close, whether by OK, Cancel or the window's own close button.
    ''' </summary>
    Private Sub frmPrintSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
