' Stand-in for the maker's search module pelnodexSeek.dll (class clsSeek): plain entry dialogs in place of its search screens; each returns what the user types in the fixed-width form the callers read.
Public Class clsSeek

    ''' <summary>Asks for the given fields; Nothing when cancelled.</summary>
    Private Shared Function Ask(title As String, ParamArray labels() As String) As String()
        Using dlg As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                     .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False,
                                     .ClientSize = New Size(320, 40 + labels.Length * 28)}
            Dim boxes As New List(Of TextBox)
            For i = 0 To labels.Length - 1
                dlg.Controls.Add(New Label With {.Text = labels(i), .Location = New Point(10, 12 + i * 28), .Size = New Size(100, 20)})
                Dim t As New TextBox With {.Location = New Point(115, 10 + i * 28), .Size = New Size(190, 21)}
                dlg.Controls.Add(t)
                boxes.Add(t)
            Next
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Location = New Point(150, 10 + labels.Length * 28), .Size = New Size(75, 24)}
            Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Location = New Point(230, 10 + labels.Length * 28), .Size = New Size(75, 24)}
            dlg.Controls.AddRange({ok, cancel})
            dlg.AcceptButton = ok
            dlg.CancelButton = cancel
            If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
            Return boxes.Select(Function(b) b.Text.Trim()).ToArray()
        End Using
    End Function

    ''' <summary>Admission search: anam gets chart (1-8), admission date (11-18) and discharge date (19-26).</summary>
    Public Sub IbSearch(wsRec As Object, con As Object, owner As Object, gubun As String, find As String, ByRef anam As String)
        Dim v = Ask("입원 환자 검색", "차트번호", "입원일(yyyyMMdd)", "퇴원일(yyyyMMdd)")
        If v Is Nothing OrElse v(0) = "" Then Return
        anam = v(0).PadRight(8).Substring(0, 8) & "  " & v(1).PadRight(8).Substring(0, 8) & v(2)
    End Sub

    ''' <summary>Term search: the chosen term's code and name.</summary>
    Public Sub MRDicSeek(ByRef code As String, ByRef name As String)
        Dim v = Ask("용어 검색", "용어코드", "용어명칭")
        If v Is Nothing OrElse v(0) = "" Then Return
        code = v(0)
        name = v(1)
    End Sub

    ''' <summary>Patient search: value gets chart (1-8) and name (from 11).</summary>
    Public Sub InjukSearch(wsRec As Object, con As Object, gubun As String, ByRef value As String)
        Dim v = Ask("환자 검색", "차트번호", "이름")
        If v Is Nothing OrElse v(0) = "" Then Return
        value = v(0).PadRight(8).Substring(0, 8) & "  " & v(1)
    End Sub

    ''' <summary>Diagnosis search: skFilter gets the name written to the cell, skCode the code.</summary>
    Public Sub SkSearch(wsRec As Object, con As Object, useYn As String, ByRef skFilter As String, ByRef skCode As String, find As String, ymd As String)
        Dim v = Ask("상병 검색", "상병코드", "상병명")
        If v Is Nothing OrElse v(0) = "" Then Return
        skCode = v(0)
        skFilter = v(1)
    End Sub
End Class
