' Builds and edits a form layout held in FarPoint Spread grids. sprForm holds the layout cells,
' sprAttribute lists each placed field, and sprProperty shows one field's values. AttrAdd turns a
' cell into a typed input, with combo items read from the database, and writes the final Row/Col
' back into the caller's attribute so AttributeSpreadAdd can record them. AttributeClear finds
' each cell's row in the field list through AttributeCheck before AttributeDelete wipes both the
' cell and that row. FormClear resets every grid and control, and FormDelete removes a stored form
' by its code and then calls it.
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.IO

Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns 0 when AttributeCheck reports 0, after showing a message. Returns 2 when it reports
    ''' 2. Otherwise returns 1, including for types with no Case below. mAttr is ByRef, so the
    ''' caller sees any replaced Size and the final Row/Col.
    ''' </summary>
    Private Function AttrAdd(ByRef mAttr As pelnodexModCommon.EMRFormData.FormAttribute,
                             Optional ByVal Row As Integer = -1,
                             Optional ByVal Col As Integer = -1) As Integer
        With sprForm.ActiveSheet
            ' -1 means "use the active cell", so with the active cell at (3,5), AttrAdd(a) places
            ' the field at (3,5).
            Row = IIf(Row = -1, .ActiveRowIndex, Row)
            Col = IIf(Col = -1, .ActiveColumnIndex, Col)
            ' Passes -1 as the fourth argument, unlike AttributeClear, which passes a variable.
            ' Result 1 falls through to placement.
            Select Case AttributeCheck(Row, Col, mAttr.Type, -1)
                Case 0
                    Msg("빈 셀이 아닙니다.!!!", MessageBoxButtons.OK, 1, "")
                    AttrAdd = 0
                    Exit Function
                Case 1
                Case 2
                    AttrAdd = 2
                    Exit Function
            End Select

            '형식 속성일 경우에만 삭제하고 
            If mAttr.Type <> "QRBarcode" Then
                .Cells(Row, Col).CellType = Nothing
            End If

            ' The type is upper-cased first, so "Label" and "LABEL" take the same branch.
            Select Case UCase(mAttr.Type)
                Case "LABEL"
                    .Cells(Row, Col).CellType = New CellType.EmptyCellType
                    .Cells(Row, Col).Text = mAttr.Name
                    .Cells(Row, Col).Locked = True
                Case "TEXT"
                    '200325 오류개선.
                    Dim cell = New FarPoint.Win.Spread.CellType.TextCellType
                    .Cells(Row, Col).CellType = cell

                    ' Zero or over-10000 sizes become 100, so 0 gives 100, 20000 gives 100 and 500
                    ' is kept. Negative sizes pass through unchanged.
                    If mAttr.Size > 10000 Or mAttr.Size = 0 Then
                        mAttr.Size = 100
                    End If
                    cell.MaxLength = mAttr.Size

                    .Cells(Row, Col).Text = mAttr.Name

                Case "TEXTAREA"

                    Dim NewCellType As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
                    .Cells(Row, Col).CellType = NewCellType

                    NewCellType.Multiline = True
                    NewCellType.WordWrap = True
                    NewCellType.ScrollBars = ScrollBars.Vertical

                    ' Same rule as TEXT, but the default is 2000 for multiline areas.
                    If mAttr.Size > 10000 Or mAttr.Size = 0 Then
                        mAttr.Size = 2000
                    End If
                    NewCellType.MaxLength = mAttr.Size

                    .Cells(Row, Col).Text = mAttr.Name

                Case "CHECK"

                    Dim ChkType As New CellType.CheckBoxCellType

                    .Cells(Row, Col).CellType = ChkType
                    ' Check, button, image and seal cells keep the field name in Tag rather than
                    ' Text, because their cell types draw their own content.
                    .Cells(Row, Col).Tag() = mAttr.Name
                    'Message에 따라서 Caption 추가할 수 있도록..
                    ChkType.Caption = ""
                Case "BUTTON"
                    Dim NewCellType As CellType.ButtonCellType = New CellType.ButtonCellType

                    sprForm.ActiveSheet.Cells(Row, Col).CellType = NewCellType

                    sprForm.ActiveSheet.Cells(Row, Col).Tag() = mAttr.Name
                Case "IMAGE"
                    Dim NewCellType As CellType.ImageCellType = New CellType.ImageCellType
                    NewCellType.Style = FarPoint.Win.RenderStyle.Stretch
                    sprForm.ActiveSheet.Cells(Row, Col).CellType = NewCellType
                    sprForm.ActiveSheet.Cells(Row, Col).Tag() = mAttr.Name
                Case "SEAL"
                    Dim NewCellType As CellType.ImageCellType = New CellType.ImageCellType
                    NewCellType.Style = FarPoint.Win.RenderStyle.Tile
                    sprForm.ActiveSheet.Cells(Row, Col).CellType = NewCellType
                    sprForm.ActiveSheet.Cells(Row, Col).Tag() = mAttr.Name
                Case "NUMERIC"
                    Dim NewCellType As CellType.NumberCellType = New CellType.NumberCellType
                    NewCellType.FixedPoint = False
                    .Cells(Row, Col).CellType = NewCellType
                Case "DATE/TIME"
                    Dim cell As CellType.DateTimeCellType = New CellType.DateTimeCellType
                    .Cells(Row, Col).CellType = cell
                    cell.DateTimeFormat = CType(5, CellType.DateTimeFormat)
                ' GRID leaves the cell with its type cleared, yet Row/Col are still recorded.
                Case "GRID"
                Case "COMBO"
                    Dim cell As CellType.ComboBoxCellType = New CellType.ComboBoxCellType
                    Dim ListData As New List(Of String)
                    Dim sql As String
                    Dim dt As DataTable
                    Dim dr As DataRow

                    .Cells(Row, Col).CellType = cell
                    ' Backslashes and single quotes are doubled before the code is embedded in the
                    ' literal, so O'K is sent as O''K. Items come back in mrai_sequence order.
                    sql = String.Format(" SELECT mrai_item FROM mrattrsitem 
                               WHERE mrai_code = '{0}' 
                               ORDER BY mrai_sequence ", Replace(Replace(mAttr.mraCode, "\", "\\"), "'", "''"))
                    dt = My_SELECT(myCon, sql, "emr")

                    If dt.Rows.Count > 0 Then
                        For Each dr In dt.Rows
                            ' Concatenating with "" turns a DBNull item into an empty string.
                            ListData.Add(dr("mrai_item") & "")
                        Next
                    End If

                    dt.Dispose()
                    ' When no rows match, the combo gets an empty item array.
                    cell.Items = ListData.ToArray()
                ' These fixed-name types become plain text cells capped at 255 characters, with
                ' the name held in both Text and Tag.
                Case "SKCODE", "SKMYUNG", "JYMYUNG", "JYILTO", "JYHAESU", "JYCHONGTO", "JYILTOHAESUCHONGTO", "JYYONGBUP", "JYYONGBUPNAME", "BOHONAME", "BOHOTEL", "BOHOKWANGE"
                    Dim NewCellType As New FarPoint.Win.Spread.CellType.TextCellType
                    .Cells(Row, Col).CellType = NewCellType
                    NewCellType.MaxLength = 255
                    .Cells(Row, Col).Text = mAttr.Name
                    .Cells(Row, Col).Tag() = mAttr.Name
                ' Unlike COMBO, no items are loaded here; only the name is stored in Tag.
                Case "COMBOBOX"
                    Dim NewCellType As New CellType.ComboBoxCellType

                    sprForm.ActiveSheet.Cells(Row, Col).CellType = NewCellType
                    sprForm.ActiveSheet.Cells(Row, Col).Tag() = mAttr.Name
            End Select
            ' Set for every accepted type, so AttributeSpreadAdd can record the position.
            mAttr.Row = Row
            mAttr.Col = Col

        End With
        Return 1
    End Function

    ''' <summary>
    ''' Matches column 0 of sprAttr case-insensitively and stops at the first hit. An empty sheet
    ''' gives False.
    ''' </summary>
    Private Function AttrbuteExist(ByVal mAttr As pelnodexModCommon.EMRFormData.FormAttribute) As Boolean
        Dim iRow As Integer

        With sprAttr.ActiveSheet
            For iRow = 0 To .RowCount - 1
                If UCase(.Cells(iRow, 0).Value) = UCase(mAttr.Name) Then
                    AttrbuteExist = True
                    Exit Function
                End If
            Next
        End With

        AttrbuteExist = False
    End Function
    Private Sub btnAttibuteClear_Click(sender As Object, e As EventArgs) Handles btnAttibuteClear.Click
        AttributeClear()
    End Sub
    ''' <summary>
    ''' Returns inclusive bounds. A block selection at row 2, col 3 spanning 4 rows and 2 columns
    ''' gives sRow 2, eRow 5, sCol 3, eCol 4. Without a block, the active cell is used, widened by
    ''' its span: a cell at (10,0) spanning 3 columns gives eCol 2.
    ''' </summary>
    Private Function GetDictionary_SERowAndCol() As Dictionary(Of String, Integer)
        Dim sRow As Integer
        Dim sCol As Integer
        Dim eRow As Integer
        Dim eCol As Integer

        With sprForm.ActiveSheet
            If IsBlockedSpr(sprForm, sprForm.ActiveSheetIndex) Then
                ' Only the first selection range is used when several exist.
                With .GetSelection(0)
                    sRow = .Row
                    sCol = .Column
                    eRow = sRow + .RowCount - 1
                    eCol = sCol + .ColumnCount - 1
                End With
            Else
                sRow = .ActiveRowIndex
                sCol = .ActiveColumnIndex

                Dim spanCell As CellRange = .GetSpanCell(sRow, sCol)
                ' GetSpanCell returns Nothing for a cell that is not spanned, so the range is that
                ' single cell.
                If spanCell Is Nothing Then
                    eRow = sRow
                    eCol = sCol
                Else
                    eRow = sRow + spanCell.RowCount - 1
                    eCol = sCol + spanCell.ColumnCount - 1
                End If
            End If
        End With

        Return New Dictionary(Of String, Integer) From {
            {"sRow", sRow},
            {"eRow", eRow},
            {"sCol", sCol},
            {"eCol", eCol}
        }
    End Function

    Private Sub AttributeClear()
        Dim dic As Dictionary(Of String, Integer) = GetDictionary_SERowAndCol()
        Dim sRow As Integer = dic("sRow")
        Dim eRow As Integer = dic("eRow")
        Dim sCol As Integer = dic("sCol")
        Dim eCol As Integer = dic("eCol")

        For Row As Integer = sRow To eRow
            For Col As Integer = sCol To eCol
                ' Declared inside the loop so it resets to -1 for each cell. The lookup runs again
                ' after any earlier row removal, so a shifted index is never reused.
                Dim Attr_Row As Integer = -1
                AttributeCheck(Row, Col, "", Attr_Row) '속성 스프레드내에서의 해당 속성 위치
                AttributeDelete(Row, Col, Attr_Row)
            Next
        Next
    End Sub

    ''' <summary>
    ''' A row of sprAttribute is removed only when AttSprRow is above -1. The layout cell is always
    ''' reset.
    ''' </summary>
    Private Sub AttributeDelete(ByVal Row As Integer, ByVal Col As Integer, ByVal AttSprRow As Integer)

        If AttSprRow > -1 Then
            sprAttribute.ActiveSheet.RemoveRows(AttSprRow, 1)
        End If

        With sprForm.ActiveSheet
            .Cells(Row, Col).CellType = Nothing
            .Cells(Row, Col).Tag = ""
            .Cells(Row, Col).Text = ""
            .Cells(Row, Col).Formula = Nothing
            .Cells(Row, Col).CellPadding = New FarPoint.Win.Spread.CellPadding(0)
            ' The page break is cleared for the whole layout row, which also affects other cells
            ' in that row.
            .Rows(Row).PageBreak = False

        End With
    End Sub

    ''' <summary>
    ''' Appends after the last row holding data. With last data row 9 and RowCount 10, Row becomes
    ''' 10 and RowCount grows to 11. An empty sheet writes at row 0.
    ''' </summary>
    Private Sub AttributeSpreadAdd(ByVal mAttr As pelnodexModCommon.EMRFormData.FormAttribute)
        Dim Row As Integer

        With sprAttribute.ActiveSheet
            Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If Row >= .RowCount Then
                .RowCount = Row + 1
            End If

            ' Column order is name, type, input type, row, col, size, then items in column 7.
            ' Column 6 is left untouched. ControlIndexSeek reads columns 0 and 1.
            .Cells(Row, 0).Value = mAttr.Name
            .Cells(Row, 1).Value = mAttr.Type
            .Cells(Row, 2).Value = mAttr.inputType
            .Cells(Row, 3).Value = mAttr.Row
            .Cells(Row, 4).Value = mAttr.Col
            .Cells(Row, 5).Value = mAttr.Size
            .Cells(Row, 7).Value = mAttr.Items
        End With

    End Sub

    ''' <summary>
    ''' Fills the property grid with label/value pairs, then jumps the layout to the field.
    ''' Scrolling puts the field about 15 rows down, so a field at row 40 gives top row 25.
    ''' </summary>
    Private Sub AttrInProperty(ByVal mAttr As pelnodexModCommon.EMRFormData.FormAttribute, ByVal Row As Integer)
        Dim Formula As String

        Me.lblAttrName.Text = mAttr.Name
        Me.lblRow.Text = Row

        With sprProperty.ActiveSheet
            If .RowCount > 0 Then
                ' The final True clears only data, so formatting in the property grid stays.
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
            .Cells(0, 0).Value = "이름"
            .Cells(1, 0).Value = "형식"
            .Cells(2, 0).Value = "입력형식"
            .Cells(3, 0).Value = "행"
            .Cells(4, 0).Value = "열"
            .Cells(5, 0).Value = "크기"
            .Cells(6, 0).Value = "내용"

            .Cells(0, 1).Value = mAttr.Name
            .Cells(1, 1).Value = mAttr.Type
            .Cells(2, 1).Value = mAttr.inputType
            .Cells(3, 1).Value = mAttr.Row
            .Cells(4, 1).Value = mAttr.Col
            .Cells(5, 1).Value = mAttr.Size
            .Cells(6, 1).Value = mAttr.Items
        End With

        ' Any exception from moving, scrolling or reading the formula is swallowed, so the
        ' property grid stays filled.
        Try
            With sprForm.ActiveSheet
                .SetActiveCell(mAttr.Row, mAttr.Col)
                sprForm.SetViewportTopRow(0, mAttr.Row - 15)
                Formula = .Cells(mAttr.Row, mAttr.Col).Formula
                txtFormula.Text = Formula
                ' The formula panel shows only when the field's cell has a non-empty formula.
                Me.pnlFormula.Visible = IIf(Formula <> "", True, False)
            End With

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the border-style list with ten entries in a fixed order and selects the first,
    ''' "Solid".
    ''' </summary>
    Private Sub BorderComboSet()
        With cmbBorder.Items
            .Clear()
            .Add("Solid")
            .Add("Dash")
            .Add("Dot")
            .Add("Dash Dot")
            .Add("Dash Dot Dot")
            .Add("Fine Solid")
            .Add("Fine Dash")
            .Add("Fine Dot")
            .Add("Fine Dash Dot")
            .Add("Fine Dash Dot Dot")
        End With

        cmbBorder.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gives the next number for names like "Text3". It scans rows whose type equals attrType and
    ''' whose name starts with it, both checked case-insensitively. For TEXT rows named "Text1",
    ''' "Text4" and "TextMemo", the numeric suffixes give a maximum of 4, so it returns 5. With no
    ''' match it returns 1.
    ''' </summary>
    Private Function ControlIndexSeek(ByVal attrType As String) As Integer

        Dim AttrLen As Integer
        Dim Row As Integer
        Dim mraName As String
        Dim tmp As String
        Dim maxIndex As Integer

        AttrLen = Len(attrType)
        maxIndex = 0
        With sprAttribute.ActiveSheet
            For Row = 0 To .RowCount - 1

                mraName = Trim(.Cells(Row, 0).Value)

                If UCase(attrType) = UCase(.Cells(Row, 1).Value) _
                        And UCase(Strings.Left(mraName, AttrLen)) = UCase(attrType) Then

                    ' The text after the prefix is trimmed, so "Text 12" yields 12. Non-numeric
                    ' suffixes are ignored.
                    tmp = Trim(Mid(mraName, AttrLen + 1))

                    If IsNumeric(tmp) Then
                        If CLng(tmp) > maxIndex Then
                            maxIndex = CLng(tmp)
                        End If
                    End If

                End If
            Next
        End With
        '없을 경우 1 리턴

        maxIndex = maxIndex + 1
        ControlIndexSeek = maxIndex
    End Function
    ''' <summary>
    ''' The dialog result is not checked; loading continues only when Dir finds the chosen path.
    ''' Exceptions from loading are shown in a message box.
    ''' </summary>
    Private Sub FileOpen()
        Dim FileDialog As New System.Windows.Forms.OpenFileDialog

        Try
            With FileDialog
                .Title = "Open File"
                .Filter = "Form File|*.ss7|Excel File|*.xls|Excel 통합 문서|*.xlsx|All Files(*.*)|*.*"

                .ShowDialog()

                ' 취소
                If Dir(.FileName) = "" Then Exit Sub

                LoadFssFile(.FileName)


            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the layout to 55 rows by 50 columns of size 20, empties both side grids, and returns
    ''' every option control to its starting value.
    ''' </summary>
    Private Sub FormClear()
        Dim i As Integer
        Dim j As Integer

        With sprForm.ActiveSheet
            ' Zeroing both counts first discards all existing cells before the fixed size is set
            ' again.
            .RowCount = 0
            .ColumnCount = 0
            .RowCount = 55
            .ColumnCount = 50

            For i = 0 To 55 - 1
                .SetRowHeight(i, 20)
            Next

            For j = 0 To 50 - 1
                .SetColumnWidth(j, 20)
            Next

            .Cells(.RowCount - 1, .ColumnCount - 1).Value = ""

            SpreadHeaderSet()

        End With

        With sprAttribute.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        With sprProperty.ActiveSheet
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End If
        End With

        sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        sprForm.Sheets(0).GrayAreaBackColor = Color.White

        txtMRFCode.Text = ""
        txtMRFName.Text = ""
        lblAttrName.Text = ""
        lblRow.Text = ""
        cmbLClass.SelectedIndex = -1
        cmbMClass.SelectedIndex = -1
        cmbSClass.SelectedIndex = -1

        cmbKind.SelectedIndex = 0
        cmbPart.SelectedIndex = 0
        chkESign.Checked = False
        chkEssentiality.Checked = False
        chkDeficiency.Checked = False
        chkFidelity.Checked = False
        chkAllUse.Checked = False
        chkNotInquire.Checked = False
        chkInput.Checked = False

        cmbInscribeAuth.SelectedIndex = 0
        cmbInquireAuth.SelectedIndex = 0

        Me.dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        ' The validity end date defaults to 9999-12-31, while the start date is today.
        Me.dtpEymd.Value = "9999-12-31"

        chkBorder.Checked = False

        Me.picPanel.Visible = False

        cmbScanType.SelectedIndex = 1


        btnFormula.Checked = False

        chkOneDayOk.Checked = False

        cmbFormGubun.Text = ""
        cmbYuhyo.SelectedIndex = 0

        Me.iiYuhyo.Value = 0

        Me.chkNotAuto.Checked = False
        Me.chkNotSmartPrint.Checked = False

        txtRow.Text = CStr(-1)
        txtCol.Text = CStr(-1)

        cmbField.SelectedIndex = -1

        sprField2.Sheets(0).RowCount = 0


        Me.chkNotShrinkToFit.Checked = False

        ' Runs last, after every control has been reset.
        IncompleteFieldItem1.Clear()

    End Sub

    ''' <summary>
    ''' Needs both a code and a name before asking for confirmation. A numeric code is padded to ten
    ''' digits, so "123" becomes "0000000123" before the delete.
    ''' </summary>
    Private Sub FormDelete()
        Dim Sql As String = ""
        Dim mcCode As String
        Dim mcName As String

        mcCode = Trim(txtMRFCode.Text)
        mcName = Trim(txtMRFName.Text)

        If Trim(mcCode) = "" Then
            Msg("서식코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        ElseIf Trim(mcName) = "" Then
            Msg("서식명칭을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If IsNumeric(mcCode) Then
            mcCode = Format(Val(mcCode), "0000000000")
        End If


        'Message에 따라서 삭제할 수 있도록 하고..
        If Msg(mcName & "(" & mcCode & ")를(을) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If

        Try
            Sql = " DELETE FROM mrform "
            Sql = Sql & " WHERE mrf_code = '" & Replace(Replace(mcCode, "\", "\\"), "'", "''") & "' "

            ' Deletes every mrform row with that code. A failure is logged with the SQL text
            ' rather than shown.
            My_EXECUTE(myCon, Sql, "emr")

        Catch ex As Exception
            ErrLog2(Sql, True)
        End Try

        ' Runs even when the delete failed, because the exception is caught above. A No answer
        ' exits before reaching it.
        Call FormClear()
    End Sub
End Class
