' Stand-in for the maker's sign pad module pelnodexEMRAuth.dll (class clsEMRAuth): a plain device stand-in where the signature is drawn with the mouse and saved as a JPEG; it certifies nothing.
Imports System.IO

Public Class clsEMRAuth

    Private Shared Function SettingFile(basePath As String) As String
        Return Path.Combine(basePath, "signpad.txt")
    End Function

    Private Shared Function PenWidth(basePath As String) As Single
        Dim f = SettingFile(basePath)
        Dim w As Single = 3
        If File.Exists(f) Then Single.TryParse(File.ReadAllText(f).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, w)
        Return Math.Max(1, Math.Min(w, 20))
    End Function

    ''' <summary>Sets the pen width of the pad, kept in basePath\signpad.txt.</summary>
    Public Sub EMRSignPadSetup(basePath As String)
        Using dlg As New Form With {.Text = "서명패드 설정", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                     .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(240, 70)}
            Dim nud As New NumericUpDown With {.Minimum = 1, .Maximum = 20, .Value = CDec(PenWidth(basePath)), .Location = New Point(90, 10), .Width = 60}
            dlg.Controls.Add(New Label With {.Text = "펜 굵기", .Location = New Point(10, 12), .Width = 70})
            dlg.Controls.Add(nud)
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Location = New Point(155, 38)}
            dlg.Controls.Add(ok)
            dlg.AcceptButton = ok
            If dlg.ShowDialog() = DialogResult.OK Then
                Directory.CreateDirectory(basePath)
                File.WriteAllText(SettingFile(basePath), nud.Value.ToString(Globalization.CultureInfo.InvariantCulture))
            End If
        End Using
    End Sub

    ''' <summary>Takes a signature and writes it to filePath as JPEG; False when cancelled or left empty.</summary>
    Public Function EMRSignRequest(filePath As String, basePath As String) As Boolean
        Dim bmp As New Bitmap(400, 160)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
        End Using
        Dim signed = False
        Dim width = PenWidth(basePath)
        Using dlg As New Form With {.Text = "서명", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                     .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(420, 215)}
            Dim pad As New PictureBox With {.Image = bmp, .Location = New Point(10, 10), .Size = bmp.Size, .BorderStyle = BorderStyle.FixedSingle, .Cursor = Cursors.Cross}
            Dim last As Point? = Nothing
            AddHandler pad.MouseDown, Sub(s, e) last = e.Location
            AddHandler pad.MouseUp, Sub(s, e) last = Nothing
            AddHandler pad.MouseMove,
                Sub(s, e)
                    If last Is Nothing Then Return
                    Using g = Graphics.FromImage(bmp), p As New Pen(Color.Black, width)
                        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                        p.StartCap = Drawing2D.LineCap.Round : p.EndCap = Drawing2D.LineCap.Round
                        g.DrawLine(p, last.Value, e.Location)
                    End Using
                    last = e.Location
                    signed = True
                    pad.Invalidate()
                End Sub
            Dim clear As New Button With {.Text = "지우기", .Location = New Point(170, 180)}
            AddHandler clear.Click,
                Sub()
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                    End Using
                    signed = False
                    pad.Invalidate()
                End Sub
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Location = New Point(250, 180)}
            Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Location = New Point(330, 180)}
            dlg.Controls.AddRange({pad, clear, ok, cancel})
            dlg.CancelButton = cancel
            If dlg.ShowDialog() <> DialogResult.OK OrElse Not signed Then
                bmp.Dispose()
                Return False
            End If
        End Using
        Dim dir = Path.GetDirectoryName(filePath)
        If dir <> "" Then Directory.CreateDirectory(dir)
        bmp.Save(filePath, Imaging.ImageFormat.Jpeg)
        bmp.Dispose()
        Return True
    End Function
End Class
