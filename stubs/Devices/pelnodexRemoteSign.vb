' Stand-in for the remote signing service client (pelnodexRemoteSign.Lib): a plain status window linked to the form; it sends nothing and signs nothing.
Namespace Global.pelnodexRemoteSign.Lib

    Public Class RemoteSignCommander
        Private _remoteForm As Form
        Private _status As Label

        ''' <summary>Opens (or brings up) the link window for the owner's form sheet.</summary>
        Public Sub Show(owner As Form, spread As Object)
            If _remoteForm Is Nothing OrElse _remoteForm.IsDisposed Then
                _remoteForm = New Form With {.Text = "서식 연동", .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                                             .ClientSize = New Size(260, 60), .ShowInTaskbar = False,
                                             .StartPosition = FormStartPosition.Manual}
                _status = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
                _remoteForm.Controls.Add(_status)
                If owner IsNot Nothing Then
                    _remoteForm.Location = New Point(owner.Right - 280, owner.Top + 60)
                End If
            End If
            SetState("연동 대기 (서명 서비스 없음)")
            _remoteForm.Show(owner)
        End Sub

        Public Sub CloseRemoteForm()
            SetState("연동 안 됨")
            If _remoteForm IsNot Nothing AndAlso Not _remoteForm.IsDisposed Then _remoteForm.Close()
            _remoteForm = Nothing
        End Sub

        ''' <summary>Puts a waiting request on hold while the form is cleared.</summary>
        Public Sub WithHold()
            If _remoteForm IsNot Nothing AndAlso Not _remoteForm.IsDisposed Then SetState("보류")
        End Sub

        ''' <summary>Drops a waiting request; the local sign pad takes over.</summary>
        Public Sub CancelSign()
            If _remoteForm IsNot Nothing AndAlso Not _remoteForm.IsDisposed Then SetState("서명 요청 취소")
        End Sub

        Private Sub SetState(text As String)
            If _status IsNot Nothing AndAlso Not _status.IsDisposed Then _status.Text = text
        End Sub
    End Class

End Namespace
