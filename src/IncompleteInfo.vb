''' <summary>
''' Shows a read-only grid of titled groups, each followed by its items with a check box, laid out
''' in bands of three columns that wrap when the rows run out. LoadInfo stores the groups, fits the
''' row count to the visible area, derives how many bands are needed, writes the cells, then ticks
''' the items listed in the second argument. Each check cell is tagged with its title and kind so
''' that those items can find it. The steps must run in that order, since the column count depends
''' on the row count and ticking depends on the tagged cells.
''' </summary>
Public Class IncompleteInfo

    Public Sub New()
        InitializeComponent()
        Sv.RowHeader.Visible = False
        Sv.ColumnHeader.Visible = False
    End Sub

    Private _uls As List(Of pelnodexModCommon.IncompleteUlModel)


    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return FpSpread1.Sheets(0)
        End Get
    End Property
    Private ReadOnly Property LineCount As Integer
        Get
            ' One line per group title plus one per item, so groups with 3 and 4 items need 9
            ' lines.
            Return _uls.Count + _uls.Sum(Function(x) x.LiList.Count)
        End Get
    End Property

    Private Function GetTagKey(title As String, kind As String) As String
        ' Key written by SetData and looked up by SetDataByWritten, so both must build it the same
        ' way.
        Return $"{title}^|{kind}"
    End Function

    Private Sub AddRows()
        Sv.RowCount = 0

        ' A large count first fills the viewport, then the count is cut back to the last visible
        ' row.
        Sv.RowCount = 100
        Sv.RowCount = FpSpread1.GetViewportBottomRow(0)
    End Sub

    Private Sub AddColumns()
        Sv.ColumnCount = 0
        ' Rounds up: 9 lines over 4 rows gives 8\4+1 = 3 bands, hence 9 columns.
        Dim n As Integer = (LineCount - 1) \ Sv.RowCount + 1
        n *= 3
        Dim bigFont As New Font("맑은 고딕", 10, FontStyle.Bold)
        Dim smallFont As New Font("맑은 고딕", 10)
        Sv.ColumnCount = n
        For i As Integer = 0 To n - 1 Step 3
            Sv.Columns(i).Width = 10
            Sv.Columns(i + 1).Width = 150

            Sv.Columns(i + 2).Width = 20
            Sv.Columns(i).Font = bigFont
            Sv.Columns(i + 1).Font = smallFont

            Sv.Columns(i).ForeColor = Color.DarkBlue
            Sv.Columns(i + 1).ForeColor = Color.FromArgb(28, 28, 28)

            Sv.Columns(i, i + 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
            Sv.Columns(i, i + 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Next
        Sv.Columns(0, Sv.ColumnCount - 1).Locked = True
    End Sub

    Private Sub SetData()
        Dim chkType As New FarPoint.Win.Spread.CellType.CheckBoxCellType With
            {
            .Picture = New FarPoint.Win.CheckBoxPicture With
                {
                .TrueDisabled = My.Resources.chkBlue1,
                .FalseDisabled = New Bitmap(1, 1)
                }
            }
        Dim row As Integer = 0
        Dim col As Integer = 0
        ' Moves down one row and, past the last row, wraps to the top of the next band.
        Dim lastScroll = New Action(
            Sub()
                row += 1
                If (Sv.RowCount = row) Then
                    row = 0
                    col += 3
                End If
            End Sub)

        For Each ul In _uls
            pelnodexModComSpread.modComSpread.CellX(Sv, row, col).Value = $"▣ {ul.Title}"
            ' The title spans its whole band.
            Sv.AddSpanCell(row, col, 1, 3)
            lastScroll.Invoke()

            For Each x In ul.LiList
                pelnodexModComSpread.modComSpread.CellX(Sv, row, col + 1).Value = $"• {x.Kind}"
                pelnodexModComSpread.modComSpread.CellX(Sv, row, col + 2).CellType = chkType
                pelnodexModComSpread.modComSpread.CellX(Sv, row, col + 2).Tag = GetTagKey(ul.Title, x.Kind)
                lastScroll.Invoke()
            Next


        Next
    End Sub

    Private Sub SetDataByWritten(duls As List(Of pelnodexModCommon.IncompleteDtUlModel))
        ' Nothing to tick when the list is null or empty.
        If ((If(duls?.Count, 0)) = 0) Then
            Return
        End If


        For Each dul In duls
            For Each dLi In dul.DtLiList
                Dim tag As String = GetTagKey(dul.Title, dLi.Kind)

                Dim cell = Sv.Cells(tag)
                ' Entries with no matching tagged cell are skipped.
                If (cell IsNot Nothing) Then
                    cell.Value = True
                End If
            Next
        Next
    End Sub
    Public Sub LoadInfo(uls As List(Of pelnodexModCommon.IncompleteUlModel), duls As List(Of pelnodexModCommon.IncompleteDtUlModel))
        _uls = uls

        AddRows()
        AddColumns()
        SetData()
        SetDataByWritten(duls)
    End Sub

End Class
