' Handles the events of a form designer in which sprForm holds the printable layout, sprAttribute
' lists the attributes placed on it with their Row and Col coordinates, sprAttr is the list that
' attributes are picked from, sprProperty edits one attribute and sprFormList lists saved forms.
' Toolbar buttons and keyboard shortcuts both funnel into shared helpers such as SpreadCellAlign,
' SpreadCellLineBorder and ControlInsert, so one action behaves the same whichever way it is
' started. Inserting or removing a layout row must also shift the coordinates stored in
' sprAttribute, or those attributes would point at the wrong cells. Clicking a layout cell selects
' the attribute stored at the same coordinates, shows the context items that suit its cell type,
' and puts a cell reference ready for the formula panel. The formula panel remembers the cell that
' was active when it opened and writes the formula back to that cell.
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType

Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.clsSpread
Imports pelnodexModCommon.EMRFormData
Imports welneLor.clsEMRNewViewer

Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub btMiddle_Click(sender As Object, e As EventArgs) Handles btMiddle.Click
        SpreadCellAlign(eHA_HorizalAlign.VMiddle)
    End Sub

    Private Sub btRight_Click(sender As Object, e As EventArgs) Handles btRight.Click
        SpreadCellAlign(eHA_HorizalAlign.HRight)
    End Sub

    Private Sub btBottomLine_Click(sender As Object, e As EventArgs) Handles btBottomLine.Click
        ' The buttons pass 1 to draw a line and 0 to remove it, and the keyboard shortcuts in
        ' sprForm_KeyDown reach the same SpreadCellLineBorder through the eBorderAction_Add
        ' values.
        SpreadCellLineBorder(1, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
    End Sub

    Private Sub btBottomLineDel_Click(sender As Object, e As EventArgs) Handles btBottomLineDel.Click
        SpreadCellLineBorder(0, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
    End Sub

    Private Sub btLeftLine_Click(sender As Object, e As EventArgs) Handles btLeftLine.Click
        SpreadCellLineBorder(1, pelnodexModCommon.clsSpread.SpCellBorder.Left)
    End Sub

    Private Sub btLeftLineDel_Click(sender As Object, e As EventArgs) Handles btLeftLineDel.Click
        SpreadCellLineBorder(0, pelnodexModCommon.clsSpread.SpCellBorder.Left)
    End Sub

    Private Sub btOutLine_Click(sender As Object, e As EventArgs) Handles btOutLine.Click
        SpreadCellLineBorder(1, pelnodexModCommon.clsSpread.SpCellBorder.Outer)
    End Sub

    Private Sub btOutLineDel_Click(sender As Object, e As EventArgs) Handles btOutLineDel.Click
        SpreadCellLineBorder(0, pelnodexModCommon.clsSpread.SpCellBorder.Outer)
    End Sub

    Private Sub btRightLine_Click(sender As Object, e As EventArgs) Handles btRightLine.Click
        SpreadCellLineBorder(1, pelnodexModCommon.clsSpread.SpCellBorder.Right)
    End Sub

    Private Sub btRightLineDel_Click(sender As Object, e As EventArgs) Handles btRightLineDel.Click
        SpreadCellLineBorder(0, pelnodexModCommon.clsSpread.SpCellBorder.Right)
    End Sub

    Private Sub btTopLine_Click(sender As Object, e As EventArgs) Handles btTopLine.Click
        SpreadCellLineBorder(1, pelnodexModCommon.clsSpread.SpCellBorder.Top)
    End Sub

    Private Sub btTopLineDel_Click(sender As Object, e As EventArgs) Handles btTopLineDel.Click
        SpreadCellLineBorder(0, pelnodexModCommon.clsSpread.SpCellBorder.Top)
    End Sub

    ''' <summary>
    ''' Inserts one row at the active row, which pushes that row and every row below it down by one.
    ''' </summary>
    Private Sub btRowAdd_Click(sender As Object, e As EventArgs) Handles btRowAdd.Click
        Dim m As FarPoint.Win.Spread.SheetView
        Dim Row As Integer

        m = sprForm.ActiveSheet
        Row = m.ActiveRowIndex

        ' The new row takes index Row, so the row that was at Row is now at Row + 1.
        m.AddRows(Row, 1)

        ' Attributes on the shifted rows must follow them: with Row = 5, an attribute stored at
        ' row 5 moves to 6 and one at row 4 stays.
        Change_AttributeRowCol(Row, True, True)

        ' Called after the row count has changed, so it runs on the new rows.
        SpreadHeaderSet()
    End Sub

    ''' <summary>
    ''' Moves every stored attribute coordinate that is at or after Value by one, on the Row column
    ''' when RowLine is True and on the Col column otherwise, adding when Plus is True and
    ''' subtracting when it is False.
    ''' </summary>
    Private Sub Change_AttributeRowCol(Value As Integer, Optional RowLine As Boolean = False, Optional Plus As Boolean = False)
        Dim m As FarPoint.Win.Spread.SheetView
        Dim i As Integer
        Dim SRow As Integer
        Dim SCol As Integer

        ' Columns are found by header text ("항목", "Row", "Col"), whereas AttributeFind,
        ' cmdSummit_Click and sprAttribute_CellClick read the same values at fixed indexes 3 and
        ' 4, so reordering the columns affects those paths but not this one.
        m = sprAttribute.ActiveSheet
        For i = 0 To m.RowCount - 1
            ' Rows with an empty 항목 cell are left untouched, so blank trailing rows are never
            ' given a coordinate.
            If Trim(m.Cells(i, m.Columns("항목").Index).Value) = "" Then
            Else
                If RowLine = True Then
                    ' Val turns an empty or non-numeric cell into 0, so such a row counts as row 0
                    ' and shifts whenever Value is 0.
                    SRow = Val(m.Cells(i, m.Columns("Row").Index).Value)
                    If Value <= SRow Then
                        m.Cells(i, m.Columns("Row").Index).Value = SRow + IIf(Plus, 1, -1)
                    End If
                Else
                    SCol = Val(m.Cells(i, m.Columns("Col").Index).Value)
                    If Value <= SCol Then
                        m.Cells(i, m.Columns("Col").Index).Value = SCol + IIf(Plus, 1, -1)
                    End If
                End If
            End If
        Next

        m = Nothing
    End Sub

    ''' <summary>
    ''' Deletes the active layout row together with the attributes on it, then pulls the coordinates
    ''' of the attributes below it up by one.
    ''' </summary>
    Private Sub btRowDel_Click(sender As Object, e As EventArgs) Handles btRowDel.Click
        Dim m As FarPoint.Win.Spread.SheetView
        Dim Row As Integer

        m = sprForm.ActiveSheet
        Row = m.ActiveRowIndex
        ' Selects the whole row, from column 0 across all columns, so that AttributeClear works on
        ' that row.
        m.AddSelection(Row, 0, 1, m.ColumnCount)
        AttributeClear()

        ' Runs before RemoveRows while Row still names the deleted row: with Row = 5, an attribute
        ' stored at row 7 becomes row 6.
        Change_AttributeRowCol(Row, True, False)

        m.RemoveRows(Row, 1)
        m = Nothing

        SpreadHeaderSet()
    End Sub

    Private Sub btRowHeight_Click(sender As Object, e As EventArgs) Handles btRowHeight.Click
        SpreadRowHeight()
    End Sub

    Private Sub btSplit_Click(sender As Object, e As EventArgs) Handles btSplit.Click
        SpreadCellSpan(True)
    End Sub

    Private Sub btTextAreaBox_Click(sender As Object, e As EventArgs) Handles btTextAreaBox.Click
        ControlInsert("TextArea")
    End Sub

    Private Sub btTextBox_Click(sender As Object, e As EventArgs) Handles btTextBox.Click
        ControlInsert("Text")
    End Sub

    Private Sub btTop_Click(sender As Object, e As EventArgs) Handles btTop.Click
        SpreadCellAlign(eHA_HorizalAlign.VCenter)
    End Sub

    ''' <summary>
    ''' Discards the form being edited and reloads the form list and the attribute list.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        FormClear()
        MRFormListLoad()
        MRAttrsLoad()
    End Sub

    Private Sub Attribute등록_Click(sender As Object, e As EventArgs) Handles Attribute등록.Click
        Dim f As New FrmEMRAttr
        f.Show()
    End Sub

    ''' <summary>
    ''' Reloads the list after FormDelete so the deleted form no longer appears in it.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        FormDelete()
        MRFormListLoad()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposes the form at once instead of calling Close.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Toggles picPanel, but only once a form code has been entered.
    ''' </summary>
    Private Sub cmdForm_Click(sender As Object, e As EventArgs) Handles cmdForm.Click
        If Trim(txtMRFCode.Text) <> "" Then
            If picPanel.Visible = True Then
                picPanel.Visible = False
            Else
                ' Brought to the front before it is shown, so the panel is drawn over the controls
                ' that share its area.
                picPanel.BringToFront()
                picPanel.Visible = True
            End If
        End If
    End Sub

    Private Sub cmdLoad_Click(sender As Object, e As EventArgs) Handles cmdLoad.Click
        FileOpen()
    End Sub

    ''' <summary>
    ''' Prints sheet 0 of sprForm, or when Preview is True first shows frmPrintSetting, with headers
    ''' hidden and grid lines drawn white during the print, then restores the editing look.
    ''' </summary>
    Private Sub Print(Optional Preview As Boolean = False)
        Dim AllBorder As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.White)
        Dim RecoverBorder As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.LightGray)
        Dim mSheet As FarPoint.Win.Spread.SheetView

        mSheet = sprForm.ActiveSheet
        mSheet.ColumnHeader.Visible = False
        mSheet.RowHeader.Visible = False
        ' White grid lines disappear on white paper, so only the borders set on cells are printed.
        mSheet.HorizontalGridLine = AllBorder
        mSheet.VerticalGridLine = AllBorder

        Dim nLastRow As Integer
        Dim nLastCol As Integer

        nLastRow = mSheet.RowCount - 1
        nLastCol = mSheet.ColumnCount - 1
        ' A sheet with no rows or no columns skips this step, since the last-cell index would be
        ' -1.
        If nLastRow > -1 And nLastCol > -1 Then
            ' An empty bottom-right cell is given a single space so that the last row and column
            ' of the layout hold data.
            If mSheet.Cells(nLastRow, nLastCol).Value = "" Then
                mSheet.Cells(nLastRow, nLastCol).Value = " "
            End If
        End If


        mSheet = Nothing

        ' Print settings are applied before the preview dialog and before PrintSheet, so both use
        ' them.
        Call New clsEMRNewViewer().PrintInfoSetting(sprForm, sprForm.ActiveSheetIndex, Trim(txtMRFCode.Text), Preview, False, "", False)

        If Preview Then
            Dim f As New frmPrintSetting(sprForm.ActiveSheet, System.Windows.Forms.Cursor.Position)
            f.ShowDialog()
        End If

        ' Always prints sheet 0, whatever sheet is active.
        sprForm.PrintSheet(0)

        ' The sheet is fetched again because mSheet was released above; headers and LightGray grid
        ' lines return for editing.
        mSheet = sprForm.ActiveSheet
        mSheet.ColumnHeader.Visible = True
        mSheet.RowHeader.Visible = True
        mSheet.HorizontalGridLine = RecoverBorder
        mSheet.VerticalGridLine = RecoverBorder
    End Sub

    Private Sub cmdPreview_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click
        Print(True)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' Saves the form, then reloads the list while keeping the user's place in it.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If FormSave() Then
            ' Remember is taken on the list before it is cleared and reloaded, and its
            ' SortRows_End, SortRows_SetActiveCell and SortRows_SetViewPortTopRow calls must
            ' follow the reload so they restore the active row and the scroll position on the new
            ' list.
            Dim mRemember As New pelnodexModCommon.clsSpread.Remember(sprFormList.ActiveSheet, 1)

            mRemember.SortRows_Start(False)
            FormClear()
            MRFormListLoad()
            mRemember.SortRows_End(False)
            mRemember.SortRows_SetActiveCell(False)
            mRemember.SortRows_SetViewPortTopRow()
        End If
    End Sub

    ''' <summary>
    ''' Copies the coordinates and size edited in sprProperty back to the sprAttribute row that
    ''' lblRow names, then empties the property sheet.
    ''' </summary>
    Private Sub cmdSummit_Click(sender As Object, e As EventArgs) Handles cmdSummit.Click
        Dim nRow As Integer = -1
        Dim mAttr As New FormAttribute

        ' A non-numeric lblRow leaves nRow at -1, so no attribute row receives the values.
        If IsNumeric(lblRow.Text) = True Then
            nRow = lblRow.Text
        End If

        If nRow >= 0 Then
            mAttr = New FormAttribute
            With sprProperty.ActiveSheet
                ' The property sheet keeps one value per row in column 1: name, type, input type,
                ' row, column and size in rows 0 to 5.
                mAttr.Name = Trim(.Cells(0, 1).Value)
                mAttr.Type = Trim(.Cells(1, 1).Value)
                mAttr.inputType = Trim(.Cells(2, 1).Value)
                mAttr.Row = 0
                ' A non-numeric entry becomes 0 rather than failing; for example Row "3" and Col
                ' "x" give Row 3 and Col 0.
                If IsNumeric(.Cells(3, 1).Value) = True Then
                    mAttr.Row = CLng(.Cells(3, 1).Value)
                End If
                mAttr.Col = 0
                If IsNumeric(.Cells(4, 1).Value) = True Then
                    mAttr.Col = CLng(.Cells(4, 1).Value)
                End If

                mAttr.Size = 0
                If IsNumeric(.Cells(5, 1).Value) = True Then
                    mAttr.Size = CLng(.Cells(5, 1).Value)
                End If

            End With

            With sprAttribute.ActiveSheet
                ' Only Row, Col and Size are written back, into columns 3, 4 and 5 of the
                ' attribute row; with lblRow "4" and Row "3", cell (4, 3) becomes 3.
                .Cells(nRow, 3).Value = mAttr.Row
                .Cells(nRow, 4).Value = mAttr.Col
                .Cells(nRow, 5).Value = mAttr.Size
            End With

            With sprProperty.ActiveSheet
                If .RowCount > 0 Then
                    ' Clearing the sheet also clears the values, so a second submit without a new
                    ' selection writes zeros.
                    .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Adds the double-clicked entry of sprAttr to the form's attributes, once a form code exists
    ''' and only if the entry has a code and is not already on the form.
    ''' </summary>
    Private Sub sprAttr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAttr.CellDoubleClick
        Dim mAttr As New FormAttribute

        If Trim(Trim(txtMRFCode.Text)) = "" Then
            Call Msg("서식코드를 입력하고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        mAttr = New pelnodexModCommon.EMRFormData.FormAttribute

        With sprAttr.ActiveSheet
            ' The source list keeps the values in columns 0 to 5: mrdName, Name, mraCode, Type,
            ' Size and MultiLine.
            mAttr.mrdName = Trim(.GetText(e.Row, 0))
            mAttr.Name = Trim(.GetText(e.Row, 1))
            mAttr.mraCode = Trim(.GetText(e.Row, 2))
            mAttr.Type = Trim(.GetText(e.Row, 3))
            mAttr.Size = 0
            If IsNumeric(.GetText(e.Row, 4)) Then
                mAttr.Size = CInt(.GetText(e.Row, 4))
            End If
            mAttr.MultiLine = Trim(.GetText(e.Row, 5))
            ' UCase lets "text" and "Text" match too; a text attribute whose MultiLine is "1"
            ' becomes TEXTAREA, and inputType copies the final type.
            Select Case UCase(mAttr.Type)
                Case "TEXT"
                    If Trim(mAttr.MultiLine) = "1" Then
                        mAttr.Type = "TEXTAREA"
                    End If
            End Select
            mAttr.inputType = mAttr.Type

        End With

        If Trim(mAttr.mraCode) <> "" Then
            If AttrbuteExist(mAttr) Then
                Call Msg("이미 추가된 항목입니다.!!", MessageBoxButtons.OK, 1, "")
            Else
                ' AttributeSpreadAdd runs only when AttrAdd returns 1, so a failed add leaves
                ' sprAttribute unchanged.
                If AttrAdd(mAttr, -1, -1) = 1 Then
                    AttributeSpreadAdd(mAttr)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A right click on a column header opens the search over that column of sprAttr; any other
    ''' click loads the clicked attribute row into the property editor.
    ''' </summary>
    Private Sub sprAttribute_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprAttribute.CellClick
        Dim mSheet As FarPoint.Win.Spread.SheetView
        Dim mAttr As New FormAttribute

        mSheet = sprAttribute.ActiveSheet
        If e.ColumnHeader = True AndAlso e.Button = Windows.Forms.MouseButtons.Right Then
            Call SprSearchShow(sprAttr, 0, e.Column, mSheet.ColumnHeader.Cells(0, e.Column).Text)
        Else
            mSheet = Nothing

            With sprAttribute.ActiveSheet
                ' The attribute sheet keeps Name, Type and inputType in columns 0 to 2 and Row,
                ' Col and Size in 3 to 5, with non-numeric values read as 0.
                mAttr.Name = Trim(.GetText(e.Row, 0))
                mAttr.Type = Trim(.GetText(e.Row, 1))
                mAttr.inputType = Trim(.GetText(e.Row, 2))

                mAttr.Row = 0
                If IsNumeric(.GetText(e.Row, 3)) Then
                    mAttr.Row = CLng(.GetText(e.Row, 3))
                End If
                mAttr.Col = 0
                If IsNumeric(.GetText(e.Row, 4)) Then
                    mAttr.Col = CLng(.GetText(e.Row, 4))
                End If
                mAttr.Size = 0
                If IsNumeric(.GetText(e.Row, 5)) Then
                    mAttr.Size = CLng(.GetText(e.Row, 5))
                End If
            End With

            ' Rows without a name do not reach AttrInProperty, so clicking a blank row leaves the
            ' property sheet as it was.
            If Trim(mAttr.Name) <> "" Then
                ' e.Row goes along with the attribute, and cmdSummit_Click later reads a row
                ' number back from lblRow.
                Call AttrInProperty(mAttr, e.Row)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks for the first attribute whose stored row and column equal Row and Col, selects it and
    ''' scrolls it to the top of sprAttribute; it returns True and sets refRow to its index, or
    ''' returns False and leaves refRow unchanged.
    ''' </summary>
    Private Function AttributeFind(Row As Integer, Col As Integer, Optional ByRef refRow As Integer = -1) As Object
        Dim Sheet As FarPoint.Win.Spread.SheetView
        Dim i As Integer
        Dim LastRow As Integer
        Dim rRow As Integer
        Dim rCol As Integer

        Sheet = sprAttribute.Sheets(0)
        ' Scans rows 0 to the last row holding data; if that call gives -1 the loop does not run
        ' and the result is False.
        LastRow = Sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        For i = 0 To LastRow
            ' Val reads an empty coordinate as 0, so for Row = 0 and Col = 0 a row with blank
            ' coordinates can match.
            rRow = Val(Sheet.Cells(i, 3).Value)
            rCol = Val(Sheet.Cells(i, 4).Value)
            If Row = rRow AndAlso Col = rCol Then
                Sheet.SetActiveCell(i, 0)
                sprAttribute.SetViewportTopRow(0, i)
                refRow = i
                Return True
            End If
        Next

        Sheet = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Selects the attribute stored at the clicked cell, shows only the context items that fit the
    ''' cell's type, and fills txtFormulaPoint with a reference to the cell.
    ''' </summary>
    Private Sub sprForm_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprForm.CellClick
        Dim Sheet As FarPoint.Win.Spread.SheetView
        Dim Row As Integer
        Dim Col As Integer
        Dim nRow As Integer

        Sheet = sprForm.ActiveSheet
        ' An empty sheet has no cell to inspect, so nothing changes.
        If Sheet.RowCount = 0 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click makes the clicked cell active first, so the context items act on that
            ' cell.
            Sheet.SetActiveCell(e.Row, e.Column)
        End If

        Row = e.Row
        Col = e.Column

        Dim rRow As Integer = Row
        Dim rCol As Integer = Col
        nRow = -1

        AttributeFind(rRow, rCol, nRow)

        ' Every item is hidden first, so items shown for a previous cell never stay visible.
        Label.Visible = False
        이미지추가.Visible = False
        이미지초기화.Visible = False
        콤보박스설정.Visible = False

        Dim celltype As String = ""
        If Sheet.Cells(Row, Col).CellType Is Nothing Then
            Label.Visible = True
        Else
            celltype = Sheet.Cells(Row, Col).CellType.ToString

            ' The cell type is compared by its string form; image and empty cell types get the
            ' image items as well as Label.
            If celltype = "ImageCellType" Or celltype = "EmptyCellType" Then
                Label.Visible = True
                이미지추가.Visible = True
                이미지초기화.Visible = True
            Else
                Dim combobox As ComboBoxCellType = TryCast(Sheet.Cells(Row, Col).CellType, ComboBoxCellType)

                ' Only combo box cells show the combo item, and its Tag carries the clicked cell
                ' for the handler that edits it.
                If Not combobox Is Nothing Then
                    콤보박스설정.Tag = Sheet.Cells(Row, Col)
                    콤보박스설정.Visible = True

                Else
                    Label.Visible = True

                End If

            End If
        End If

        Sheet = Nothing

        ' Taken from the clicked cell, so btnFormulaPointAdd_Click can insert a reference to it
        ' into the formula.
        txtFormulaPoint.Text = CellFormulaStr(e.Row, e.Column)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the layout: Ctrl+Alt with the number pad removes borders, Alt with
    ''' letters or digits aligns, merges, colours, draws or removes borders and inserts fields, and
    ''' Ctrl with digits or the number pad inserts guardian fields or draws borders.
    ''' </summary>
    Private Sub sprForm_KeyDown(sender As Object, e As KeyEventArgs) Handles sprForm.KeyDown
        ' Ctrl+Alt must be tested first, because the Alt-only and Ctrl-only branches below would
        ' also accept the combined keys.
        If e.Control = True And e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.NumPad4
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Left)
                Case Keys.NumPad6
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Right)
                Case Keys.NumPad8
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Top)
                Case Keys.NumPad2
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
                Case Keys.NumPad5
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Outer)
            End Select
        ElseIf e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.A
                    Call SpreadCellAlign(eHA_HorizalAlign.HLeft)
                Case Keys.S
                    Call SpreadCellAlign(eHA_HorizalAlign.HCenter)
                Case Keys.D
                    Call SpreadCellAlign(eHA_HorizalAlign.HRight)
                Case Keys.F
                    Call SpreadCellAlign(eHA_HorizalAlign.VCenter)
                Case Keys.G
                    Call SpreadCellAlign(eHA_HorizalAlign.VMiddle)
                Case Keys.H
                    Call SpreadCellAlign(eHA_HorizalAlign.VBottom)
                Case Keys.Z
                    ' Alt+Z calls SpreadCellSpan with False and Alt+X with True, which is the
                    ' value btSplit_Click passes.
                    Call SpreadCellSpan(False)
                Case Keys.X
                    Call SpreadCellSpan(True)
                Case Keys.C
                    Call SpreadCellFont()
                Case Keys.V
                    Call SpreadCellColor(1)
                Case Keys.B
                    Call SpreadCellColor(2)

                Case Keys.Q
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Left)
                Case Keys.W
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Right)
                Case Keys.E
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Top)
                Case Keys.R
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
                Case Keys.T
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Outer)

                Case Keys.Y
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Left)
                Case Keys.U
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Right)
                Case Keys.I
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Top)
                Case Keys.O
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
                Case Keys.P
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.NoAction, pelnodexModCommon.clsSpread.SpCellBorder.Outer)

                Case Keys.N
                    Call ControlInsert("Text")
                Case Keys.M
                    Call ControlInsert("TextArea")
                Case Keys.Oemcomma
                    Call ControlInsert("Check")
                Case Keys.OemPeriod
                    Call ControlInsert("Image")

                Case Keys.D1
                    Call ControlInsert("SKCODE")
                Case Keys.D2
                    Call ControlInsert("SKMYUNG")
                Case Keys.D3
                    Call ControlInsert("JYMYUNG")
                Case Keys.D4
                    Call ControlInsert("JYILTO")
                Case Keys.D5
                    Call ControlInsert("JYHAESU")
                Case Keys.D6
                    Call ControlInsert("JYCHONGTO")
                Case Keys.D7
                    Call ControlInsert("JYILTOHAESUCHONGTO")
                Case Keys.D8
                    Call ControlInsert("JYYONGBUP")
                Case Keys.D9
                    Call ControlInsert("JYYONGBUPNAME")

                ' Alt+L turns the active cell back into a plain text cell; it works on sheet 0,
                ' whatever sheet is active.
                Case Keys.L
                    Dim Sheet As FarPoint.Win.Spread.SheetView
                    Dim Row As Integer
                    Dim Col As Integer

                    Sheet = sprForm.Sheets(0)

                    Row = Sheet.ActiveRowIndex
                    Col = Sheet.ActiveColumnIndex

                    Sheet.Cells(Row, Col).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                    Sheet = Nothing

            End Select
        ElseIf e.Control = True Then
            Select Case e.KeyCode
                Case Keys.D1
                    Call ControlInsert("BOHONAME")
                Case Keys.D2
                    Call ControlInsert("BOHOTEL")
                Case Keys.D3
                    Call ControlInsert("BOHOKWANGE")

                Case Keys.NumPad4
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Left)
                Case Keys.NumPad6
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Right)
                Case Keys.NumPad8
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Top)
                Case Keys.NumPad2
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Bottom)
                Case Keys.NumPad5
                    Call SpreadCellLineBorder(pelnodexModCommon.clsSpread.eBorderAction_Add.Action, pelnodexModCommon.clsSpread.SpCellBorder.Outer)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Builds an attribute of the given type and passes it to AttrAdd with Row and Col, and returns
    ''' AttrAdd's result.
    ''' </summary>
    Private Function ControlInsert(attrType As String, Optional Row As Integer = -1, Optional Col As Integer = -1, Optional OnlyOne As Boolean = False) As Integer
        Dim Index As Integer
        Dim mAttr As New FormAttribute
        Dim result As Integer

        mAttr = New FormAttribute
        ' Names are made unique by a number from ControlIndexSeek, so a Text field with index 3 is
        ' named "Text3"; OnlyOne keeps the bare type name, as for the single QR code.
        If Not OnlyOne Then
            Index = ControlIndexSeek(attrType)
            mAttr.Name = attrType & Index
        Else
            mAttr.Name = attrType
        End If
        mAttr.Type = attrType
        mAttr.inputType = attrType
        mAttr.Size = 0
        ' Row and Col start at 0, and the check below reads them as they are after AttrAdd.
        mAttr.Row = 0
        mAttr.Col = 0
        mAttr.Items = ""

        result = AttrAdd(mAttr, Row, Col)
        ' The sprAttribute row is added only when AttrAdd returns 1 and AttributeNameCheck returns
        ' False for the name at that position, so an attribute already listed there is not listed
        ' twice.
        If result = 1 And AttributeNameCheck(mAttr.Row, mAttr.Col, mAttr.Name) = False Then
            AttributeSpreadAdd(mAttr)
        End If

        Return result
    End Function

    Private Sub btnRecordItem_Click(sender As Object, e As EventArgs) Handles btnSkCode.Click, btnSkMyung.Click, btnJYILTO.Click, btnJYHAESU.Click, btnJYCHONGTO.Click,
            btnJYILTOHAESUCHONGTO.Click, btnJYYONGBUP.Click, btnJYYONGBUPNAME.Click, btnBOHONAME.Click, btnBOHOTEL.Click, btnBOHOKWANGE.Click
        ' The name after "btn" is the field type, the same ones Alt+1..9 and Ctrl+1..3 insert: btnJYILTO inserts JYILTO.
        ControlInsert(UCase(Mid(sender.Name, 4)))
    End Sub

    Private Sub btnJinryo_Click(sender As Object, e As EventArgs) Handles btnJinryo.Click
        ControlInsert("JYMYUNG")
    End Sub

    Private Sub btnComboBox_Click(sender As Object, e As EventArgs) Handles btnComboBox.Click
        ControlInsert("ComboBox")
    End Sub

    Private Sub btnAttr직인_Click(sender As Object, e As EventArgs) Handles btnAttr직인.Click
        ControlInsert("Seal")
    End Sub

    Private Sub btnQRBarcode_Click(sender As Object, e As EventArgs) Handles btnQRBarcode.Click
        ControlInsert("QRBarcode", -1, -1, True)
    End Sub

    Private Sub btnPageBreak_Click(sender As Object, e As EventArgs) Handles btnPageBreak.Click
        ' Toggles a page break on the active row, so the same button both sets and removes it.
        With sprForm.ActiveSheet.Rows(sprForm.ActiveSheet.ActiveRowIndex)
            .PageBreak = Not .PageBreak
        End With
    End Sub

    Private Sub btnFormula_CheckedChanged(sender As Object, e As EventArgs) Handles btnFormula.CheckedChanged
        ' The null-conditional call leaves the box empty when there is no active cell.
        If btnFormula.Checked Then txtFormula.Text = sprForm.ActiveSheet.ActiveCell?.Formula
        pnlFormula.Visible = btnFormula.Checked
    End Sub

    Private Sub pnlFormula_VisibleChanged(sender As Object, e As EventArgs) Handles pnlFormula.VisibleChanged
        ' The formula belongs to the cell active when the panel opens; clicks on other cells then only give references.
        If pnlFormula.Visible Then txtFormula.Tag = New Point(sprForm.ActiveSheet.ActiveColumnIndex, sprForm.ActiveSheet.ActiveRowIndex)
    End Sub

    Private Sub btnFormulaAdd_Click(sender As Object, e As EventArgs) Handles btnFormulaAdd.Click
        ' Until the panel has been opened the Tag holds no Point, so nothing is written.
        If TypeOf txtFormula.Tag IsNot Point Then Exit Sub
        ' The Point stores the column in X and the row in Y, as set in pnlFormula_VisibleChanged.
        Dim target = CType(txtFormula.Tag, Point)
        ' The spread formula is kept without a leading "=", so "=SUM(A1:A3)" is stored as
        ' "SUM(A1:A3)"; Trim runs first, so a space before "=" does not stop the strip.
        sprForm.ActiveSheet.Cells(target.Y, target.X).Formula = Trim(txtFormula.Text).TrimStart("="c)
    End Sub

    Private Sub txtFormula_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormula.KeyDown
        If e.KeyCode = Keys.Enter Then btnFormulaAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Inserts at the caret the reference that sprForm_CellClick prepared, replacing any selected
    ''' text.
    ''' </summary>
    Private Sub btnFormulaPointAdd_Click(sender As Object, e As EventArgs) Handles btnFormulaPointAdd.Click
        txtFormula.SelectedText = txtFormulaPoint.Text
    End Sub

    Private Sub cmbFormula_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFormula.SelectedIndexChanged
        ' Index 0 is passed over, so choosing the first item inserts nothing; any other choice
        ' inserts the function name and an opening bracket.
        If cmbFormula.SelectedIndex > 0 Then txtFormula.SelectedText = cmbFormula.Text & "("
    End Sub

    Private Sub cmbYuhyo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYuhyo.SelectedIndexChanged
        ' Only the year, month and day periods (2 to 4) take a length.
        iiYuhyo.Enabled = cmbYuhyo.SelectedIndex >= 2 AndAlso cmbYuhyo.SelectedIndex <= 4
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' The workbook name combines a fixed prefix with the form name.
        pelnodexModComSpread.modComSpread.SaveExcel($"엑셀저장-{txtMRFName.Text}", sprForm, True)
    End Sub

    Private Sub btnAttrInfo_Click(sender As Object, e As EventArgs) Handles btnAttrInfo.Click
        Dim f As New FrmAttrInfo
        f.Show()
    End Sub

    Private Sub btnField_Click(sender As Object, e As EventArgs) Handles btnField.Click
        ' The form kind is the first character of the combo text; an empty choice stops with a
        ' message.
        Dim efGubun = Trim(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1))
        If efGubun = "" Then
            Msg("서식구분을 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Using disposes the field form when the block ends, and cmbField is reloaded afterwards
        ' so it shows any fields changed there.
        Using f As New FrmEMRField
            f.FormSetting(Trim(txtMRFCode.Text), efGubun)
        End Using
        FieldComboSet(cmbField, 1, efGubun)
    End Sub

    Private Sub btnBaseLoad_Click(sender As Object, e As EventArgs) Handles btnBaseLoad.Click
        ' Reads again what 기초등록, Attribute등록 and the field editor may have changed.
        MRAttrsLoad()
        clsMrfBase.BaseComboSet(cmbLClass, "서식분류")
        FieldComboSet(cmbFormGubun, 0, "")
    End Sub

    Private Sub cmdServerEMRManagement_Click(sender As Object, e As EventArgs) Handles cmdServerEMRManagement.Click
        Call New clsEMRNewViewer().ServerEMRFormEdit(mUsrR)
    End Sub

    Private Sub sprFormList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprFormList.ActiveSheetChanged
        ' FormloadChk keeps a sheet change from reloading the list while it is False.
        If FormloadChk Then MRFormListLoad()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprFormList.CellClick, sprAttr.CellClick
        ' A click on a column header opens the search over that column.
        Dim spr = DirectCast(sender, FarPoint.Win.Spread.FpSpread)
        If e.ColumnHeader Then SprSearchShow(spr, spr.ActiveSheetIndex, e.Column, spr.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
    End Sub

    ''' <summary>
    ''' Clears the editor first, then loads the double-clicked form by its ID in column 0 and code
    ''' in column 1; a row without a code leaves the editor empty.
    ''' </summary>
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprFormList.CellDoubleClick
        FormClear()

        If sprFormList.ActiveSheet.RowCount >= 0 Then
            Dim FormCode As String
            Dim ID As String
            Dim Sheet As FarPoint.Win.Spread.SheetView

            Sheet = sprFormList.ActiveSheet
            ID = Trim(Sheet.GetText(e.Row, 0))
            FormCode = Trim(Sheet.GetText(e.Row, 1))

            If Trim(FormCode) <> "" Then
                OneFormLoad(FormCode, ID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter loads the form with the typed code; when none is found, the code stays in the box for
    ''' a new form and focus moves to the name.
    ''' </summary>
    Private Sub txtMRFCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMRFCode.KeyDown
        Dim FormJCode As String

        Select Case e.KeyCode
            Case Keys.Enter
                FormJCode = Trim(txtMRFCode.Text)
                If Trim(FormJCode) <> "" Then
                    ' Numeric codes are padded to ten digits, so "123" looks up "0000000123";
                    ' other codes are looked up as typed, after trimming.
                    If IsNumeric(FormJCode) = True Then
                        FormJCode = Format(Val(FormJCode), "0000000000")
                    End If

                    If OneFormLoad(FormJCode, "") = False Then
                        txtMRFCode.Text = FormJCode
                        txtMRFName.Text = ""
                        txtMRFName.Focus()
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Delete removes the active attribute row after a confirmation, passing its stored coordinates
    ''' and its sheet row to AttributeDelete.
    ''' </summary>
    Private Sub sprAttribute_KeyDown(sender As Object, e As KeyEventArgs) Handles sprAttribute.KeyDown
        Dim Sheet As FarPoint.Win.Spread.SheetView
        Dim Row As Integer
        Dim lngRow As Integer
        Dim lngCol As Integer

        Sheet = sprAttribute.ActiveSheet
        Row = Sheet.ActiveRowIndex

        Select Case e.KeyCode
            Case Keys.Delete
                ' The key deletes the attribute row; the spread must not also clear the cell that moves up into its place.
                e.Handled = True
                Dim mName As String
                Dim mType As String

                mName = Sheet.GetText(Row, 0)
                mType = Sheet.GetText(Row, 1)

                ' Coordinates that are not numbers are passed as 0.
                lngRow = 0
                If IsNumeric(Sheet.GetText(Row, 3)) Then
                    lngRow = CLng(Sheet.GetText(Row, 3))
                End If
                lngCol = 0
                If IsNumeric(Sheet.GetText(Row, 4)) Then
                    lngCol = CLng(Sheet.GetText(Row, 4))
                End If

                ' Answering No leaves the attribute in place; e.Handled is already set, so the key
                ' does nothing else either.
                If Msg(mName & "을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                    Exit Sub
                End If

                AttributeDelete(lngRow, lngCol, Row)
        End Select

        Sheet = Nothing

    End Sub

    Private Sub 기초등록_Click(sender As Object, e As EventArgs) Handles 기초등록.Click
        Dim f As New FrmEMRBase
        f.Show()
    End Sub

    Private Sub 사용자별서식_Click(sender As Object, e As EventArgs) Handles 사용자별서식.Click
        Dim f As New FrmEMRUsersForm
        f.Show()
    End Sub

    Private Sub 용어등록_Click(sender As Object, e As EventArgs) Handles 용어등록.Click
        Dim f As New FrmEMRDic()
        f.Show()
    End Sub
End Class
