''' <summary>
''' Opens the image-editing form as a modal dialog on a copy of the given image, or on a blank 100
''' by 100 canvas when none is given. The open form is kept in frmEditor so ReLoadImage can replace
''' its picture.
''' </summary>
Public Class ImageEditor

    Private frmEditor As FrmEMRImageEditing


    Public Sub ShowEditor(image As Image, callbackIndex As Integer, callback As [Delegate])

        Using frm = New FrmEMRImageEditing
            frmEditor = frm

            frm.SetCallback(callbackIndex, callback)

            Dim img As Bitmap = Nothing

            If Not image Is Nothing Then
                img = New Bitmap(image)
                frm.DrawCtr.SetImage(img)
            Else
                frm.DrawCtr.SetClear(True, New Size(100, 100))
            End If

            frm.SizeModeSetting()
            frm.ShowDialog()
        End Using
    End Sub

    Public Sub ReLoadImage(image As Image)
        ' After ShowEditor's Using block ends the form is disposed, so this check turns later
        ' calls into no-ops.
        If Not frmEditor Is Nothing AndAlso Not frmEditor.IsDisposed Then
            frmEditor.DrawCtr.SetImage(image)
            Call frmEditor.SpreadImageSetting()
        End If
    End Sub

End Class
