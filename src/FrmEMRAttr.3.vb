' Saves the attribute definition edited on this form and drives its grids. The save handler checks
' the required inputs, turns check boxes into "1"/"0" flags and picks the settings for the chosen
' data type. It then writes the master row, deletes the attribute's item rows and re-inserts the
' non-blank rows of the grid for that type, and finally clears and reloads the form. ServerGubun
' picks the target everywhere: when False the mrattr/mrattrsitem tables on myCon are keyed by
' mra_code, and when True the svmrattr/svmrattrsitem tables on svCon are keyed by the name.
' Free-text inputs go through SqlText before they are placed inside quoted literals. The item
' grids share one key handler for Enter and Delete, and the list grid opens an entry through
' MRAttrSeek.
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Partial Public Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

#Region "버튼 클릭 Start "

    '버튼 클릭 Start 
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim strSQL As String
        Dim strCode As String = ""
        Dim strMrdCode As String = ""
        Dim strMrdName As String
        Dim strName As String
        Dim strLclass As String
        Dim strMclass As String
        Dim strSclass As String
        Dim strEssentiality As String
        Dim strDeficiency As String
        Dim strFidelity As String
        Dim intsaving As Int32
        Dim strSymd As String
        Dim strEymd As String
        Dim strInquire As String
        Dim strSqlscript As String
        Dim strSPName As String
        Dim strSP As String
        Dim strType As String
        Dim intLength As Int32
        Dim strBasetext As String
        Dim strButton As String
        Dim strMultiline As String
        Dim intNegdigit As Int32
        Dim strTextinput As String
        Dim strItem As String
        Dim intWidth As Int32
        Dim intHeight As Int32
        Dim intFlag As Integer

        Dim strMraCode As DataTable = Nothing
        Dim strMraSeek As String = ""
        Dim strInsert As String = ""
        Dim seq_cnt As Integer
        Dim strSeqItem As String
        Dim icnt As Integer
        ' In local mode this resolves to mrattr, which is the table searched by name below when a
        ' new entry has no code yet.
        Dim seq_name As String = If(ServerGubun, "svmrattr", "mrattr")

        strCode = Trim(lblCode.Text)
        strMrdName = Trim(txtMrdName.Text)
        ' The term name is required only in local mode. In server mode strMrdCode stays empty, and
        ' neither the term code nor the class columns are written.
        If Not ServerGubun Then
            If Trim(strMrdName) = "" Then
                Call Msg("용어이름을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                txtMrdName.Focus()
                Exit Sub
            End If

            strMrdCode = Trim(lblMrdCode.Text)
        End If

        strName = Trim(txtName.Text)
        If Trim(strName) = "" Then
            Call Msg("구분명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtName.Focus()
            Exit Sub
        End If

        strLclass = Trim(cmblClass.Text)   '대분류
        strMclass = Trim(cmbmClass.Text)   '중분류
        strSclass = Trim(cmbsClass.Text)   '소분류
        ' Each check box is stored as the text "1" when checked and "0" otherwise. The five flag
        ' boxes below all follow this pattern.
        If chkEssentiality.Checked = True Then   '필수 판단기준 
            strEssentiality = "1"
        Else
            strEssentiality = "0"
        End If

        If chkDeficiency.Checked = True Then   '기반 판단기준 
            strDeficiency = "1"
        Else
            strDeficiency = "0"
        End If

        If chkFidelity.Checked = True Then   '충실도 판단기준 
            strFidelity = "1"
        Else
            strFidelity = "0"
        End If

        ' intsaving is an Int32, so "1" and "0" become the numbers 1 and 0 by implicit conversion.
        ' It is still written between quotes in the statements below.
        If chkSaving.Checked = True Then   '작성 범위 변경
            intsaving = "1"
        Else
            intsaving = "0"
        End If

        If chkInquire.Checked = True Then   '조회용
            strInquire = "1"
        Else
            strInquire = "0"
        End If

        ' Both dates become eight-digit year-month-day strings, which sort and compare in date
        ' order when treated as text.
        strSymd = Format(dtpSymd.Value, "yyyyMMdd")   '시행일자 
        strEymd = Format(dtpEymd.Value, "yyyyMMdd")   '종료일자

        strType = Trim(cmbType.Text)   '데이터형식
        If Trim(strType) = "" Then
            Call Msg("데이터형식을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbType.Focus()
            Exit Sub
        End If

        ' These defaults are saved for every field the chosen type does not set: empty text, "0"
        ' flags and zero sizes. This means switching an entry to another type overwrites the old
        ' type's settings.
        strSqlscript = ""   'SqlScript
        strSPName = ""   'SP이름 
        strSP = ""

        intLength = "0"   '길이 = " 0 "
        strBasetext = ""   '기본문자
        strButton = CStr(0)   'Button생성
        strMultiline = CStr(0)   'Multi Line 사용
        intNegdigit = 0   '소숫점자리수
        strTextinput = CStr(0)   'TextInput 사용
        intWidth = 0   'Width
        intHeight = 0   'Height

        ' The type is matched in upper case, so "text" and "TEXT" both take the TEXT branch, while
        ' the text as typed is what gets saved. intFlag records the branch for the item step;
        ' NUMERIC (1) and DATE/TIME (2) have no item grid.
        Select Case UCase(strType)

            Case "TEXT"

                intFlag = 0
                ' IsNumeric guards the implicit string-to-Int32 conversion. A fractional entry is
                ' rounded, so 12.7 is saved as 13, and a non-numeric entry keeps the default 0.
                ' Each type below reads its length from its own box in the same way.
                If IsNumeric(txtLength.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength.Text
                End If

                strBasetext = Trim(txtBaseText.Text)   '기본문자
                If chkButton.Checked = True Then   'Button생성
                    strButton = "1"
                End If

                If chkMultiLine.Checked = True Then   'Multi Line 사용
                    strMultiline = "1"
                End If

            Case "NUMERIC"

                intFlag = 1
                If IsNumeric(txtLength1.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength1.Text
                End If

                ' The decimal-places box is parsed with the same IsNumeric guard and rounding as
                ' the length.
                If IsNumeric(txtNegDigit.Text) = True Then   '소숫점자리수
                    intNegdigit = txtNegDigit.Text
                End If

            Case "DATE/TIME"

                intFlag = 2
                If IsNumeric(txtLength2.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength2.Text
                End If

                ' For DATE/TIME, the chosen date format is stored in the base-text column in place
                ' of a default string.
                strBasetext = Trim(cmbDateFormat.Text)   '날짜포맷

            Case "COMBO"

                intFlag = 3
                If IsNumeric(txtLength3.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength3.Text
                End If

            Case "RADIO"

                intFlag = 4
                If IsNumeric(txtLength4.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength4.Text
                End If

                If chkTextInput4.Checked = True Then   'TextInput 사용
                    strTextinput = "1"
                End If

            Case "CHECK"

                intFlag = 5
                If IsNumeric(txtLength5.Text) = True Then   '길이 = " 0 "
                    intLength = txtLength5.Text
                End If

                If chkTextInput5.Checked = True Then   'TextInput 사용
                    strTextinput = "1"
                End If

            Case "IMAGE"

                ' IMAGE stores width and height and leaves the length at 0.
                intFlag = 6
                If IsNumeric(txtWidth.Text) = True Then   'Width
                    intWidth = txtWidth.Text
                End If

                If IsNumeric(txtHeight.Text) = True Then   'Height
                    intHeight = txtHeight.Text
                End If

            Case "GRID"

                intFlag = 7

            ' An unrecognized type never assigns intFlag, so it keeps its default 0. The item step
            ' then treats it like TEXT and saves the rows of sprItems.
            Case Else

                strSP = "0"
                strSPName = ""
                strSqlscript = ""

        End Select


        '첫번째  List Master 
        If Not ServerGubun Then
            ' A new entry (blank code) first reuses the code of an existing row with the same
            ' name. Only when no row matches does it take a fresh code from MaxMraCodeSeek. For
            ' example, if a row named like this entry already has code 0000000007, saving
            ' overwrites that row instead of adding a second one.
            If Trim(strCode) = "" Then
                strMraSeek = " SELECT mra_code FROM " + seq_name + " "
                strMraSeek += " WHERE mra_name = '" & SqlText(Trim(strName)) & "' "
                If ServerGubun Then
                    strMraCode = My_SELECT(svCon, strMraSeek, "svemrform")
                Else
                    strMraCode = My_SELECT(myCon, strMraSeek, "emr")
                End If

                If strMraCode.Rows.Count = 0 Then
                    strCode = MaxMraCodeSeek()
                Else
                    ' Concatenating with "" turns a database null into an empty string before
                    ' Trim.
                    strCode = Trim(strMraCode.Rows(0)("mra_code") & "")
                End If
                strMraCode = Nothing
            End If


            ' REPLACE INTO deletes any row with the same key and inserts this one, so one
            ' statement serves both new entries and edits. Every column is listed, so the etc
            ' columns are reset to empty on each save.
            strInsert = " REPLACE INTO mrattr "
            strInsert += " ( mra_code, mra_name, mra_mrdcode, mra_mrdname, mra_lclass, mra_mclass, mra_sclass, mra_essentiality, mra_deficiency, mra_fidelity, mra_saving, mra_symd, "
            strInsert += " mra_eymd, mra_inquire, mra_sqlscript, mra_spname, mra_sp, mra_type, mra_length, mra_basetext, mra_button, mra_multiline, mra_negdigit, mra_textinput, mra_width, "
            strInsert += " mra_height, mra_username, mra_etc1, mra_etc2, mra_etc3, mra_etc4, mra_etc5 ) "
            strInsert += " VALUES ( "
            strInsert += " '" & SqlText(strCode) & "', '" & SqlText(strName) & "', '" & SqlText(strMrdCode) & "', '" & SqlText(strMrdName) & "', '" & SqlText(strLclass) & "', "
            strInsert += " '" & SqlText(strMclass) & "', '" & SqlText(strSclass) & "', '" & strEssentiality & "', '" & strDeficiency & "', "
            strInsert += " '" & strFidelity & "', '" & intsaving & "', '" & strSymd & "', '" & strEymd & "', '" & strInquire & "', "
            ' The length, decimal places, width and height are concatenated without quotes because
            ' they are numbers. The other values are quoted text.
            strInsert += " '" & strSqlscript & "', '" & strSPName & "', '" & strSP & "', '" & SqlText(strType) & "', " & intLength & ", "
            strInsert += " '" & SqlText(strBasetext) & "', '" & strButton & "', '" & strMultiline & "', " & intNegdigit & ", "
            ' eUsrR.ID stamps the row with the user who saved it.
            strInsert += " '" & strTextinput & "', " & intWidth & ", " & intHeight & ", '" & eUsrR.ID & "', '', '', '', '', '' ) "
            My_EXECUTE(myCon, strInsert, "emr")

            ' All items of this code are deleted before the grid is re-inserted. Rows removed from
            ' the grid therefore disappear, and sequences restart at 1. For NUMERIC or DATE/TIME
            ' the delete still runs but nothing is re-inserted, so the entry ends up with no
            ' items.
            strInsert = " DELETE FROM mrattrsitem "
            strInsert += " WHERE mrai_code = '" & SqlText(strCode) & "' "
            My_EXECUTE(myCon, strInsert, "emr")

        Else

            ' The server table has no code column here. The name identifies the row, which matches
            ' the name-keyed item delete that follows.
            strInsert = " REPLACE INTO svmrattr "
            strInsert += " ( mra_name, mra_mrdname, mra_essentiality, mra_deficiency, mra_fidelity, mra_saving, "
            strInsert += " mra_inquire, mra_type, mra_length, mra_basetext, mra_button, mra_multiline, mra_negdigit, "
            strInsert += " mra_textinput, mra_width, mra_height, mra_username, mra_etc1, mra_etc2, mra_etc3, mra_etc4, mra_etc5 ) "
            strInsert += " VALUES ( "
            strInsert += " '" & SqlText(strName) & "', '" & SqlText(strMrdName) & "', '" & strEssentiality & "', '" & strDeficiency & "', '" & strFidelity & "', '" & intsaving & "',  "
            strInsert += " '" & strInquire & "', '" & SqlText(strType) & "', " & intLength & ", '" & SqlText(strBasetext) & "', '" & strButton & "', '" & strMultiline & "', " & intNegdigit & ", "
            strInsert += " '" & strTextinput & "', " & intWidth & ", " & intHeight & ", '" & eUsrR.ID & "', '', '', '', '', '' ) "
            My_EXECUTE(svCon, strInsert, "svemrform")

            ' Server items are linked to their attribute by name, so renaming an entry leaves
            ' items under the old name.
            strInsert = " DELETE FROM svmrattrsitem "
            strInsert += " WHERE mrai_mraname = '" & SqlText(strName) & "' "
            My_EXECUTE(svCon, strInsert, "svemrform")
        End If

        ' Only the types with an item grid reach this step: TEXT (0), COMBO (3), RADIO (4), CHECK
        ' (5), IMAGE (6) and GRID (7).
        If intFlag = 0 Or intFlag = 3 Or intFlag = 4 Or intFlag = 5 Or intFlag = 6 Or intFlag = 7 Then
            '세번째  Item Detail
            seq_cnt = 0
            Select Case intFlag
                Case 0
                    ' The cases differ only in which grid they read. Each inserts one row per
                    ' item, keyed by code locally and by name on the server, with the same
                    ' sequence rule.
                    Dim sp1 As SheetView = sprItems.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        ' Only column 0 is read. Trim of an empty cell gives an empty string, so
                        ' empty cells are skipped instead of failing.
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

                Case 3
                    ' COMBO items come from sprItems3.
                    Dim sp1 As SheetView = sprItems3.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

                Case 4
                    ' RADIO items come from sprItems4.
                    Dim sp1 As SheetView = sprItems4.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

                Case 5
                    ' CHECK items come from sprItems5.
                    Dim sp1 As SheetView = sprItems5.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

                Case 6
                    ' IMAGE items come from sprItems6.
                    Dim sp1 As SheetView = sprItems6.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

                Case 7
                    ' GRID items come from sprItems7.
                    Dim sp1 As SheetView = sprItems7.ActiveSheet
                    Dim nLoopExit1 As Int32 = sp1.RowCount - 1
                    For icnt = 0 To nLoopExit1 Step 1
                        strSeqItem = Trim(sp1.Cells(icnt, 0).Value)
                        If Trim(strSeqItem) <> "" Then
                            seq_cnt = seq_cnt + 1
                            If Not ServerGubun Then
                                strInsert = " REPLACE INTO mrattrsitem "
                                strInsert += " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strCode) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(myCon, strInsert, "emr")
                            Else
                                strInsert = " REPLACE INTO svmrattrsitem "
                                strInsert += " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                                strInsert += " VALUES ( "
                                strInsert += " '" & SqlText(strName) & "', " & seq_cnt & ", '" & SqlText(strSeqItem) & "', '', '', '', '', '' ) "
                                My_EXECUTE(svCon, strInsert, "svemrform")
                            End If
                        End If
                    Next
                    sp1 = Nothing

            End Select

        End If

        ' The form is reset and the list reloaded so the list grid shows the saved entry. Focus
        ' then returns to the search box for the next lookup.
        Call Clear()
        Call DataLoad()

        txtSeek.Focus()
    End Sub

    ' SQL 문자열 값 이스케이프
    Private Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Returns the next mra_code as a ten-digit zero-padded string. If the largest code is
    ''' 0000000041, adding 1 gives 42, which is formatted back to 0000000042. On an empty table
    ''' IFNULL gives 0, so the first code is 0000000001.
    ''' </summary>
    Private Function MaxCodeSeek() As String

        Dim strMaxSql As String = ""
        Dim strMaxData As DataTable = Nothing
        Dim strMaxCode As String = ""

        Try

            strMaxSql = " SELECT IFNULL(MAX(mra_code), 0) AS maxcode FROM mrattr "
            strMaxData = My_SELECT(myCon, strMaxSql, "emr")
        Catch ex As Exception
            ' A failed query is logged with its SQL text, and the error is passed on to the caller.
            ErrLog2(strMaxSql, True)
            Throw
        End Try

        ' Both fallbacks yield the first code. Because of IFNULL the query normally returns one
        ' non-null row, so the last branch does the work.
        If strMaxData.Rows.Count = 0 Then
            strMaxCode = "0000000001"
        Else
            If String.IsNullOrEmpty(strMaxData.Rows(0)("maxcode")) Then
                strMaxCode = "0000000001"
            Else
                ' Adding 1 to the field value turns it into a number, which drops the leading
                ' zeros. Val plus the ten-zero format puts the padding back.
                strMaxCode = strMaxData.Rows(0)("maxcode") + 1
                strMaxCode = Format(Val(strMaxCode), "0000000000")
            End If
        End If

        strMaxData = Nothing

        MaxCodeSeek = strMaxCode

    End Function

    ''' <summary>
    ''' One handler serves all six item grids. The sender tells which grid's active sheet receives
    ''' the key.
    ''' </summary>
    Private Sub sprItems_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprItems.DialogKey, sprItems3.DialogKey, sprItems4.DialogKey, sprItems5.DialogKey, sprItems6.DialogKey, sprItems7.DialogKey
        Dim sp As FpSpread = sender

        Call SpreadKeyEvent(sp.ActiveSheet, e)
    End Sub

    ' 키눌림 
    Private Sub SpreadKeyEvent(sv As SheetView, e As DialogKeyEventArgs)

        Dim intRow As Int32
        intRow = sv.ActiveRowIndex

        Select Case e.KeyCode

            Case Keys.Enter
                If Trim(sv.Cells(intRow, 0).Value) = "" Then
                    Exit Sub
                Else
                    sv.SetActiveCell(intRow + 1, 0)
                End If

            Case Keys.Delete

                ' A sheet with no rows has nothing to remove.
                If sv.RowCount = 0 Then Exit Sub

                sv.RemoveRows(intRow, 1)
                ' Adding a row back after the removal keeps the grid from shrinking as items are
                ' deleted.
                sv.RowCount += 1

                Exit Sub
        End Select
    End Sub

#End Region

#Region "SpreadDoubleClick Start "

    ''' <summary>
    ''' Column 0 of the list holds the attribute code. Empty rows are ignored; otherwise MRAttrSeek
    ''' loads that entry into the editor.
    ''' </summary>
    Private Sub sprMRAttr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprMRAttr.CellDoubleClick

        Dim sp1 As SheetView = sprMRAttr.ActiveSheet
        Dim strCode As String

        If Trim(sp1.GetText(e.Row, 0)) = "" Then Exit Sub

        strCode = Trim(sp1.GetText(e.Row, 0))
        Call MRAttrSeek(strCode)

        sp1 = Nothing
    End Sub

    ' 키눌림 
    Private Sub sprMRAttr_KeyDown(sender As Object, e As KeyEventArgs) Handles sprMRAttr.KeyDown

        Dim sp1 As SheetView = sprMRAttr.ActiveSheet
        Dim intRow As Int32
        Dim strCode As String

        intRow = sp1.ActiveRowIndex

        Select Case e.KeyCode

            Case Keys.Enter
                If Trim(sp1.GetText(intRow, 0)) = "" Then
                    Exit Sub
                Else
                    strCode = Trim(sp1.GetText(intRow, 0))
                    Call MRAttrSeek(strCode)
                End If

        End Select

        sp1 = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Each GotFocus handler passes its box to TextGotFocus. The boxes that the save parses as
    ''' numbers (lengths and height) pass True, and the free-text boxes pass False.
    ''' </summary>
    Private Sub txtBaseText_GotFocus(sender As Object, e As EventArgs) Handles txtBaseText.GotFocus
        Call TextGotFocus(txtBaseText, False)
    End Sub

    Private Sub txtHeight_GotFocus(sender As Object, e As EventArgs) Handles txtHeight.GotFocus
        Call TextGotFocus(txtHeight, True)
    End Sub

    Private Sub txtLength_GotFocus(sender As Object, e As EventArgs) Handles txtLength.GotFocus
        Call TextGotFocus(txtLength, True)
    End Sub

    Private Sub txtLength1_GotFocus(sender As Object, e As EventArgs) Handles txtLength1.GotFocus
        Call TextGotFocus(txtLength1, True)
    End Sub

    Private Sub txtLength2_GotFocus(sender As Object, e As EventArgs) Handles txtLength2.GotFocus
        Call TextGotFocus(txtLength2, True)
    End Sub

    Private Sub txtLength3_GotFocus(sender As Object, e As EventArgs) Handles txtLength3.GotFocus
        Call TextGotFocus(txtLength3, True)
    End Sub

    Private Sub txtLength4_GotFocus(sender As Object, e As EventArgs) Handles txtLength4.GotFocus
        Call TextGotFocus(txtLength4, True)
    End Sub

    Private Sub txtLength5_GotFocus(sender As Object, e As EventArgs) Handles txtLength5.GotFocus
        Call TextGotFocus(txtLength5, True)
    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        Call TextGotFocus(txtName, False)
    End Sub

End Class
