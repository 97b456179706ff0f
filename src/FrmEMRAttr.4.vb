' Resets and fills the attribute editor on FrmEMRAttr. Clear empties every input, and SubClear
' does the same but keeps the code labels and the linked name; both finish by resetting the six
' item grids through SpreadClearWithItems. MRAttrSeek calls Clear, looks up one attribute by name
' in the server or local table chosen by ServerGubun, and copies its columns into the controls. It
' then records the attribute type in the shared modEMRNewViewer.pFrn and uses that value to load
' the type's item list into the matching grid. DataLoad hands the checked state of ChkMiAttrSearch
' to MRAttrLoad.
Imports pelnodexModCommon

Partial Public Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts every input back to its blank state, including the read-only code labels and the linked
    ''' name, so a new attribute can be entered or a looked-up one can be shown over clean defaults.
    ''' </summary>
    Private Sub Clear()
        lblCode.Text = ""
        lblMrdCode.Text = ""

        txtMrdName.Text = ""
        txtName.Text = ""

        ' A class combo is reset to its first entry only when something is selected; a combo at -1
        ' (nothing selected, possibly empty) is left alone, so an empty list is never indexed.
        If cmblClass.SelectedIndex <> -1 Then cmblClass.SelectedIndex = 0
        If cmbmClass.SelectedIndex <> -1 Then cmbmClass.SelectedIndex = 0
        If cmbsClass.SelectedIndex <> -1 Then cmbsClass.SelectedIndex = 0

        chkEssentiality.Checked = False
        chkDeficiency.Checked = False
        chkFidelity.Checked = False
        chkSaving.Checked = False
        chkInquire.Checked = False

        ' The start date defaults to today as a yyyy-MM-dd string, and the end date is open-ended
        ' at 9999-12-31.
        dtpSymd.Value = Format(System.DateTime.Now, "yyyy-MM-dd")
        dtpEymd.Value = "9999-12-31"

        ' Type falls back to the first entry, and every length, digit and size box is reset to 0,
        ' so no value from the previous attribute stays in a hidden type panel.
        cmbType.SelectedIndex = 0
        txtLength.Text = 0
        txtLength1.Text = 0
        txtLength2.Text = 0
        txtLength3.Text = 0
        txtLength4.Text = 0
        txtLength5.Text = 0
        txtBaseText.Text = ""
        chkButton.Checked = False
        chkMultiLine.Checked = False

        txtNegDigit.Text = 0
        cmbDateFormat.SelectedIndex = 0
        chkTextInput4.Checked = False
        chkTextInput5.Checked = False

        txtWidth.Text = 0
        txtHeight.Text = 0

        ' The item grids are reset as the last step, after the scalar fields.
        SpreadClearWithItems()

    End Sub
    ''' <summary>
    ''' Gives each of the six item grids (text, combo, radio, check, image, grid) an empty first
    ''' sheet with 20 blank rows.
    ''' </summary>
    Private Sub SpreadClearWithItems()
        For Each spr As FarPoint.Win.Spread.FpSpread In {sprItems, sprItems3, sprItems4, sprItems5, sprItems6, sprItems7}
            With spr
                ' Setting RowCount to 0 first drops every existing row and its cell values;
                ' raising it back to 20 then adds fresh blank rows rather than keeping old
                ' content.
                .Sheets(0).RowCount = 0
                .Sheets(0).RowCount = 20
            End With
        Next
    End Sub

    ''' <summary>
    ''' Same reset as Clear, except that lblCode, lblMrdCode and txtMrdName keep their values, so
    ''' the current attribute's identity and link survive while its details are wiped.
    ''' </summary>
    Private Sub SubClear()
        txtName.Text = ""

        If cmblClass.SelectedIndex <> -1 Then cmblClass.SelectedIndex = 0
        If cmbmClass.SelectedIndex <> -1 Then cmbmClass.SelectedIndex = 0
        If cmbsClass.SelectedIndex <> -1 Then cmbsClass.SelectedIndex = 0

        chkEssentiality.Checked = False
        chkDeficiency.Checked = False

        chkFidelity.Checked = False
        chkSaving.Checked = False
        chkInquire.Checked = False

        dtpSymd.Value = Format(System.DateTime.Now, "yyyy-MM-dd")
        dtpEymd.Value = "9999-12-31"

        cmbType.SelectedIndex = 0
        txtLength.Text = 0
        txtLength1.Text = 0
        txtLength2.Text = 0
        txtLength3.Text = 0
        txtLength4.Text = 0
        txtLength5.Text = 0
        txtBaseText.Text = ""
        chkButton.Checked = False
        chkMultiLine.Checked = False

        txtNegDigit.Text = 0
        cmbDateFormat.SelectedIndex = 0
        chkTextInput4.Checked = False
        chkTextInput5.Checked = False

        txtWidth.Text = 0
        txtHeight.Text = 0

        SpreadClearWithItems()

    End Sub

    ''' <summary>
    ''' Loads the attribute whose mra_name equals Name into the form. If no row is found, the form
    ''' stays cleared with only the name filled in, ready for a new entry.
    ''' </summary>
    Private Sub MRAttrSeek(Name As String)
        Dim mraCode As String = ""
        Dim mrdCode As String
        Dim mrdName As String
        Dim mraType As String
        Dim mraLength As Integer
        Dim mraBaseText As String
        Dim mraNegDigit As Integer
        Dim mraEssentiality As String
        Dim mraDeficiency As String
        Dim mraFidelity As String
        Dim mraButton As String
        Dim mraMultiline As String
        Dim mraTextInput As String
        Dim mraInquire As String
        Dim mraLClass As String
        Dim mraMClass As String
        Dim mraSClass As String
        Dim mraSymd As String
        Dim mraEymd As String
        Dim mraSavingSt As String
        Dim mraSaving As Integer

        Dim mraItem As String
        Dim mraSequence As Integer

        Dim mraWidth As Integer
        Dim mraHeight As Integer

        Dim mraEtc1 As Object
        Dim mraEtc2 As Object

        Dim mraSp As String
        Dim mraSpName As String
        Dim mraSQLScript As String

        Dim rowIndex As Integer

        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        ' The form library's screen (ServerGubun) reads the server table over svCon; the designer
        ' reads the local mrattr table over myCon.
        Dim strTable As String = If(ServerGubun, "svmrattr", "mrattr")
        Dim strPre As String = If(ServerGubun, "svemrform", "emr")

        ' Clear runs first so that any control not set from the row, such as the server case's
        ' code, class and date fields, shows defaults instead of the previous attribute.
        Clear()

        '---------------------------------
        ' 속성정보 조회
        '---------------------------------
        SQL = " SELECT * FROM  " & strTable & " "
        ' Each backslash and single quote in the name is doubled before it is placed inside the
        ' quoted literal, so a name like a'b is sent as a''b.
        SQL = SQL & " WHERE mra_name = '" & Replace(Replace(Name, "\", "\\"), "'", "''") & "' "

        dt = modCommon.My_SELECT(If(ServerGubun, svCon, myCon), SQL, strPre)
        ' No match is the new-attribute case: only the trimmed name is shown and no items are
        ' loaded.
        If dt.Rows.Count = 0 Then
            txtName.Text = Trim(Name)
            Exit Sub
        End If

        '---------------------------------
        ' 속성 내역을 변수에 assign
        '---------------------------------
        Name = Trim(dt.Rows(0)("mra_name") & "") ''mraName

        ' Text columns are read with & "" so a DBNull becomes an empty string before Trim.
        mrdName = Trim(dt.Rows(0)("mra_mrdname") & "")

        mraEssentiality = Trim(dt.Rows(0)("mra_essentiality") & "")
        mraDeficiency = Trim(dt.Rows(0)("mra_deficiency") & "")
        mraFidelity = Trim(dt.Rows(0)("mra_fidelity") & "")
        ' mraSaving is an Integer, so the trimmed text is converted to a number here and turned
        ' back into a string for the check at the flags.
        mraSaving = Trim(dt.Rows(0)("mra_saving") & "")
        mraInquire = Trim(dt.Rows(0)("mra_inquire") & "")

        mraType = Trim(dt.Rows(0)("mra_type") & "")
        ' Length, negative digits, width and height are assigned straight from the row without the
        ' & "" guard, converting the column value to Integer.
        mraLength = dt.Rows(0)("mra_length")
        mraBaseText = Trim(dt.Rows(0)("mra_basetext") & "")
        mraButton = Trim(dt.Rows(0)("mra_button") & "")
        mraMultiline = Trim(dt.Rows(0)("mra_multiline") & "")

        mraNegDigit = dt.Rows(0)("mra_negdigit")
        mraTextInput = Trim(dt.Rows(0)("mra_textinput") & "")

        mraWidth = dt.Rows(0)("mra_width")
        mraHeight = dt.Rows(0)("mra_height")

        ' This block runs only for the local table. On the server mraCode stays empty and the
        ' code label, class and date fields keep their cleared values.
        If Not ServerGubun Then
            mraCode = Trim(dt.Rows(0)("mra_code") & "")
            mrdCode = Trim(dt.Rows(0)("mra_mrdcode") & "")

            mraLClass = Trim(dt.Rows(0)("mra_lclass") & "")
            mraMClass = Trim(dt.Rows(0)("mra_mclass") & "")
            mraSClass = Trim(dt.Rows(0)("mra_sclass") & "")

            mraSymd = Trim(dt.Rows(0)("mra_symd") & "")
            mraEymd = Trim(dt.Rows(0)("mra_eymd") & "")

            mraSp = Trim(dt.Rows(0)("mra_sp") & "")
            mraSpName = Trim(dt.Rows(0)("mra_spname") & "")
            mraSQLScript = Trim(dt.Rows(0)("mra_sqlscript") & "")

            mraEtc1 = dt.Rows(0)("mra_etc1")
            mraEtc2 = dt.Rows(0)("mra_etc2")

            '---------------------------------
            ' 입력항목 초기화(사용자 필드)
            '---------------------------------
            lblCode.Text = Trim(mraCode)
            lblMrdCode.Text = Trim(mrdCode)

            ' The class combos cascade: the large class is set, then the medium list is loaded
            ' from the large class text, then the medium value is set and the small list is loaded
            ' from it. Reordering these steps would load a child list from the wrong parent.
            csCombo.SelectedValue(cmblClass, 0) = mraLClass
            ClassLoad(cmbmClass, "A", "M", cmblClass.Text.Trim) '중분류Combo Load

            csCombo.SelectedValue(cmbmClass, 0) = mraMClass
            ClassLoad(cmbsClass, "A", "S", cmbmClass.Text.Trim) '소분류Combo Load

            csCombo.SelectedValue(cmbsClass, 0) = mraSClass
            If mraSymd <> "" Then
                ' Stored dates are plain digit strings; Val and the "0000-00-00" pattern insert
                ' the dashes, so 12345678 becomes 1234-56-78.
                dtpSymd.Value = Format(Val(mraSymd), "0000-00-00")
            Else
                ' An empty stored date leaves the picker without a value instead of today's
                ' default.
                dtpSymd.Value = Nothing
            End If
            If mraEymd <> "" Then
                dtpEymd.Value = Format(Val(mraEymd), "0000-00-00")
            Else
                dtpEymd.Value = Nothing
            End If


        End If
        '---------------------------------
        ' 입력항목 초기화(사용자 필드)
        '---------------------------------
        txtName.Text = Trim(Name)
        ' On the server path mrdName is the only link information shown, because lblMrdCode stays
        ' blank there.
        txtMrdName.Text = Trim(mrdName)
        ' The header table is released so dt can be reused for the item query.
        dt = Nothing
        '---------------------------------
        ' 입력상세항목 초기화(사용자 필드)
        '---------------------------------
        If Trim(mraEssentiality) = "1" Then chkEssentiality.Checked = True

        ' Each flag is stored as "1" for on; any other value leaves the box unchecked as Clear set
        ' it.
        If Trim(mraDeficiency) = "1" Then chkDeficiency.Checked = True

        If Trim(mraFidelity) = "1" Then chkFidelity.Checked = True

        ' CStr turns the numeric saving flag back into text so it can be compared with "1" like
        ' the other flags.
        If Trim(CStr(mraSaving)) = "1" Then
            chkSaving.Checked = True
        End If

        If Trim(mraInquire) = "1" Then chkInquire.Checked = True

        ' Selects the combo entry that matches the stored type name, using ComboIndexSeek.
        cmbType.SelectedIndex = ComboIndexSeek(cmbType, Trim(mraType), 0, 0)

        ' UCase makes the type match case-insensitive. Each type writes its panel index into
        ' modEMRNewViewer.pFrn (TEXT 0 through GRID 7), and later code reads that shared value to
        ' choose the item grid.
        Select Case UCase(mraType)
            Case "TEXT"
                modEMRNewViewer.pFrn = 0

                txtLength.Text = mraLength

                txtBaseText.Text = Trim(mraBaseText)

                If Trim(mraButton) = "1" Then chkButton.Checked = True

                ' mraMultiline was already trimmed when read, so a plain comparison is enough
                ' here.
                If mraMultiline = "1" Then chkMultiLine.Checked = True
            Case "NUMERIC"
                modEMRNewViewer.pFrn = 1
                txtLength1.Text = mraLength
                txtNegDigit.Text = mraNegDigit

            Case "DATE/TIME"
                modEMRNewViewer.pFrn = 2
                txtLength2.Text = mraLength
                ' For DATE/TIME the base text column holds the date format name, which selects the
                ' format combo entry instead of filling txtBaseText.
                cmbDateFormat.SelectedIndex = ComboIndexSeek(cmbDateFormat, mraBaseText, 0, 0)

            Case "COMBO"
                modEMRNewViewer.pFrn = 3

                txtLength3.Text = mraLength

            Case "RADIO"
                modEMRNewViewer.pFrn = 4
                txtLength4.Text = mraLength
                If mraTextInput = "1" Then chkTextInput4.Checked = True

            Case "CHECK"
                modEMRNewViewer.pFrn = 5
                txtLength5.Text = mraLength
                If mraTextInput = "1" Then chkTextInput5.Checked = True

            Case "IMAGE"
                modEMRNewViewer.pFrn = 6

                txtWidth.Text = mraWidth
                txtHeight.Text = mraHeight

            Case "GRID"

                ' GRID has no scalar fields of its own; only its item list is loaded below.
                modEMRNewViewer.pFrn = 7

        End Select

        '---------------------------------
        ' 속성아이템 SELECT
        '---------------------------------
        rowIndex = -1
        ' NUMERIC (1) and DATE/TIME (2) have no item list and skip the query. A type that matches
        ' no case leaves pFrn at whatever an earlier call set, and that value decides whether
        ' items load.
        If modEMRNewViewer.pFrn = 0 Or modEMRNewViewer.pFrn = 3 Or modEMRNewViewer.pFrn = 4 Or modEMRNewViewer.pFrn = 5 Or modEMRNewViewer.pFrn = 6 Or modEMRNewViewer.pFrn = 7 Then 'text,combo,radio,check,image,grid
            Select Case modEMRNewViewer.pFrn
                Case 0
                    With sprItems
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
                Case 3
                    With sprItems3
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
                Case 4
                    With sprItems4
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
                Case 5
                    With sprItems5
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
                Case 6
                    With sprItems6
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
                Case 7
                    With sprItems7
                        .Sheets(0).RowCount = 0
                        .Sheets(0).RowCount = 20
                    End With
            End Select

            SQL = ""
            If Not ServerGubun Then
                SQL = " SELECT mrai_item, mrai_sequence FROM mrattrsitem "
                ' Local items are keyed by the attribute code read above.
                SQL = SQL & " WHERE mrai_code = '" & Replace(Replace(mraCode, "\", "\\"), "'", "''") & "' "
                SQL = SQL & " ORDER BY mrai_sequence ASC "

                dt = modCommon.My_SELECT(myCon, SQL, "emr")

            Else
                SQL = " SELECT mrai_item, mrai_sequence FROM svmrattrsitem "
                ' Server rows carry no code here, so server items are keyed by the attribute name
                ' taken from the found row.
                SQL = SQL & " WHERE mrai_mraname = '" & Replace(Replace(Name, "\", "\\"), "'", "''") & "' "
                SQL = SQL & " ORDER BY mrai_sequence ASC "

                dt = modCommon.My_SELECT(svCon, SQL, "svemrform")

            End If

            ' With no item rows, the grid keeps the 20 blank rows it was just reset to.
            If dt.Rows.Count > 0 Then

                Select Case modEMRNewViewer.pFrn
                    Case 0 'text
                        With sprItems.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                ' rowIndex starts at -1, so the first item lands in row 0;
                                ' RowCount grows one row at a time. For example, 3 items fill rows
                                ' 0 to 2 with RowCount 3, which the check below pads to 20.
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            ' Padding keeps at least 20 editable rows. A list longer than 20, such
                            ' as 25 items, keeps RowCount 25.
                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                    Case 3
                        With sprItems3.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                    Case 4 'Radio
                        With sprItems4.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                    Case 5 'Check
                        With sprItems5.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                    Case 6 'image
                        With sprItems6.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                    Case 7 'Grid
                        With sprItems7.ActiveSheet
                            For Each Row As DataRow In dt.Rows
                                mraItem = Trim(Row("mrai_item") & "")
                                mraSequence = Row("mrai_sequence")
                                rowIndex = rowIndex + 1
                                .RowCount = rowIndex + 1
                                .Cells(rowIndex, 0).Value = Trim(mraItem)  '아이템
                                .Cells(rowIndex, 1).Value = mraSequence    '순서
                            Next

                            If .RowCount < 20 Then
                                .RowCount = 20
                            End If
                        End With

                End Select

            End If
        End If

        ' Releases the item table once the grid has been filled.
        dt = Nothing

    End Sub

    ''' <summary>
    ''' Reloads the attribute list, passing whether the ChkMiAttrSearch box is checked.
    ''' </summary>
    Private Sub DataLoad()
        MRAttrLoad(ChkMiAttrSearch.Checked)
    End Sub

End Class
