Public Class ClipboardManagerTests
    ' The input-code dialog copies the caller's sheet through the clipboard and puts the user's
    ' clipboard back afterwards: what was there before must come back.
    <Fact>
    Public Sub RestoreClipboard_PutsBackTheSavedText()
        Sta.Run(Sub()
                    Clipboard.SetText("before")
                    Dim keeper As New welneLor.ClipboardManager()
                    keeper.SaveClipboard()
                    Clipboard.SetText("sheet copy")
                    keeper.RestoreClipboard()
                    Assert.Equal("before", Clipboard.GetText())
                End Sub)
    End Sub
End Class
