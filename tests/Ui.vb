Imports System.Reflection

''' <summary>Answers the dialogs a screen opens while a test drives it, the way a user would: a timer
''' on the test's thread finds each open modal form (message boxes included), notes its text and
''' closes it with the answer the test chose.</summary>
Public Class Ui
    Implements IDisposable

    ''' <summary>Texts of the answered dialogs, in order.</summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>The answer given to the next dialogs.</summary>
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>When set, typed into the text box of each answered dialog (an input box) first.</summary>
    Public Typed As String
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            Dim body = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Seen.Add(If(body IsNot Nothing, CStr(body.GetValue(f)), f.Text))
            If Typed IsNot Nothing Then f.Controls.OfType(Of TextBox)().ToList().ForEach(Sub(t) t.Text = Typed)
            f.DialogResult = Answer
        Next
    End Sub

    ''' <summary>Lets the screen's own messages (paint, timers, posted calls) run for a moment.</summary>
    Public Shared Sub Pump(Optional ms As Integer = 200)
        Dim until = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>The file the default printer (README: cups-pdf, output in ~/PDF) makes of what <paramref name="print"/>
    ''' prints: its pages' sizes and turns (pdfinfo) and its text (pdftotext).</summary>
    Public Shared Function Printed(print As Action) As (Info As String, Text As String)
        Dim outDir = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        IO.Directory.CreateDirectory(outDir)
        Dim before = IO.Directory.GetFiles(outDir)
        print()
        Dim file As String = Nothing
        Dim until = Now.AddSeconds(60)
        Do While file Is Nothing AndAlso Now < until
            Threading.Thread.Sleep(500)
            file = IO.Directory.GetFiles(outDir).Except(before).FirstOrDefault()
        Loop
        Assert.NotNull(file)
        Threading.Thread.Sleep(1000)
        Dim tool = Function(name As String, args As String)
                       Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(name, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
                           Dim out = p.StandardOutput.ReadToEnd()
                           p.WaitForExit()
                           Return out
                       End Using
                   End Function
        Dim quoted = ChrW(34) & file & ChrW(34)
        Return (tool("pdfinfo", "-f 1 -l 99 " & quoted), tool("pdftotext", "-layout " & quoted & " -"))
    End Function

    ''' <summary>A click on a toolbar or menu item, raised where the item raises it.</summary>
    Public Shared Sub Click(item As DevComponents.DotNetBar.BaseItem)
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>A key pressed on the control, through its own key handling.</summary>
    Public Shared Sub Press(c As Control, Optional key As Keys = Keys.Enter)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Where the spread draws a cell of the sheet.</summary>
    Public Shared Function CellBounds(spr As FarPoint.Win.Spread.FpSpread, sheet As FarPoint.Win.Spread.SheetView, row As Integer, col As Integer) As Rectangle
        Return CType(GetType(FarPoint.Win.Spread.FpSpread).GetMethod("CellBounds", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(spr, {sheet, row, col}), Rectangle)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
