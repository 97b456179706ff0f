Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports pelnodexModCommon

Public Class frmAxFpSpreadImage
    Friend img As Image = Nothing

    ''' <summary>
    ''' Returns False if the file fails to load. Otherwise it hides headers, scroll bars and border,
    ''' then sizes the control to its content; 20 columns give a width rate of 9.195.
    ''' </summary>
    Friend Function FirstLoad(FileName As String) As Boolean
        If Me.aSpr.LoadFromFile(FileName) = False Then Return False
        Me.aSpr.DisplayRowHeaders = False
        Me.aSpr.DisplayColHeaders = False
        Me.aSpr.ScrollBars = FPSpreadADO.ScrollBarsConstants.ScrollBarsNone
        Me.aSpr.BorderStyle = FPSpreadADO.BorderStyleConstants.BorderStyleNone
        Me.aSpr.RetainSelBlock = False

        Dim tWidthRate As Single = CSng(9.495 - (0.015 * Me.aSpr.MaxCols))
        Dim ClientWidth As Single
        For C As Integer = 0 To Me.aSpr.MaxCols - 1
            ClientWidth += Me.aSpr.ColWidth(C + 1) * tWidthRate
        Next

        ' For example, 60 rows give a height divisor of 0.67.
        Dim tHeightRate As Single = CSng(0.77 - (Me.aSpr.MaxRows * 0.0016666666666666666))
        Dim ClientHeight As Single
        For R As Integer = 0 To Me.aSpr.MaxRows - 1
            ClientHeight += Me.aSpr.RowHeight(R + 1) / tHeightRate
        Next

        Me.aSpr.Size = New Size(ClientWidth, ClientHeight)

        Return True
    End Function


    ''' <summary>
    ''' The form has zero opacity, so the control is drawn into the bitmap without the form
    ''' showing. Focus moves to txtFocus first.
    ''' </summary>
    Private Sub frmAxFpSpreadImage_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            txtFocus.Focus()

            Dim hwnd As IntPtr = aSpr.Handle

            Dim g As Graphics = Graphics.FromHwnd(hwnd)

            Dim rec As Rectangle = Rectangle.Empty
            rec = Rectangle.Round(g.VisibleClipBounds)

            Dim newBmp As Bitmap = New Bitmap(rec.Width, rec.Height, PixelFormat.Format32bppArgb)

            ' The control draws itself into the bitmap (user32's PrintWindow is not there under Mono).
            aSpr.DrawToBitmap(newBmp, New Rectangle(Point.Empty, rec.Size))
            img = newBmp

        Catch ex As Exception
            modCommon.Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
        ' The form closes itself once capture is attempted, even after an error (closing, not disposing,
        ' ends the modal loop under Mono too; the caller's Using disposes it). After that, img holds the
        ' only result.
        Me.Close()
    End Sub

    <DllImport("user32.dll", SetLastError:=True)>
    Private Shared Function FindWindow(lpClassName As String,
        lpWindowName As String) As IntPtr
    End Function

    Private Declare Function PrintWindow Lib "user32.dll" (hwnd As IntPtr, hdcBlt As IntPtr, nFlags As UInteger) As Boolean
End Class
