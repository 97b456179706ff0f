' Smaller shared pieces: form class tree (mrfbase), date and image helpers, combo extensions, a progress window.
Imports System.Runtime.CompilerServices

Namespace Global.pelnodexModCommon

    ''' <summary>The large/medium/small class tree of forms (mrfbase) with its display order.</summary>
    Public Class MrfBaseRepository

        ''' <summary>Writes one tree entry with its order numbers (an existing entry is replaced).</summary>
        Public Shared Sub Save(gubun As String, l As String, m As String, s As String, ldup As Integer, Optional mdup As Integer = 0, Optional sdup As Integer = 0)
            ModelDb.Execute("emr", "DELETE FROM mrfbase WHERE mrf_gubun = @g AND mrf_l = @l AND mrf_m = @m AND mrf_s = @s",
                            "@g", If(gubun, ""), "@l", If(l, ""), "@m", If(m, ""), "@s", If(s, ""))
            ModelDb.Execute("emr", "INSERT INTO mrfbase (mrf_gubun, mrf_l, mrf_m, mrf_s, mrf_ldup, mrf_mdup, mrf_sdup) VALUES (@g, @l, @m, @s, @ld, @md, @sd)",
                            "@g", If(gubun, ""), "@l", If(l, ""), "@m", If(m, ""), "@s", If(s, ""), "@ld", ldup, "@md", mdup, "@sd", sdup)
        End Sub

        ''' <summary>The order numbers for an entry: its stored ones, or the next free one at its level for a new entry.</summary>
        Public Shared Function GetDups(gubun As String, l As String, Optional m As String = Nothing, Optional s As String = Nothing) As Tuple(Of Integer, Integer, Integer)
            Dim ld = Dup("mrf_ldup", "mrf_gubun = @g AND mrf_l = @l", "mrf_gubun = @g", gubun, l, m, s)
            Dim md = If(String.IsNullOrEmpty(m), 0, Dup("mrf_mdup", "mrf_gubun = @g AND mrf_l = @l AND mrf_m = @m", "mrf_gubun = @g AND mrf_l = @l", gubun, l, m, s))
            Dim sd = If(String.IsNullOrEmpty(s), 0, Dup("mrf_sdup", "mrf_gubun = @g AND mrf_l = @l AND mrf_m = @m AND mrf_s = @s", "mrf_gubun = @g AND mrf_l = @l AND mrf_m = @m", gubun, l, m, s))
            Return Tuple.Create(ld, md, sd)
        End Function

        Private Shared Function Dup(col As String, own As String, level As String, g As String, l As String, m As String, s As String) As Integer
            Dim prms = New Object() {"@g", If(g, ""), "@l", If(l, ""), "@m", If(m, ""), "@s", If(s, "")}
            Dim v = ModelDb.Scalar("emr", "SELECT MAX(" & col & ") FROM mrfbase WHERE " & own, prms)
            If v IsNot Nothing Then Return CInt(v)
            v = ModelDb.Scalar("emr", "SELECT MAX(" & col & ") FROM mrfbase WHERE " & level, prms)
            Return If(v Is Nothing, 1, CInt(v) + 1)
        End Function
    End Class

    Partial Public Module modCommon
        ''' <summary>Markers of the class combos: MKText stands for "no upper class given".</summary>
        Public Class CmSubStandard
            Public Const MKText As String = ChrW(1)
        End Class

        ''' <summary>The code part (text before the first blank) of a "code name" combo text.</summary>
        Public Function CSComboString(cmb As Control) As String
            Dim t = Trim(If(cmb?.Text, ""))
            Dim i = t.IndexOf(" "c)
            Return If(i < 0, t, t.Substring(0, i))
        End Function

        ''' <summary>Counts the rows of <paramref name="table"/> that repeat another row exactly and logs them; returns that count.</summary>
        Public Function DuplicateStringSeek(con As MySql.Data.MySqlClient.MySqlConnection, db As String, table As String) As Integer
            Dim name = New String(If(table, "").Where(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "_"c).ToArray())
            Dim dt = My_SELECT(con, "SELECT * FROM " & name, db)
            Dim seen As New HashSet(Of String)
            Dim n = 0
            For Each r As DataRow In dt.Rows
                If Not seen.Add(String.Join(ChrW(1), r.ItemArray.Select(Function(x) If(IsDBNull(x), "", CStr(x))))) Then n += 1
            Next
            If n > 0 Then ErrLog2(name & ": " & n & " duplicate rows")
            Return n
        End Function

        ''' <summary>Lets the date inputs take dates up to the year 9999 ("9999-12-31" stands for an open end); the stand-in's
        ''' picker stops at its own ceiling and keeps a later date as text.</summary>
        Public Sub dtiSetMaxYear9999(inputs As IEnumerable(Of DevComponents.Editors.DateTimeAdv.DateTimeInput))
            Dim max = New Date(9999, 12, 31)
            If max > DateTimePicker.MaximumDateTime Then max = DateTimePicker.MaximumDateTime
            For Each d In inputs
                d.MaxDate = max
            Next
        End Sub
    End Module

    ''' <summary>Month ranges, as the hospital's monthly tables need them.</summary>
    Public Class DateUtils
        ''' <summary>The first day of every month from <paramref name="lastDay"/>'s month back to <paramref name="firstDay"/>'s month, newest first.</summary>
        Public Shared Iterator Function LoopMonthRangeDesc(lastDay As Date, firstDay As Date) As IEnumerable(Of Date)
            Dim m = New Date(lastDay.Year, lastDay.Month, 1)
            Dim stopAt = New Date(firstDay.Year, firstDay.Month, 1)
            While m >= stopAt
                Yield m
                m = m.AddMonths(-1)
            End While
        End Function
    End Class

