' A user control that lists SkSearchModel items in a Spread sheet, finds rows by typed text and
' reports a double-clicked row through OnSkSelected. It does not fetch data itself: a tab change
' or Search raises OnSearch, and the result comes back through LoadList. LoadList keeps each model
' in the Tag of column 0, so chkChange한영 can later rewrite the "명칭" column from KorMyung or
' EngMyung without reloading.
Imports FarPoint.Win.Spread

<System.ComponentModel.DefaultEvent("OnSkSelected")>
Public Class SkSearchControl
    Implements ISkSearchControl

    Public Event OnSearch() Implements ISkSearchControl.OnSearch
    Public Event OnSkSelected(sk_cd As String, sk_myung As String) Implements ISkSearchControl.OnSkSelected

    Private ReadOnly Property Sv As SheetView
        Get
            Return sprDataList.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' Enter searches from the row after the active one to the end. If nothing matches, a second
    ''' pass scans from row 0, so the whole sheet is covered once.
    ''' </summary>
    Private Sub txtSkSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSkSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim strFind = Trim(txtSkSearch.Text)
            Dim isLooped As Boolean = False
            Dim nextRow = Sv.ActiveRowIndex + 1

            ' When the active row is the last one (e.g. row 4 of 5), nextRow would be 5, so the
            ' search starts at row 0.
            If Sv.RowCount <= nextRow Then nextRow = 0
            Do While True
                If isLooped Then nextRow = 0
                For ii = nextRow To Sv.RowCount - 1
                    For Each fi In {"코드", "명칭"}
                        ' A match is a case-insensitive substring of the trimmed "코드" or "명칭"
                        ' cell. The first hit selects that cell and scrolls it to the top.
                        If InStr(Trim(Sv.Cells(ii, Sv.Columns(fi).Index).Value), strFind, CompareMethod.Text) > 0 Then
                            Sv.SetActiveCell(ii, Sv.Columns(fi).Index)
                            sprDataList.SetViewportTopRow(0, ii)
                            Exit Do
                        End If
                    Next
                Next
                If isLooped Then Exit Do
                isLooped = True
            Loop
        End If
    End Sub

    Private Function GetSkMyung(sk As SkSearchModel) As String
        If Not chkChange한영.Checked Then Return sk.KorMyung
        Return sk.EngMyung
    End Function

    Private Sub chkChange한영_CheckedChanged(sender As Object, e As EventArgs) Handles chkChange한영.CheckedChanged
        For i = 0 To Sv.RowCount - 1
            ' This relies on the model LoadList put in the Tag of column 0.
            Dim sk = CType(pelnodexModComSpread.CellX(Sv, i, 0).Tag, SkSearchModel)
            pelnodexModComSpread.CellX(Sv, i, "명칭").Value = GetSkMyung(sk)
        Next
    End Sub


    Private _info As InfoDto
    Public ReadOnly Property Info As InfoDto Implements ISkSearchControl.Info
        Get
            Return _info
        End Get
    End Property
    Public Sub SetDto(dto As InfoDto) Implements ISkSearchControl.SetDto
        _info = dto
    End Sub

    Dim _cont As SKSearchController = New SKSearchController(Me)
    Public Sub LoadList(skList As List(Of SkSearchModel)) Implements ISkSearchControl.LoadList
        ' Setting the count to 0 first drops the old rows before the new count is applied.
        Sv.RowCount = 0
        Sv.RowCount = skList.Count
        ' Nothing is 0 for Integer, so filling starts at row 0.
        Dim Index As Integer = Nothing
        For Each sk In skList
            pelnodexModComSpread.CellX(Sv, Index, 0).Tag = sk
            pelnodexModComSpread.CellX(Sv, Index, "코드").Value = sk.Code
            pelnodexModComSpread.CellX(Sv, Index, "명칭").Value = GetSkMyung(sk)
            pelnodexModComSpread.CellX(Sv, Index, "개시일자").Value = pelnodexModCommon.sFormat(sk.Ymd, "0000-00-00")
            Index += 1
        Next
    End Sub

    Public ReadOnly Property SearchAllSk As Boolean Implements ISkSearchControl.SearchAllSk
        Get
            ' This is true only when the selected tab's caption is exactly "전체 상병".
            Return tabSk.SelectedTab.Text = "전체 상병"
        End Get
    End Property

    <System.ComponentModel.DefaultValue(0)>
    Public Property SelectedTabIndex As Integer
        Get
            Return tabSk.SelectedTabIndex
        End Get
        Set(value As Integer)
            tabSk.SelectedTabIndex = value
        End Set
    End Property

    Private Sub tabSk_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabSk.SelectedTabChanged
        RaiseEvent OnSearch()
    End Sub

    Public Sub Search() Implements ISkSearchControl.Search
        RaiseEvent OnSearch()
    End Sub

    Private Sub sprDataList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprDataList.CellDoubleClick
        If e.ColumnHeader OrElse e.RowHeader Then Return
        ' The displayed text is read, so skMyung is in whichever language is currently shown.
        Dim skCd = pelnodexModComSpread.CellX(Sv, e.Row, "코드").Text.Trim
        Dim skMyung = pelnodexModComSpread.CellX(Sv, e.Row, "명칭").Text.Trim
        RaiseEvent OnSkSelected(skCd, skMyung)
    End Sub

End Class
