' Copies the current clipboard contents into one field and writes them back later, so clipboard
' use in between can be undone. SaveClipboard must run first, because the runtime type it stores
' picks the setter that RestoreClipboard uses. Both methods ignore any exception.
Imports System.Collections.Specialized
Imports System.Drawing.Imaging
Imports System.IO

Class ClipboardManager
    Private value As Object

    Public Sub SaveClipboard()
        Try
            ' Only the first matching format is kept, checked in this order: image, file list,
            ' audio, text, then the whole data object.
            If Clipboard.ContainsImage() Then
                Me.value = Clipboard.GetImage()
            ElseIf Clipboard.ContainsFileDropList() Then
                Me.value = Clipboard.GetFileDropList()
            ElseIf Clipboard.ContainsAudio() Then
                Me.value = Clipboard.GetAudioStream()
            ElseIf Clipboard.ContainsText() Then
                Me.value = Clipboard.GetText()
            Else
                Me.value = Clipboard.GetDataObject()
            End If
        Catch
        End Try
    End Sub

    Public Sub RestoreClipboard()
        Try
            If TypeOf Me.value Is Image Then
                Clipboard.SetImage(CType(Me.value, Image))
            ElseIf TypeOf Me.value Is StringCollection Then
                Clipboard.SetFileDropList(CType(Me.value, StringCollection))
            ElseIf TypeOf Me.value Is Stream Then
                Clipboard.SetAudio(CType(Me.value, Stream))
            ElseIf TypeOf Me.value Is String Then
                Clipboard.SetText(CStr(Me.value))
            Else
                ' A value left as Nothing makes SetDataObject throw, and the empty Catch ignores
                ' it.
                Clipboard.SetDataObject(Me.value)
            End If
        Catch
        End Try
    End Sub
End Class
