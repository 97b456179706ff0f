' A dialog that previews a bitmap scaled by a slider percentage and hands back the scaled copy.
' With AutoSizeChange the constructor works out a recommended percentage that brings both sides
' within 1500 pixels. The slider reads Good at or below that percentage and Bad above it.
' Accepting disposes the source and leaves the preview in returnBmp; closing any other way
' disposes the preview.
Imports pelnodexModCommon

Public Class FrmResizeImage
    Public returnBmp As Bitmap
    Public Accept As Boolean = False '취소인지 적용인지 체크
    Private myBmp As Bitmap '파라미터로 받는 비트맵

    Private FormLoadChk As Boolean = False
    Private GoodPercent As Single = 0 'Slider 최대사이즈

    Private AutoSizeChange As Boolean

    Public Sub New(myBmp As Bitmap, Optional AutoSizeChange As Boolean = True, Optional MaxPer As Integer = 100)
        ' 이 호출은 디자이너에 필요합니다.

        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        Me.myBmp = myBmp 'pass by reference이므로 외부의 비트맵객체가 변할 수 있다.
        Me.AutoSizeChange = AutoSizeChange

        ' Each pass removes 10% of the original size from both sides: 3000x2000 stops after five
        ' passes at 1500x1000, giving GoodPercent 0.5 and then 50.
        Dim goodWidth As Integer = myBmp.Width
        Dim goodHeight As Integer = myBmp.Height
        If AutoSizeChange Then
            Dim myWidth As Integer = myBmp.Width
            Dim myHeight As Integer = myBmp.Height

            If myWidth > 1500 Or myHeight > 1500 Then '사이즈 큰 이미지만 해당됨
                Do
                    goodWidth -= myWidth * 0.1 '전체의 10%씩 빼준다
                    goodHeight -= myHeight * 0.1 '전체의 10%씩 빼준다
                    GoodPercent += 0.1 ' 10%씩 깍아준다
                Loop Until (goodWidth <= 1500 And goodHeight <= 1500) Or (goodWidth <= 100 Or goodHeight <= 100)

            End If
        Else
            lblTitle.Text = "이미지 비율을 설정하세요."
        End If

        Slider.Maximum = MaxPer
        ' With no shrinking, or with AutoSizeChange off, GoodPercent stays 0 and becomes 100.
        GoodPercent = 100 - Math.Round(100 * GoodPercent) '이미지 비율이 바뀔 상황이면 저장

        PictureSetting(goodWidth, goodHeight)

        ' FormLoadChk is still false, so this does not trigger a second resize.
        Slider.Value = GoodPercent
        GoodOrBad()

    End Sub

    Private Sub FrmResizeImage_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadChk = True
    End Sub

    Private Sub FrmResizeImage_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Accept AndAlso pic.Image IsNot Nothing Then
            Dim img As Image = pic.Image
            pic.Image = Nothing
            img.Dispose()
        End If
    End Sub

    Private Sub GoodOrBad()
        If AutoSizeChange Then
            If Slider.Value <= CInt(GoodPercent) Then
                Slider.Text = "Good"
                Slider.TextColor = Color.Green
            Else
                Slider.Text = "Bad"
                Slider.TextColor = Color.Red
            End If
        End If
    End Sub

    Private Sub Slider_ValueChanged(sender As Object, e As EventArgs) Handles Slider.ValueChanged
        If FormLoadChk = False Then Exit Sub

        ' Scales the original, not the preview: at 50 a 3000x2000 source gives 1500x1000.
        Dim myWidth As Integer = Math.Round(myBmp.Width * (Slider.Value / 100))
        Dim myHeight As Integer = Math.Round(myBmp.Height * (Slider.Value / 100))

        GoodOrBad()

        PictureSetting(myWidth, myHeight)

    End Sub
    Private Sub PictureSetting(Width As Integer, Height As Integer)
        ' A zero size, as at slider value 0, keeps the current preview.
        If Width <= 0 Or Height <= 0 Then Exit Sub
        If pic.Image IsNot Nothing Then pic.Image.Dispose()

        Dim bmp As Bitmap = New Bitmap(myBmp, Width, Height)
        pic.Image = bmp
        pic.Width = Width
        pic.Height = Height
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click

        If AutoSizeChange AndAlso Slider.Text = "Bad" Then
            Dim msgBoxDlgResult As DialogResult = Msg("이미지 사이즈가 너무 커서 저장시 메모리 초과 현상이 발생할 수 있습니다." & vbCrLf & vbCrLf &
                                      "계속 진행하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
            If msgBoxDlgResult = DialogResult.No Then Exit Sub
        End If

        Accept = True
        ' The caller's bitmap is disposed, so the caller must not use it after accepting;
        ' FormClosed keeps the preview because Accept is now true.
        If myBmp IsNot Nothing Then myBmp.Dispose()
        If pic.Image IsNot Nothing Then returnBmp = pic.Image
        Me.Close()

    End Sub

End Class
