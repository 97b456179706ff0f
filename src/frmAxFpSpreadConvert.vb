' Rebuilds a spreadsheet file loaded into the aSpr control as a new FarPoint SheetView, one cell
' at a time. SetSheet_FpSpread loads the file and sizes the sheet, then runs the border, value and
' height passes in that order. All of them share the SheetView field and the control's current
' Row/Col, which they set before reading any per-cell property. Private helpers turn the
' zero-based sheet positions into the control's one-based ones and unpack its Object
' out-parameters.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmAxFpSpreadConvert
    ''' <summary>
    ''' Holds the converted sheet for callers. It is replaced, not cleared, on each successful
    ''' SetSheet_FpSpread call.
    ''' </summary>
    Friend SheetView As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' The values are distinct powers of two, so sides can be OR-ed together into one value.
    ''' </summary>
    Enum axBorder
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    ''' <summary>
    ''' Each call replaces SheetView with a new sheet of MaxRows by MaxCols; a file the control
    ''' cannot load leaves it as it was (Nothing on a new form). Sheet indexes are
    ''' zero-based while the control is one-based, hence the +1 on every read.
    ''' </summary>
    Friend Sub SetSheet_FpSpread(axFileName As String)
        ' A failed load returns before SheetView is touched, so the field still holds the previous
        ' sheet.
        If aSpr.LoadFromFile(axFileName) = False Then Exit Sub

        SheetView = New FarPoint.Win.Spread.SheetView

        SheetView.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        ' Grid lines are switched off so that only borders copied from the source file are drawn.
        SheetView.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        SheetView.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        SheetView.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1

        SheetView.RowCount = aSpr.MaxRows
        SheetView.ColumnCount = aSpr.MaxCols

        SheetView.RowHeader.Visible = False
        SheetView.ColumnHeader.Visible = False

        For C As Integer = 0 To aSpr.MaxCols - 1
            ' Source widths are scaled by 8.6, so a column width of 10 becomes 86.
            SheetView.Columns(C).Width = CSng(aSpr.ColWidth(C + 1) * 8.6)
        Next
        For R As Integer = 0 To aSpr.MaxRows - 1
            ' Source heights are divided by 0.7, so a row height of 14 becomes 20.
            SheetView.Rows(R).Height = CSng(aSpr.RowHeight(R + 1) / 0.7)
        Next

        ' The order matters. SetHeight_FpSpread reads the span cells added by SetBorder_FpSpread
        ' and the image cell types set by SetValues_FpSpread.
        SetBorder_FpSpread()
        SetValues_FpSpread()
        SetHeight_FpSpread()
    End Sub
    Private Sub SetBorder_FpSpread()
        Dim nTotRows As Integer = aSpr.MaxRows
        Dim nTotCols As Integer = aSpr.MaxCols

        Dim tSheet As FarPoint.Win.Spread.SheetView

        For C As Integer = 0 To nTotCols - 1
            For R As Integer = 0 To nTotRows - 1
                Dim sRow As Integer = 0
                Dim sCol As Integer = 0
                Dim sRowCnt As Integer = 0
                Dim sColCnt As Integer = 0
                ' Gets the cell's span anchor as zero-based row and column, plus the span's row
                ' and column counts.
                GetCellSpan_ax(aSpr, R, C, sRow, sCol, sRowCnt, sColCnt)
                ' Only a span with nonzero row and column counts becomes a span cell, added once at
                ' its anchor cell.
                If sRowCnt <> 0 And sColCnt <> 0 And sRow = R And sCol = C Then
                    SheetView.AddSpanCell(R, C, sRowCnt, sColCnt)
                End If
                tSheet = SheetView
                If sRow = 0 Then sRow = R : If sCol = 0 Then sCol = C

                Dim tColor_Left As Color = Color.Empty
                If GetCellBorder_ax(aSpr, R, C, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexTop, tColor_Left) = True Then
                    Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Left), False, True, False, False)
                End If
                Dim tColor_Top As Color = Color.Empty
                If GetCellBorder_ax(aSpr, R, C, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexLeft, tColor_Top) = True Then
                    Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Top), True, False, False, False)
                End If
                ' A neighbor's border is used only when the cell's own border left the color
                ' Empty. This avoids setting the same edge twice.
                If R > 0 And tColor_Left = Color.Empty Then
                    If GetCellBorder_ax(aSpr, R - 1, C, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexBottom, tColor_Left) = True Then
                        Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Left), False, True, False, False)
                    End If
                End If
                If C > 0 And tColor_Top = Color.Empty Then
                    If GetCellBorder_ax(aSpr, R, C - 1, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexRight, tColor_Top) = True Then
                        Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Top), True, False, False, False)
                    End If
                End If
                ' Only the last row reads its own bottom border, and only the last column its own
                ' right border. No later cell will pick those edges up from a neighbor.
                If R = nTotRows - 1 Then
                    If GetCellBorder_ax(aSpr, R, C, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexBottom, tColor_Left) = True Then
                        Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Left), False, False, False, True)
                    End If
                End If
                If C = nTotCols - 1 Then
                    If GetCellBorder_ax(aSpr, R, C, FPSpreadADO.CellBorderIndexConstants.CellBorderIndexRight, tColor_Top) = True Then
                        Call modComSpread.BorderSet(SheetView, R, C, R, C, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.OneDot, tColor_Top), False, False, True, False)
                    End If
                End If

                ' BackColor on the control reports the current cell, so Row and Col must be moved
                ' to this cell before it is read.
                aSpr.Row = R + 1
                aSpr.Col = C + 1
                tSheet.Cells(R, C).BackColor = aSpr.BackColor

            Next
        Next
    End Sub
    Private Sub SetValues_FpSpread()
        Dim nTotRows As Integer = aSpr.MaxRows
        Dim tSheet As FarPoint.Win.Spread.SheetView

        Dim strCellTag As String
        Dim tFont As Font
        For C As Integer = 0 To aSpr.MaxCols - 1
            For R As Integer = 0 To nTotRows - 1
                aSpr.Row = R + 1
                aSpr.Col = C + 1
                strCellTag = Trim(aSpr.CellTag)
                tFont = aSpr.Font

                tSheet = SheetView
                ' Date cells get no cell type or value here, but they still receive alignment, tag
                ' and font below.
                If aSpr.CellType <> FPSpreadADO.CellTypeConstants.CellTypeDate Then
                    Select Case aSpr.CellType
                        Case FPSpreadADO.CellTypeConstants.CellTypeCheckBox
                            tSheet.Cells(R, C).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
                            ' Only the value "1" counts as checked. Any other value becomes False.
                            tSheet.Cells(R, C).Value = IIf(aSpr.Value = "1", True, False)
                        Case FPSpreadADO.CellTypeConstants.CellTypeEdit
                            ' Edit cells with blank text and no tag keep the sheet's default cell
                            ' type. Their text is still copied on the next line.
                            If Trim(aSpr.Text) = "" And strCellTag = "" Then
                            Else
                                Dim tText As New FarPoint.Win.Spread.CellType.TextCellType

                                tText.Multiline = aSpr.TypeEditMultiLine
                                ' A multiline editor always wraps. Otherwise the source's
                                ' word-wrap setting is kept.
                                tText.WordWrap = IIf(tText.Multiline = True, True, aSpr.TypeTextWordWrap)
                                tText.MaxLength = aSpr.TypeMaxEditLen
                                tSheet.Cells(R, C).CellType = tText
                            End If
                            tSheet.Cells(R, C).Value = aSpr.Text
                        Case FPSpreadADO.CellTypeConstants.CellTypePic, FPSpreadADO.CellTypeConstants.CellTypePicture
                            ' The control's stretch flag becomes image Style 1, and no stretch
                            ' becomes 0.
                            Dim nStretch As Integer = IIf(aSpr.TypePictStretch = True, 1, 0)
                            Dim Cell_Image As Image = aSpr.TypePictPicture
                            tSheet.Cells(R, C).CellType = New FarPoint.Win.Spread.CellType.ImageCellType() With {.Style = CShort(nStretch)}
                            tSheet.Cells(R, C).Value = Cell_Image
                        Case Else
                            tSheet.Cells(R, C).Value = aSpr.Text
                    End Select
                End If

                ' Alignments are matched by enum name. Any other name leaves the sheet's default
                ' alignment unchanged.
                Select Case aSpr.TypeHAlign.ToString
                    Case "TypeHAlignCenter"
                        tSheet.Cells(R, C).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                    Case "TypeHAlignLeft"
                        tSheet.Cells(R, C).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
                    Case "TypeHAlignRight"
                        tSheet.Cells(R, C).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                End Select

                Select Case aSpr.TypeVAlign.ToString
                    Case "TypeVAlignTop"
                        tSheet.Cells(R, C).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
                    Case "TypeVAlignCenter"
                        tSheet.Cells(R, C).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                    Case "TypeVAlignBottom"
                        tSheet.Cells(R, C).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
                End Select

                tSheet.Cells(R, C).Tag = strCellTag
                tSheet.Cells(R, C).Font = tFont
                tSheet = Nothing
            Next
        Next

    End Sub
    Private Sub SetHeight_FpSpread()
        ' The height ratio is read from BaseListR and passed to Clamp with bounds 1 and 2 before
        ' it is used below.
        Dim tRateAdd_Max As Double = Clamp(BaseListR.EMR서식.new클릭변환높이비율, 1, 2)

        With SheetView
            For R As Integer = 0 To .RowCount - 1
                Dim tSpanCell As FarPoint.Win.Spread.Model.CellRange
                Dim bSkipRow As Boolean = False
                ' A row is left at its copied height if any cell in it anchors a span over more
                ' than one column, or holds an image.
                For C As Integer = 0 To .ColumnCount - 1
                    tSpanCell = .GetSpanCell(R, C)
                    If tSpanCell IsNot Nothing Then
                        If tSpanCell.ColumnCount > 1 Then
                            bSkipRow = True
                            Exit For
                        End If
                    End If
                    Dim tType As FarPoint.Win.Spread.CellType.ICellType = .Cells(R, C).CellType
                    If tType IsNot Nothing AndAlso TypeOf tType Is FarPoint.Win.Spread.CellType.ImageCellType Then
                        bSkipRow = True
                        Exit For
                    End If
                Next
                If bSkipRow Then Continue For
                Dim nAdd_Height As Integer = CInt(.Rows(R).GetPreferredHeight)
                Dim nRow_Height As Integer = CInt(.Rows(R).Height)

                ' Rows only grow, never shrink. For example, a preferred height of 30 against a
                ' height of 20 with ratio 1.2 gives 36.
                If nAdd_Height > nRow_Height Then
                    Dim nSettingHeight As Single = nAdd_Height * tRateAdd_Max
                    .Rows(R).Height = nSettingHeight
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Takes zero-based positions and returns a zero-based anchor. The span counts are passed back
    ''' unchanged.
    ''' </summary>
    Private Sub GetCellSpan_ax(axSpread As AxFPSpreadADO.AxfpSpread, Row As Integer, Col As Integer, ByRef sRow As Integer, ByRef sCol As Integer, ByRef sRowCnt As Integer, ByRef sColCnt As Integer)
        Row += 1
        Col += 1
        Dim vCol As Object = Nothing
        Dim vRow As Object = Nothing
        Dim vColSpan As Object = Nothing
        Dim vRowSpan As Object = Nothing
        ' The control takes the column before the row.
        axSpread.GetCellSpan(Col, Row, vCol, vRow, vColSpan, vRowSpan)

        sRow = CInt(vRow) - 1
        sCol = CInt(vCol) - 1
        sRowCnt = CInt(vRowSpan)
        sColCnt = CInt(vColSpan)
    End Sub
    ''' <summary>
    ''' Returns True when the given side of the cell has a border style other than none, and passes
    ''' the border's color back through Color.
    ''' </summary>
    Private Function GetCellBorder_ax(axSpread As AxFPSpreadADO.AxfpSpread, Row As Integer, Col As Integer, Border As FPSpreadADO.CellBorderIndexConstants, ByRef Color As Color) As Boolean
        Row += 1
        Col += 1
        Dim ReturnColor As Object = Nothing
        Dim BorderStyle As Object = Nothing
        axSpread.GetCellBorder(Col, Row, Border, ReturnColor, BorderStyle)

        ' A negative OLE color value gives Color.Empty. Any other value is translated into a
        ' Color.
        If Val(ReturnColor.ToString) >= 0 Then
            Color = ColorTranslator.FromOle(CInt(ReturnColor))
        Else
            Color = Drawing.Color.Empty
        End If

        ' A none style always clears the color and returns False, whatever color was read.
        If CType(CInt(BorderStyle), FPSpreadADO.BorderStyleConstants).ToString = "BorderStyleNone" Then
            Color = Drawing.Color.Empty
            Return False
        Else
            Return True
        End If
    End Function

End Class
