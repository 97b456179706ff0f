' Stand-in for the maker's image viewer pelnodexImage.exe (form class viewer): shows one image fitted to the window; the mouse wheel zooms and 맞춤 fits again.
Public Class viewer
    Inherits Form

    Private ReadOnly _image As Image
    Private ReadOnly _panel As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DimGray}
    Private ReadOnly _picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.StretchImage}
    Private _zoom As Single = 1

    Public Sub New(img As Image)
        _image = If(img Is Nothing, Nothing, New Bitmap(img))
        Text = "이미지 보기"
        ClientSize = New Size(800, 600)
        StartPosition = FormStartPosition.CenterScreen
        _picture.Image = _image
        _panel.Controls.Add(_picture)
        Dim fit As New Button With {.Text = "맞춤", .Dock = DockStyle.Top, .Height = 26}
        AddHandler fit.Click, Sub() FitToWindow()
        Controls.Add(_panel)
        Controls.Add(fit)
        AddHandler Shown, Sub() FitToWindow()
        AddHandler _panel.MouseWheel, AddressOf OnWheel
        AddHandler _picture.MouseWheel, AddressOf OnWheel
        AddHandler _picture.MouseEnter, Sub() _picture.Focus()
    End Sub

    Private Sub FitToWindow()
        If _image Is Nothing Then Return
        Dim area = _panel.ClientSize
        _zoom = Math.Min(area.Width / CSng(_image.Width), area.Height / CSng(_image.Height))
        ApplyZoom()
    End Sub

    Private Sub ApplyZoom()
        If _image Is Nothing Then Return
        _picture.Size = New Size(Math.Max(1, CInt(_image.Width * _zoom)), Math.Max(1, CInt(_image.Height * _zoom)))
        _picture.Location = New Point(Math.Max(0, (_panel.ClientSize.Width - _picture.Width) \ 2) + _panel.AutoScrollPosition.X,
                                      Math.Max(0, (_panel.ClientSize.Height - _picture.Height) \ 2) + _panel.AutoScrollPosition.Y)
    End Sub

    Private Sub OnWheel(sender As Object, e As MouseEventArgs)
        _zoom = Math.Max(0.05!, Math.Min(8, _zoom * If(e.Delta > 0, 1.25!, 0.8!)))
        ApplyZoom()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then _image?.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

Module Program
    ''' <summary>Run on its own: pelnodexImage.exe file</summary>
    <STAThread>
    Sub Main(args As String())
        Application.EnableVisualStyles()
        If args.Length = 0 OrElse Not IO.File.Exists(args(0)) Then Return
        Using img = Image.FromFile(args(0))
            Application.Run(New viewer(img))
        End Using
    End Sub
End Module