End Namespace

Namespace Global.Utils

    Public Class ImageUtils
        Inherits ConvenientLib.Utils.ImageUtils
    End Class
End Namespace

Namespace Global.ConvenientLib.Utils
    Public Class ImageUtils
        ''' <summary>The image scaled down to fit <paramref name="maxWidth"/> x <paramref name="maxHeight"/> (never up unless
        ''' <paramref name="enlarge"/>), keeping its proportions when asked; the source is disposed when <paramref name="disposeSource"/>.</summary>
        Public Shared Function Resize(img As Image, maxWidth As Integer, maxHeight As Integer, keepRatio As Boolean, disposeSource As Boolean,
                                      Optional enlarge As Boolean = False) As Bitmap
            If img Is Nothing Then Return Nothing
            Dim w = maxWidth, h = maxHeight
            If keepRatio Then
                Dim r = Math.Min(maxWidth / img.Width, maxHeight / img.Height)
                If r > 1 AndAlso Not enlarge Then r = 1
                w = Math.Max(1, CInt(img.Width * r))
                h = Math.Max(1, CInt(img.Height * r))
            End If
            Dim bmp As New Bitmap(w, h)
            Using g = Graphics.FromImage(bmp)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.DrawImage(img, 0, 0, w, h)
            End Using
            If disposeSource Then img.Dispose()
            Return bmp
        End Function
    End Class
End Namespace

Namespace Global.DevExpressLib.ComboBoxEditL.Extensions
    ''' <summary>Item helpers of the DevExpress combo edit.</summary>
    Public Module ComboBoxEditExtensions
        <Extension>
        Public Sub AddItem(cmb As DevExpress.XtraEditors.ComboBoxEdit, item As Object)
            cmb.Properties.Items.Add(item)
        End Sub

        ''' <summary>The text of the chosen item ("" when none).</summary>
        <Extension>
        Public Function GetValue(cmb As DevExpress.XtraEditors.ComboBoxEdit) As String
            Return If(cmb.Text, "")
        End Function

        ''' <summary>Chooses the item whose text is <paramref name="value"/> (no item when none is).</summary>
        <Extension>
        Public Sub SetValue(cmb As DevExpress.XtraEditors.ComboBoxEdit, value As String)
            cmb.SelectedIndex = cmb.FindStringExact(If(value, ""))
        End Sub
    End Module
End Namespace
