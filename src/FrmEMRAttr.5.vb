' Fills the sprMRAttr grid with attribute rows and wires the search boxes and filter checkbox to
' it. ServerGubun picks both the table (svmrattr or mrattr) and the connection, and server rows
' leave the code and start-date columns blank. MRAttrLoad clears the grid, queries by name order
' and writes one grid row per record. The Enter handlers pass typed text to MRAttrSeek, and the
' checkbox reloads the grid with or without the empty-mra_mrdcode filter.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When SearchGubun is True, only rows whose mra_mrdcode is an empty string are loaded;
    ''' otherwise every row of the chosen table is listed.
    ''' </summary>
    Private Sub MRAttrLoad(Optional ByVal SearchGubun As Boolean = False)
        Dim strCode As String = ""
        Dim strName As String
        Dim strMrdName As String = ""
        Dim strType As String
        Dim strSaveDate As String = ""
        Dim myData As DataTable = Nothing
        Dim strSql As String = ""
        Dim irow As Integer

        Dim buffer_Table As String = If(ServerGubun, "svmrattr", "mrattr")

        Dim sp As SheetView = sprMRAttr.ActiveSheet

        ' Rows are removed before querying, so an empty result leaves the grid empty rather than
        ' showing stale rows.
        If sp.RowCount > 0 Then sp.RemoveRows(0, sp.RowCount)
        sp.RowCount = 0

        sp = Nothing

        strSql = " SELECT * FROM " & buffer_Table & " "

        If SearchGubun Then
            strSql = strSql & " WHERE mra_mrdcode = '' "
        End If

        strSql = strSql & " ORDER BY mra_name ASC "

        If ServerGubun Then
            myData = modCommon.My_SELECT(svCon, strSql, "svemrform")
        Else
            myData = modCommon.My_SELECT(myCon, strSql, "emr")
        End If


        ' An empty result exits here, leaving the grid cleared above.
        If myData.Rows.Count = 0 Then
            myData = Nothing
            Exit Sub
        End If

        irow = -1

        With sprMRAttr.ActiveSheet
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = myData.Rows.Count

            For Each dr As DataRow In myData.Rows
                ' Appending "" turns a DBNull field into an empty string so Trim does not fail.
                strName = Trim(dr("mra_name") & "")
                strType = Trim(dr("mra_type") & "")
                strMrdName = Trim(dr("mra_mrdname") & "")

                If ServerGubun = False Then
                    strCode = Trim(dr("mra_code") & "")
                    strSaveDate = Trim(dr("mra_symd") & "")
                End If

                irow = irow + 1
                .Cells(irow, .Columns("Attribute").Index).Value = Trim(strName)
                .Cells(irow, .Columns("용어명칭").Index).Value = Trim(strMrdName)
                .Cells(irow, .Columns("데이터형식").Index).Value = Trim(strType)

                If ServerGubun = False Then
                    ' Val reads the leading digits of mra_symd as a number and the pattern inserts
                    ' dashes, e.g. "12345678" becomes "1234-56-78"; an empty value gives 0 and
                    ' shows "0000-00-00".
                    .Cells(irow, .Columns("시작일자").Index).Value = Format(Val(strSaveDate), "0000-00-00")
                    .Cells(irow, .Columns("코드").Index).Value = Trim(strCode)
                End If

            Next
        End With

        myData = Nothing
    End Sub

    ''' <summary>
    ''' Blank or whitespace-only text is ignored on Enter; nothing is searched.
    ''' </summary>
    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        Dim strName As String

        Select Case e.KeyCode
            Case Keys.Enter
                strName = Trim(txtName.Text)
                If Trim(strName) <> "" Then
                    MRAttrSeek(strName)
                End If
        End Select
    End Sub

    Private Sub txtNegDigit_GotFocus(sender As Object, e As EventArgs) Handles txtNegDigit.GotFocus
        TextGotFocus(txtNegDigit, True)
    End Sub

    Private Sub txtSeek_GotFocus(sender As Object, e As EventArgs) Handles txtSeek.GotFocus
        TextGotFocus(txtSeek, False)
    End Sub

    Private Sub txtSeek_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSeek.KeyDown
        Dim strName As String

        Select Case e.KeyCode
            Case Keys.Enter
                strName = Trim(txtSeek.Text)
                If Trim(strName) <> "" Then
                    ' The box is cleared before searching; strName keeps the text, which goes to
                    ' SpreadSeek on column 0 and then to MRAttrSeek.
                    txtSeek.Text = ""
                    SpreadSeek(sprMRAttr, 0, strName, False, False)
                    MRAttrSeek(strName)
                End If
        End Select
    End Sub

    Private Sub txtWidth_GotFocus(sender As Object, e As EventArgs) Handles txtWidth.GotFocus
        TextGotFocus(txtWidth, True)
    End Sub

    ''' <summary>
    ''' Each toggle requeries the table, so checking shows only rows with an empty mra_mrdcode and
    ''' unchecking restores the full list.
    ''' </summary>
    Private Sub ChkMiAttrSearch_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMiAttrSearch.CheckedChanged
        MRAttrLoad(ChkMiAttrSearch.Checked)
    End Sub
End Class
