' Drives an editing screen with two grids. The list grid on sprList shows each kind as a
' full-width header row followed by its detail rows. The item grid on sprItem holds an editable
' name column. Button, checkbox and combo handlers all call the IncompleteBaseController given
' through SetController, so it must be set before those events fire. The controller sends data
' back through LoadList, LoadData and SetComboBoxOfKind, while the _loaded flag stops reloads
' during combo refills.
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports pelnodexModComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class frmIncompleteBase
    Implements IIncompleteBase

    Private _cont As IncompleteBaseController
    Private ReadOnly Property Svl As SheetView
        Get
            Return sprList.Sheets(0)
        End Get
    End Property

    Private ReadOnly Property Sv As SheetView
        Get
            Return sprItem.Sheets(0)
        End Get
    End Property

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        _cont.Clear()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The list and the item grid are reloaded only after a successful save, passing False as
        ' the combo handler does.
        If _cont.Save() Then
            _cont.LoadList()
            _cont.LoadData(False)
        End If
    End Sub

    Private Sub sprItem_KeyDown(sender As Object, e As KeyEventArgs) Handles sprItem.KeyDown
        Select Case e.KeyCode
            Case Keys.Insert
                Sv.AddRows(Sv.ActiveRowIndex, 1)
            Case Keys.Delete
                If Sv.RowCount = 0 Then Exit Select
                Sv.RemoveRows(Sv.ActiveRowIndex, 1)
                ' Adding a row back after the removal keeps the row count unchanged, so a delete
                ' leaves an empty row at the bottom instead of shrinking the sheet.
                Sv.RowCount += 1
        End Select
    End Sub

    Sub New()
        InitializeComponent()         '화면 Design

        Svl.RowCount = 0

        ' Data binding shows the form-kind panel only while chkLi is checked.
        pnlFormKind.DataBindings.Add("Visible", chkLi, "Checked")

        _loaded = True
    End Sub

    Private _loaded As Boolean
    Public Property Kind As IncompleteBaseKind Implements IIncompleteBase.Kind
        Get
            ' Any state other than chkUl checked reads as 세부항목.
            Return If(chkUl.Checked, IncompleteBaseKind.서식종류, IncompleteBaseKind.세부항목)
        End Get
        Set(value As IncompleteBaseKind)
            If value = IncompleteBaseKind.서식종류 Then
                chkUl.Checked = True
            Else
                chkLi.Checked = True
            End If
        End Set
    End Property

    Public ReadOnly Property Title As String Implements IIncompleteBase.Title
        Get
            Return cmbKind.GetValue
        End Get
    End Property

    Public Sub SetController(controller As IncompleteBaseController) Implements IIncompleteBase.SetController
        _cont = controller
    End Sub

    Public Sub Clear() Implements IIncompleteBase.Clear
        Sv.ClearRange(0, 0, Sv.RowCount, Sv.ColumnCount, True)
    End Sub

    Public Function GetList() As List(Of String) Implements IIncompleteBase.GetList
        ' Names are trimmed, blank ones are skipped and the HashSet drops duplicates.
        Dim list As New HashSet(Of String)
        For i As Integer = 0 To Sv.RowCount - 1
            Dim data = Trim(Sv.CellX(i, "명칭").Value)
            If data = "" Then Continue For
            list.Add(data)
        Next
        Return list.ToList
    End Function

    Public Sub LoadData(list As List(Of String)) Implements IIncompleteBase.LoadData
        _cont.Clear()
        For i As Integer = 0 To list.Count - 1
            Sv.CellX(i, "명칭").Value = list(i)
        Next
    End Sub

    Public Sub SetComboBoxOfKind(list As List(Of String)) Implements IIncompleteBase.SetComboBoxOfKind
        ' Clearing the flag keeps cmbKind_SelectedIndexChanged from asking the controller to
        ' reload while the items are replaced and the selection is reset to -1.
        _loaded = False
        cmbKind.Properties.Items.Clear()

        list.ForEach(Sub(x)
                         cmbKind.AddItem(x)
                     End Sub)
        cmbKind.SelectedIndex = -1

        _loaded = True
    End Sub

    Private Sub chkLi_CheckedChanged(sender As Object, e As EventArgs) Handles chkLi.CheckedChanged, chkUl.CheckedChanged
        ' Both checkboxes share this handler, and events from a box being unchecked are ignored,
        ' so only a box turning on triggers a reload.
        If Not sender.Checked Then Exit Sub

        _cont.LoadData(True)
    End Sub

    Private Sub cmbKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind.SelectedIndexChanged
        If _loaded Then _cont.LoadData(False)
    End Sub

    Public Sub LoadList(uls As List(Of IncompleteUlModel)) Implements IIncompleteBase.LoadList
        Svl.RowCount = 0
        ' The grid gets one row per kind plus one per detail. For example, two kinds holding 3 and
        ' 1 details give 6 rows: a header at 0, details at 1–3, a header at 4 and a detail at 5.
        Svl.RowCount = uls.Count + uls.Sum(Function(x) x.LiList.Count)

        Dim j = 0

        For Each ulItem In uls
            Svl.CellX(j, "종류").Value = ulItem.Title
            ' Each kind's header row spans every column.
            Svl.AddSpanCell(j, 0, 1, Svl.ColumnCount)

            j += 1

            For Each liItem In ulItem.LiList
                Svl.CellX(j, "세부").Value = liItem.Kind
                j += 1
            Next
        Next
    End Sub
End Class
