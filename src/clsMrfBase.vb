' Fills a three-level cascade of combo boxes (large, middle, small) with values from the mrfbase
' table for one category value. Each box reloads its items when it gains focus, filtered by the
' trimmed texts of the boxes above it. When an upper box's text differs from the text last stored
' in its Tag, the lower boxes are emptied so their old choices do not remain. BaseComboSet picks
' the level from which optional arguments were passed and reselects the earlier value after
' reloading.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon
Imports pelnodexModCommon.csCombo
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Public Class clsMrfBase
    Dim Gubun As String
    Private WithEvents cmbL As Global.DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents cmbM As Global.DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents cmbS As Global.DevComponents.DotNetBar.Controls.ComboBoxEx

    ''' <summary>
    ''' The large box is filled at once, so it has items before it is first entered.
    ''' </summary>
    Public Sub New(Gubun As String, cmbL As ComboBoxEx, cmbM As ComboBoxEx, cmbS As ComboBoxEx)
        Me.Gubun = Gubun
        Me.cmbL = cmbL
        Me.cmbM = cmbM
        Me.cmbS = cmbS
        BaseComboSet(cmbL, Gubun)
    End Sub

    Private Sub cmbL_Enter(sender As Object, e As EventArgs) Handles cmbL.Enter
        BaseComboSet(cmbL, Gubun)
    End Sub
    Private Sub cmbM_Enter(sender As Object, e As EventArgs) Handles cmbM.Enter
        BaseComboSet(cmbM, Gubun, cmbL.Text.Trim)
    End Sub
    Private Sub cmbS_Enter(sender As Object, e As EventArgs) Handles cmbS.Enter
        BaseComboSet(cmbS, Gubun, cmbL.Text.Trim, cmbM.Text.Trim)
    End Sub
    Private Sub cmbL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbL.SelectedIndexChanged
        ' Tag holds the text from the previous selection change; it is Nothing on the first
        ' change, so that first selection never clears the lower boxes.
        Dim OldText = TryCast(cmbL.Tag, String)
        If Not OldText Is Nothing AndAlso OldText.ToString <> cmbL.Text Then
            cmbM.Items.Clear()
            cmbM.SelectedIndex = -1
            cmbM.Text = Nothing

            cmbS.Items.Clear()
            cmbS.SelectedIndex = -1
            cmbS.Text = Nothing
        End If
        cmbL.Tag = cmbL.Text
    End Sub
    Private Sub cmbM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbM.SelectedIndexChanged
        Dim OldText = TryCast(cmbM.Tag, String)
        If Not OldText Is Nothing AndAlso OldText.ToString <> cmbM.Text Then
            cmbS.Items.Clear()
            cmbS.SelectedIndex = -1
            cmbS.Text = Nothing
        End If
        cmbM.Tag = cmbM.Text
    End Sub


    Public Sub ComboEventSet(cmbL As ComboBoxEx, cmbM As ComboBoxEx, cmbS As ComboBoxEx)
    End Sub
    ''' <summary>
    ''' ChrW(1) marks an omitted argument, apart from empty text. With L omitted the large values
    ''' are listed; with L or M given but empty, only the blank item is left; with both non-empty
    ''' the small values are listed. Example: L="A" and M omitted gives level M with mrf_l='A'.
    ''' </summary>
    Public Shared Sub BaseComboSet(cmb As ComboBoxEx, Gubun As String, Optional L As String = ChrW(1), Optional M As String = ChrW(1))
        ' The current value is read before the items are cleared, so it can be selected again at
        ' the end.
        Dim returnVal As String = SelectedValue(cmb)
        Dim gbnS As String = "L"
        csCombo.ItemsClear(cmb)
        ' The blank first item stays even when the query is skipped.
        csCombo.ItemsAdd(cmb, "")

        If L = ChrW(1) Then
        ElseIf L = "" Then
            GoTo Skip
        Else
            gbnS = "M"
            If M = ChrW(1) Then
            ElseIf M = "" Then
                GoTo Skip
            Else
                gbnS = "S"
            End If
        End If

        Dim Sql As String = $" 
SELECT * FROM mrfbase 
WHERE mrf_gubun = '{MySqlHelper.EscapeString(Gubun)}' "
        Select Case gbnS
            Case "L"
                Sql &= $" 
AND mrf_l <> ''
AND mrf_m = ''
AND mrf_s = ''
ORDER BY mrf_ldup "
            Case "M"
                Sql &= $" 
AND mrf_l = '{MySqlHelper.EscapeString(L)}'
AND mrf_m <> ''
AND mrf_s = ''
ORDER BY mrf_mdup "
            Case "S"
                Sql &= $" 
AND mrf_l = '{MySqlHelper.EscapeString(L)}'
AND mrf_m = '{MySqlHelper.EscapeString(M)}'
AND mrf_s <> ''
ORDER BY mrf_sdup "
        End Select
        ' This lands after each case's ORDER BY, so rows with equal order values are then sorted
        ' by name.
        Sql &= ", mrf_l, mrf_m, mrf_s "
        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, Sql, "emr")
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim lVal As String = dr("mrf_l")
                Dim mVal As String = dr("mrf_m")
                Dim s As String = dr("mrf_s")
                Select Case gbnS
                    Case "L"
                        If lVal = "" Then GoTo SkipRow
                        csCombo.ItemsAdd(cmb, lVal, lVal)
                    Case "M"
                        If mVal = "" Then GoTo SkipRow
                        csCombo.ItemsAdd(cmb, mVal, mVal)
                    Case "S"
                        If s = "" Then GoTo SkipRow
                        csCombo.ItemsAdd(cmb, s, s)
                End Select
SkipRow:
            Next
        End If
        dt.Dispose()
        If returnVal <> "" Then csCombo.SelectedValue(cmb) = returnVal
Skip:
    End Sub
End Class
