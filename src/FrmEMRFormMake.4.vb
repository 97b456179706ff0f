' Saves the form being designed and loads the lists the designer works from. FormSave checks the
' inputs and turns check boxes and combos into flag strings. It writes the property XML and the
' sheet (.ss7) to temp folders, then writes the mrform row with the compressed sheet and the XML
' text. After that it stores the field list through FieldSave and renames the form in
' emrusersform. FieldSave, FieldLoad and the field-list handlers share sprField2, whose columns
' hold field name, row and column, and StoredFormCode gives them the same padded code FormSave
' uses.
Imports System.IO
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns False only when the code or name is blank, or when validity type 2 to 4 has a value
    ''' of 0 or less. Otherwise it saves and returns True. Headers and grid lines are switched off
    ''' before the sheet is saved, so the stored layout carries none, and they are switched back on
    ''' after the database writes.
    ''' </summary>
    Private Function FormSave() As Boolean

        Dim strSQL As String = ""
        Dim strSQL2 As String = ""
        Dim strFormCode As String
        Dim strFormName As String
        Dim strLClass As String
        Dim strMClass As String
        Dim strSClass As String
        Dim strKind As String
        Dim strPart As String
        Dim strESign As String
        Dim strEssentiality As String
        Dim strDeficiency As String
        Dim strFidelity As String
        Dim strAllUse As String
        ' Unlike the "0"/"1" flags below, this flag stores an empty string when unchecked.
        ' strOneDayOk ("Y"), strNotAuto and strCareClick follow the same pattern.
        Dim strNotInquire As String = If(chkNotInquire.Checked = True, "1", "")
        Dim strInput As String
        Dim strInscribeAuth As String
        Dim strInquireAuth As String
        Dim strSymd As String
        Dim strEymd As String

        Dim strFileName As String

        Dim strByte As Byte()

        Dim strBorder As String

        Dim xSheet1 As FarPoint.Win.Spread.SheetView
        Dim NewLine = New FarPoint.Win.Spread.GridLine(GridLineType.None)
        Dim oldLine = New GridLine(GridLineType.Flat, Color.LightGray)

        Dim strOneDayOk As String
        Dim strEfGubun As String
        Dim strYuhyo As String
        Dim intYuhyo As Integer
        Dim strNotAuto As String
        Dim strCareClick As String
        Dim strCellEdge As String
        Dim strNotSmartPrint As String
        Dim strScanType As String

        Dim strUl As String

        strFormCode = Trim(txtMRFCode.Text)
        strFormName = Trim(txtMRFName.Text)

        If Trim(strFormCode) = "" Then
            Msg("서식코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If Trim(strFormName) = "" Then
            Msg("서식명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' A numeric code is zero-padded to ten digits, so "123" becomes "0000000123". A code such
        ' as "A12" is kept as typed. StoredFormCode repeats this rule, so the field rows use the
        ' same key.
        If IsNumeric(strFormCode) Then strFormCode = Format(Val(strFormCode), "0000000000")

        strLClass = Trim(cmbLClass.Text)
        strMClass = Trim(cmbMClass.Text)
        strSClass = Trim(cmbSClass.Text)
        strKind = Trim(cmbKind.Text)
        strPart = Trim(cmbPart.Text)
        strESign = "0"
        If chkESign.Checked = True Then
            strESign = "1"
        End If
        strEssentiality = "0"
        If chkEssentiality.Checked = True Then
            strEssentiality = "1"
        End If
        strDeficiency = "0"
        If chkDeficiency.Checked = True Then
            strDeficiency = "1"
        End If
        strFidelity = "0"
        If chkFidelity.Checked = True Then
            strFidelity = "1"
        End If
        strAllUse = "0"
        If chkAllUse.Checked = True Then
            strAllUse = "1"
        End If
        strInput = "0"
        If chkInput.Checked = True Then
            strInput = "1"
        End If
        strInscribeAuth = Trim(cmbInscribeAuth.Text)
        strInquireAuth = Trim(cmbInquireAuth.Text)
        strSymd = Format(dtpSymd.Value, "yyyyMMdd")
        strEymd = Format(dtpEymd.Value, "yyyyMMdd")
        strBorder = "0"
        If chkBorder.Checked = True Then
            strBorder = "1"
        End If
        strOneDayOk = IIf(chkOneDayOk.Checked = True, "Y", "")
        ' Only the first character of the combo text is stored as the group, so each combo item
        ' must begin with its code.
        strEfGubun = Trim(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1))
        strYuhyo = Trim(Microsoft.VisualBasic.Left(cmbYuhyo.Text, 1))
        ' A first character that is not a positive number clears the type, for example a letter or
        ' a blank, for which Val gives 0.
        If Val(strYuhyo) <= 0 Then strYuhyo = ""
        intYuhyo = iiYuhyo.Value
        ' Types 2, 3 and 4 need a positive value from iiYuhyo, and any other type stores 0 as the
        ' value. A cleared type also stores 0, because Val("") is 0 and falls under Is <= 1. For
        ' example, type "3" with value 0 stops the save with a message, while type "1" with value
        ' 7 saves 0.
        Select Case Val(strYuhyo)
            Case Is <= 1, Is >= 5
                intYuhyo = 0
            Case 2, 3, 4
                If intYuhyo <= 0 Then
                    Msg("유효값이 0보다 작거나 같을 수 없습니다.", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
        End Select
        strNotAuto = IIf(chkNotAuto.Checked = True, "1", "")
        strCareClick = If(chkCareClick.Checked = True, "1", "")
        ' Two characters, first for allowing cell overflow and second for not shrinking to fit.
        ' For example, "10" means only overflow is checked.
        strCellEdge = If(chkAllowCellOverFlow.Checked, "1", "0") & If(chkNotShrinkToFit.Checked, "1", "0")
        ' Index 1 gives JPG and index 2 gives PNG. Index 0, no selection (-1) or any other index
        ' falls back to TIF.
        Select Case cmbScanType.SelectedIndex
            Case 1
                strScanType = "JPG"
            Case 2
                strScanType = "PNG"
            Case Else
                strScanType = "TIF"
        End Select
        strNotSmartPrint = If(chkNotSmartPrint.Checked = True, "1", "0")

        ' An old XML for the same code is removed first. The path XmlPropertySave returns is the
        ' one loaded into rtxtXml and later handed to DeleteFiles.
        strFileName = BasePath + "\temp\" + "F" + strFormCode + ".xml"
        If Dir(strFileName) <> "" Then Kill(strFileName)
        strFileName = XmlPropertySave(strFileName, strFormCode)

        ' The sheet file for this code is removed before sprForm writes it again.
        Dim strSaveSS As String = BasePath + "\temp\form\F" + strFormCode + ".ss7"
        If Dir(strSaveSS) <> "" Then Kill(strSaveSS)

        ' Protection, headers and grid lines are turned off, and the view is moved to the top-left
        ' cell before saving, so the .ss7 keeps this state.
        With sprForm.ActiveSheet
            .Protect = False
            .ColumnHeader.Visible = False
            .RowHeader.Visible = False
            .HorizontalGridLine = NewLine
            .VerticalGridLine = NewLine
            sprForm.EditModeReplace = True
            .SetActiveCell(0, 0)
            sprForm.SetViewportTopRow(0, 0)
            sprForm.SetViewportLeftColumn(0, 0)
            With sprForm.ActiveSheet.PrintInfo
                ' The check box and the printed border are inverted: a checked chkBorder
                ' (strBorder "1") prints without a border. The same flag is stored in mrf_etc1.
                If Trim(strBorder) = "1" Then
                    .ShowBorder = False
                Else
                    .ShowBorder = True
                End If
                .ShowColor = True
            End With
            sprForm.Save(strSaveSS, False)   ' 바이너리 변환후 DB에 SS7으로 올림...
        End With
        rtxtXml.Text = ""
        ' The XML is read into rtxtXml because both SQL paths store rtxtXml.Text in mrf_xml.
        rtxtXml.LoadFile(strFileName, RichTextBoxStreamType.PlainText)

        ' mrf_etc7 receives the cmbUl value only when the deficiency flag is set; otherwise it
        ' gets an empty string.
        strUl = If(strDeficiency = "1", cmbUl.GetValue, "")

        ' 양식을 문서서버로 전송 (Byte()로 변환)
        strByte = modCommon.CompressByte(strSaveSS)

        ' The existence check chooses the statement. With no row, REPLACE INTO writes every
        ' column, setting image, html, form, username, header and footer to NULL or empty, and
        ' margins, zoom and tofit to zero. With a row, UPDATE changes only the edited columns plus
        ' mrf_file and mrf_xml, so the print-layout columns keep their stored values.
        strSQL = " SELECT 1 FROM mrform"
        strSQL = strSQL & " WHERE mrf_code = '" & MySqlHelper.EscapeString(strFormCode) & "' "
        If My_SELECT(myCon, strSQL, "emr").Rows.Count = 0 Then
            strSQL = " REPLACE INTO mrform "
            strSQL = strSQL & "  ( mrf_code, mrf_name, mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass, mrf_kind, mrf_part, mrf_esign, mrf_essentiality, mrf_deficiency, mrf_fidelity, "
            strSQL = strSQL & " mrf_alluse, mrf_notinquire, mrf_input, mrf_inscribeauth, mrf_inquireauth, mrf_symd, mrf_eymd, mrf_image, mrf_file, mrf_html, mrf_xml, mrf_form, mrf_username, "
            strSQL = strSQL & " mrf_orientation, mrf_header, mrf_footer, mrf_margin_bottom, mrf_margin_left, mrf_margin_right, mrf_margin_top, mrf_zoom, mrf_tofit, "
            strSQL = strSQL & " mrf_efgubun, mrf_onedayoverlab, mrf_yuhyogubun, mrf_yuhyovalue, mrf_notsmartprint, mrf_etc1, mrf_etc2, mrf_etc3, mrf_etc4, mrf_etc5, mrf_etc6, mrf_etc7 ) "
            strSQL = strSQL & " VALUES ( "
            strSQL = strSQL & " '" & MySqlHelper.EscapeString(strFormCode) & "', '" & MySqlHelper.EscapeString(strFormName) & "', '" & MySqlHelper.EscapeString(strFormName) & "', '" & MySqlHelper.EscapeString(strLClass) & "', '" & MySqlHelper.EscapeString(strMClass) & "', '" & MySqlHelper.EscapeString(strSClass) & "', '" & MySqlHelper.EscapeString(strKind) & "', '" & MySqlHelper.EscapeString(strPart) & "', "
            strSQL = strSQL & " '" & strESign & "', '" & strEssentiality & "', '" & strDeficiency & "', '" & strFidelity & "', '" & strAllUse & "', '" & strNotInquire & "', '" & strInput & "', "
            ' On the first save, mrf_symd takes the dtpSymd date, as the UPDATE path does. The
            ' values must stay in the same order as the column list above.
            strSQL = strSQL & " '" & MySqlHelper.EscapeString(strInscribeAuth) & "', '" & MySqlHelper.EscapeString(strInquireAuth) & "', '" & strSymd & "', '" & strEymd & "', NULL, " & Blob_To_Str(strByte) & ", '', '" & MySqlHelper.EscapeString(rtxtXml.Text) & "', '', '', '', '', '', 0, 0, "
            strSQL = strSQL & " 0, 0, 0, '0', '" & MySqlHelper.EscapeString(strEfGubun) & "', '" & strOneDayOk & "', '" & MySqlHelper.EscapeString(strYuhyo) & "', " & intYuhyo & ", '" & strNotSmartPrint & "', '" & strBorder & "', '" & strScanType & "', '2', '" & strNotAuto & "', '" & strCareClick & "', '" & strCellEdge & "', '" & MySqlHelper.EscapeString(strUl & "") & "' ) "
            My_EXECUTE(myCon, strSQL, "emr")
        Else
            strSQL = " UPDATE mrform SET "
            strSQL = strSQL & " mrf_name = '" & MySqlHelper.EscapeString(strFormName) & "', "
            strSQL = strSQL & " mrf_formname = '" & MySqlHelper.EscapeString(strFormName) & "', "
            strSQL = strSQL & " mrf_lclass = '" & MySqlHelper.EscapeString(strLClass) & "', "
            strSQL = strSQL & " mrf_mclass = '" & MySqlHelper.EscapeString(strMClass) & "', "
            strSQL = strSQL & " mrf_sclass = '" & MySqlHelper.EscapeString(strSClass) & "', "
            strSQL = strSQL & " mrf_kind = '" & MySqlHelper.EscapeString(strKind) & "', "
            strSQL = strSQL & " mrf_part = '" & MySqlHelper.EscapeString(strPart) & "', "
            strSQL = strSQL & " mrf_esign = '" & strESign & "', "
            strSQL = strSQL & " mrf_essentiality = '" & strEssentiality & "', "
            strSQL = strSQL & " mrf_deficiency = '" & strDeficiency & "', "
            strSQL = strSQL & " mrf_fidelity = '" & strFidelity & "', "
            strSQL = strSQL & " mrf_alluse = '" & strAllUse & "', "
            strSQL = strSQL & " mrf_notinquire = '" & strNotInquire & "', "
            strSQL = strSQL & " mrf_input = '" & strInput & "', "
            strSQL = strSQL & " mrf_inscribeauth = '" & MySqlHelper.EscapeString(strInscribeAuth) & "', "
            strSQL = strSQL & " mrf_inquireauth = '" & MySqlHelper.EscapeString(strInquireAuth) & "', "
            strSQL = strSQL & " mrf_symd = '" & strSymd & "', "
            strSQL = strSQL & " mrf_eymd = '" & strEymd & "', "
            strSQL = strSQL & " mrf_efgubun = '" & MySqlHelper.EscapeString(strEfGubun) & "', "
            strSQL = strSQL & " mrf_onedayoverlab = '" & strOneDayOk & "', "
            strSQL = strSQL & " mrf_yuhyogubun = '" & MySqlHelper.EscapeString(strYuhyo) & "', "
            strSQL = strSQL & " mrf_yuhyovalue = " & intYuhyo & ", "
            strSQL = strSQL & " mrf_notsmartprint = '" & strNotSmartPrint & "', "
            strSQL = strSQL & " mrf_etc1 = '" & strBorder & "', "
            strSQL = strSQL & " mrf_etc2 = '" & strScanType & "', "
            ' mrf_etc3 is written as the fixed value '2' on both paths.
            strSQL = strSQL & " mrf_etc3 = '2', "
            strSQL = strSQL & " mrf_etc4 = '" & strNotAuto & "', "
            strSQL = strSQL & " mrf_etc5 = '" & strCareClick & "', "
            strSQL = strSQL & " mrf_etc6 = '" & strCellEdge & "', "
            strSQL = strSQL & " mrf_etc7 = '" & MySqlHelper.EscapeString(strUl & "") & "', "
            strSQL = strSQL & " mrf_file = " & Blob_To_Str(strByte) & ", "
            strSQL = strSQL & " mrf_xml = '" & MySqlHelper.EscapeString(rtxtXml.Text) & "' "
            strSQL = strSQL & " WHERE mrf_code = '" & MySqlHelper.EscapeString(strFormCode) & "' "
            My_EXECUTE(myCon, strSQL, "emr")

        End If

        ' FieldSave reads the code from txtMRFCode again through StoredFormCode, giving the same
        ' padded value used for mrform.
        FieldSave()
        IncompleteFieldItem1.Save()

        ' Renames the form in every emrusersform row that carries this code, so those rows show
        ' the new name.
        strSQL2 = " UPDATE emrusersform SET "
        strSQL2 = strSQL2 & " euf_mrfname = '" & MySqlHelper.EscapeString(strFormName) & "' "
        strSQL2 = strSQL2 & " WHERE euf_mrfcode = '" & MySqlHelper.EscapeString(strFormCode) & "' "
        My_EXECUTE(myCon, strSQL2, "emr")

        xSheet1 = sprForm.ActiveSheet

        ' Headers and light-gray grid lines return for editing once the file has been stored.
        xSheet1.ColumnHeader.Visible = True
        xSheet1.RowHeader.Visible = True
        xSheet1.HorizontalGridLine = oldLine
        xSheet1.VerticalGridLine = oldLine

        ' In VB a Nothing value compares equal to "", so an unset bottom-right cell also receives
        ' a single space. A cell that already holds text is left alone.
        If CType(xSheet1.Cells(xSheet1.RowCount - 1, xSheet1.ColumnCount - 1), Cell).Value = "" Then
            CType(xSheet1.Cells(xSheet1.RowCount - 1, xSheet1.ColumnCount - 1), Cell).Value = " "
        End If

        ' Only the XML path is passed for deletion; the .ss7 path is not.
        Call DeleteFiles(strFileName) '임시폴더에 만들어진 파일 삭제...

        Return True
    End Function

    ''' <summary>The form's code as it is stored (a numeric code padded to ten digits).</summary>
    Private Function StoredFormCode() As String
        Dim code = Trim(txtMRFCode.Text)
        Return If(IsNumeric(code), Format(Val(code), "0000000000"), code)
    End Function

    ''' <summary>
    ''' Stores the form's field list: one emrfield row per sprField2 row, ef_index 2, under the form's group
    ''' (the first character of cmbFormGubun), with the form code in ef_range1 and the cell's row and column
    ''' in ef_range2 and ef_range3; ef_dup keeps the list order. FrmEMRField renames and deletes these rows
    ''' with the group's fields.
    ''' </summary>
    Private Sub FieldSave()
        Dim mrfCode = StoredFormCode()
        Dim efGubun = Trim(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1))
        ' Old rows are deleted before the group check. Clearing the group therefore removes the
        ' form's fields without writing new ones.
        ModelDb.Execute("emr", "DELETE FROM emrfield WHERE ef_index = 2 AND ef_range1 = @m", "@m", mrfCode)
        If efGubun = "" Then Exit Sub
        Dim seq = 0
        With sprField2.Sheets(0)
            For i = 0 To .RowCount - 1
                ' Rows with a blank field name are skipped and take no sequence number, so ef_dup
                ' runs 0, 1, 2 and so on without gaps.
                If Trim(.GetText(i, 0)) = "" Then Continue For
                ModelDb.Execute("emr", "INSERT INTO emrfield (ef_index, ef_gubun, ef_dup, ef_fieldname, ef_range1, ef_range2, ef_range3) VALUES (2, @g, @d, @f, @m, @r, @c)",
                                "@g", efGubun, "@d", seq, "@f", Trim(.GetText(i, 0)), "@m", mrfCode, "@r", Trim(.GetText(i, 1)), "@c", Trim(.GetText(i, 2)))
                seq += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Refills sprField2 from the rows FieldSave wrote, in ef_dup order, so the list comes back in
    ''' saved order. The three selected columns map to field name, row and column. With no rows the
    ''' grid is emptied.
    ''' </summary>
    Private Sub FieldLoad()
        Dim dt = ModelDb.Query("emr", "SELECT ef_fieldname, ef_range2, ef_range3 FROM emrfield WHERE ef_index = 2 AND ef_range1 = @m ORDER BY ef_dup", "@m", StoredFormCode())
        With sprField2.Sheets(0)
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                For c = 0 To 2
                    .Cells(i, c).Value = Trim(dt.Rows(i)(c) & "")
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Refills the field combo for the current group character each time it gets focus, so a group
    ''' change shows at the next entry.
    ''' </summary>
    Private Sub cmbField_Enter(sender As Object, e As EventArgs) Handles cmbField.Enter
        FieldComboSet(cmbField, 1, Trim(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1)))
    End Sub

    Private Sub cmbFormGubun_TextChanged(sender As Object, e As EventArgs) Handles cmbFormGubun.TextChanged
        ' Fields belong to a group, so the field list is offered only once a group is chosen.
        pnlField.Enabled = Trim(Microsoft.VisualBasic.Left(cmbFormGubun.Text, 1)) <> ""
        ' When FormloadChk is set, the combo is refilled at once rather than waiting for focus.
        If FormloadChk Then cmbField_Enter(sender, e)
    End Sub

    Private Sub sprForm_MouseUp(sender As Object, e As MouseEventArgs) Handles sprForm.MouseUp
        ' The cell a field is added to is the one last clicked on the form.
        txtRow.Text = CStr(Sv.ActiveRowIndex)
        txtCol.Text = CStr(Sv.ActiveColumnIndex)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Nothing is added without a field name or with a negative row or column. Val of blank
        ' text is 0, so an empty row box adds the field at row 0.
        If Trim(cmbField.Text) = "" OrElse Val(txtRow.Text) < 0 OrElse Val(txtCol.Text) < 0 Then Exit Sub
        With sprField2.Sheets(0)
            .RowCount += 1
            .Cells(.RowCount - 1, 0).Value = Trim(cmbField.Text)
            .Cells(.RowCount - 1, 1).Value = Trim(txtRow.Text)
            .Cells(.RowCount - 1, 2).Value = Trim(txtCol.Text)
        End With
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and the sender picks the row above or below. All columns of
    ''' the two rows are swapped, which changes the order later saved as ef_dup. At the first or
    ''' last row, or with no active row, nothing happens.
    ''' </summary>
    Private Sub btnFieldUpDown_Click(sender As Object, e As EventArgs) Handles btnFieldUp.Click, btnFieldDown.Click
        With sprField2.Sheets(0)
            Dim r = .ActiveRowIndex
            Dim other = r + If(sender Is btnFieldUp, -1, 1)
            If r < 0 OrElse other < 0 OrElse other >= .RowCount Then Exit Sub
            For c = 0 To .ColumnCount - 1
                Dim v = .Cells(r, c).Value
                .Cells(r, c).Value = .Cells(other, c).Value
                .Cells(other, c).Value = v
            Next
            ' The selection follows the moved row, so repeated clicks keep moving the same field.
            .SetActiveCell(other, .ActiveColumnIndex)
        End With
    End Sub

    Private Sub sprField2_KeyDown(sender As Object, e As KeyEventArgs) Handles sprField2.KeyDown
        With sprField2.Sheets(0)
            ' Delete removes the active row from the grid only. The emrfield rows change on the
            ' next FieldSave.
            If e.KeyCode = Keys.Delete AndAlso .ActiveRowIndex >= 0 AndAlso .ActiveRowIndex < .RowCount Then .RemoveRows(.ActiveRowIndex, 1) : e.Handled = True
        End With
    End Sub

    '-----------------------------------------------------------
    Private Shared Function ImageToBytes(ByVal bmp As Bitmap, ByVal imgFormat As System.Drawing.Imaging.ImageFormat) As Byte()
        ' Encodes the bitmap in the given format and returns a copy of the stream's bytes. The
        ' stream is disposed after ToArray.
        Using strm As New System.IO.MemoryStream
            bmp.Save(strm, imgFormat)
            Return strm.ToArray()
        End Using
    End Function


    ''' <summary>
    ''' Asks for a file and places it as a stretched image in sprForm's active cell through
    ''' LoadImageForm. A cancelled dialog leaves the name empty, and LoadImageForm then does nothing
    ''' because File.Exists is False for it.
    ''' </summary>
    Private Sub ImageAdd()

        Dim strImgFile As String = ""
        Dim strTargetImg As String = ""
        Dim strDelImg As String = ""
        Dim OpenFileDialog1 As New OpenFileDialog

        Try
            OpenFileDialog1.Title = "File Open"
            OpenFileDialog1.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"

            With OpenFileDialog1
                .ShowDialog()
                strImgFile = Trim(.FileName)
                strTargetImg = strImgFile
            End With
        Catch ex As Exception
            If Trim(strImgFile) = "" Or Dir(strImgFile) = "" Then
                Exit Sub
            Else
                ''크롭이미지가 남아 있으면 삭제
                strDelImg = BasePath & "\temp\" & strTargetImg
                If Dir(strDelImg) <> "" Then Kill(strDelImg)
            End If
        End Try

        With sprForm.ActiveSheet

            LoadImageForm(.ActiveRowIndex, .ActiveColumnIndex, strTargetImg)

        End With

    End Sub
    Private Sub LoadImageForm(Row As Integer, Col As Integer, ImgFile As String)

        ' A path that does not exist leaves the cell unchanged.
        If File.Exists(ImgFile) Then
            Dim bmp As Bitmap
            Dim xCell As CellType.ImageCellType

            ' The loaded bitmap is copied and disposed at once, so the file is not held open while
            ' the cell shows the copy.
            Using bmpLoad As Bitmap = New Bitmap(ImgFile)
                bmp = New Bitmap(bmpLoad)
            End Using

            xCell = New CellType.ImageCellType()
            With sprForm.ActiveSheet
                xCell.Style = FarPoint.Win.RenderStyle.Stretch
                .Cells(Row, Col).CellType = xCell
                .Cells(Row, Col).Value = bmp
            End With
        End If

    End Sub

    ''' <summary>
    ''' Restores the editing look after an XML load: headers, light-gray grid lines, the skin, a
    ''' white gray area and scroll bars shown only when needed.
    ''' </summary>
    Private Sub LoadSprSet(FormFile As String)

        Dim GridLine = New GridLine(GridLineType.Flat, Color.LightGray)

        With sprForm.ActiveSheet

            .RowHeader.Visible = True
            .ColumnHeader.Visible = True
            .HorizontalGridLine = GridLine
            .VerticalGridLine = GridLine
            sprForm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
            sprForm.Sheets(0).GrayAreaBackColor = Color.White
            sprForm.VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded

        End With

    End Sub

    Private Sub LoadFssFile(ByVal FormFile As String)

        ' The last four characters in upper case pick the branch, so ".xlsx" yields "XLSX" with no
        ' dot, which is why that case has none. Any other ending opens nothing but still gets the
        ' key mapping below.
        Dim strStmForm As String = UCase(Microsoft.VisualBasic.Right(FormFile, 4))

        Select Case strStmForm
            Case ".XML"
                Dim spr = sprForm
                spr.Open(FormFile)

                If Dir(FormFile) <> "" Then
                    LoadSprSet(FormFile)
                End If

            Case ".XLS", "XLSX"
                Dim spr = sprForm
                spr.Open(FormFile)
                spr.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
                spr.Sheets.Count = 1   '시트명 미출력을 위하여 한시트로...
                spr.TabStripInsertTab = False
                spr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
                spr.Sheets(0).GrayAreaBackColor = Color.White
            Case ".SS7"
                Dim SS = sprForm
                SS.Open(FormFile)

        End Select

        ' Ctrl+C is mapped to clipboard copy while sprForm has focus, whatever file type was
        ' opened.
        sprForm.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused).Put(New FarPoint.Win.Spread.Keystroke(Keys.C, Keys.Control), SpreadActions.ClipboardCopy)

    End Sub

    ''' <summary>
    ''' Clears sprAttr and fills it with every mrattr row, ordered by mrdname then name. The columns
    ''' are mrdname, name, code, type, length and multiline. Returns False when the query fails
    ''' (logged through ErrLog2) or the table is empty, leaving the sheet with no rows.
    ''' </summary>
    Public Function MRAttrsLoad() As Boolean

        Dim xDt As DataTable = Nothing
        Dim xSheetV As FarPoint.Win.Spread.SheetView = sprAttr.ActiveSheet
        Dim strSQL As String = ""
        Dim Cnt As Integer
        Dim strAttr As String
        Dim strName As String
        Dim strMRDName As String
        Dim strType As String
        Dim intLen As Integer
        Dim strMultiLine As String

        With xSheetV
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Try
            strSQL = " SELECT mra_code, mra_name, mra_mrdname, mra_type, mra_length, mra_multiline FROM mrattr "
            strSQL += " ORDER BY mra_mrdname, mra_name ASC "
            xDt = My_SELECT(myCon, strSQL, "emr")
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Return False
        End Try

        If xDt.Rows.Count = 0 Then
            xDt = Nothing
            Return False
        Else
            ' Assigning to the function name sets the value returned when the function reaches its
            ' end.
            MRAttrsLoad = True
        End If

        ' Cnt starts at -1 and is raised before each write, so the first row lands at index 0.
        Cnt = -1

        With sprAttr.ActiveSheet
            .RowCount = xDt.Rows.Count
            For Each xRow As DataRow In xDt.Rows
                strAttr = Trim(xRow("mra_code") & "")
                strName = Trim(xRow("mra_name") & "")
                strMRDName = Trim(xRow("mra_mrdname") & "")
                strType = Trim(xRow("mra_type") & "")
                intLen = CInt(xRow("mra_length"))
                strMultiLine = Trim(xRow("mra_multiline") & "")

                Cnt += 1

                .Cells(Cnt, 0).Value = Trim(strMRDName)
                .Cells(Cnt, 1).Value = Trim(strName)
                .Cells(Cnt, 2).Value = Trim(strAttr)
                .Cells(Cnt, 3).Value = Trim(strType)
                .Cells(Cnt, 4).Value = intLen
                .Cells(Cnt, 5).Value = strMultiLine
            Next
        End With

        xDt = Nothing

    End Function

    ''' <summary>
    ''' Lists the name and code of forms in sprFormList, filtered by the active sheet's name against
    ''' dtpYmd. The "사용" sheet shows forms with no end date or one on or after that date. The "중지"
    ''' sheet shows forms whose end date is set and earlier. Any other sheet name lists all forms.
    ''' Dates compare as yyyyMMdd strings, so string order matches date order. Returns False, with
    ''' an empty sheet, when no form matches.
    ''' </summary>
    Public Function MRFormListLoad() As Boolean

        Dim strYmd As String = dtpYmd.Value.ToString("yyyyMMdd")
        Dim xSheetV As FarPoint.Win.Spread.SheetView = sprFormList.ActiveSheet
        Dim strWhere As String
        Dim strUseDate As String
        Dim forms As List(Of MRFormModel)
        Dim i As Int32

        xSheetV.RowCount = 0
        strUseDate = ""

        Select Case xSheetV.SheetName
            Case "사용"
                strUseDate = $"
AND (mrf_eymd = '' OR mrf_eymd >= '{strYmd}')"
            Case "중지"
                strUseDate = $"
AND (mrf_eymd <> '' AND mrf_eymd < '{strYmd}')"
        End Select

        strWhere = $"{strUseDate} ORDER BY mrf_code ASC "

        forms = MRFormData.GetList("mrf_code, mrf_name", strWhere)

        If forms.Count = 0 Then
            Return False
        End If

        xSheetV.RowCount = forms.Count

        ' i starts at Integer's default of 0 and follows the list order. Column 0 gets the name
        ' and column 1 the code.
        For Each form As MRFormModel In forms
            xSheetV.Cells(i, 0).Value = form.name
            xSheetV.Cells(i, 1).Value = form.code
            i += 1
        Next

        Return True

    End Function

End Class
