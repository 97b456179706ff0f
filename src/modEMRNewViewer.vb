' Shared helpers for a chart-form viewer: they read form templates, saved chart forms and user
' records from MySQL through My_SELECT, and draw them into spread sheet controls. A saved chart
' loads through emrLoadFromList, which fills an EMRChartFormsModel with ecfReadFromAuto and then
' calls emrfLoadFromAuto. That second step either decodes a scan image (GetImage, then
' ScanImageInsert) or writes the template to a temporary spread file and opens it (FssFileCreate,
' then LoadFssFile). Form catalogs from the local and server databases are laid out as collapsible
' class trees whose cells and rows carry "Node_" tags, which SpreadNode_ButtonClicked and
' subItemChecked read to show or hide rows. XmlPropertyUpload moves attribute definitions between
' the two databases through AttributeUpload and AttributeDownload, and the authority helpers pack
' permission flags into strings; queries embed text through SqlEsc, and eUsrR must hold the
' current user before the user-dependent calls run.
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.IO
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Xml
Imports System.Text.RegularExpressions
Imports pelnodexModCommon
Imports pelnodexModComSpread

Module modEMRNewViewer

    ''' <summary>
    ''' Module-wide user record. Its ID filters the member queries in UserSignSeek and AdminCheck,
    ''' is written into mra_username by both attribute copies, and becomes InUser in the authority
    ''' builders, so it must be filled before any of those run.
    ''' </summary>
    Public eUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>Which items grid of the attribute screen the current type fills (0 text, 1 numeric …).</summary>
    Public pFrn As Integer
    Public Const WM_CLOSE As Short = 16
    Public Const EM_FMTLINES As Integer = 200

    ''' <summary>
    ''' ANSI entry point of the Win32 SendMessage. The handle, message and both parameters travel as
    ''' 32-bit integers, and the result is whatever the target window procedure returns; the two
    ''' constants above are message codes meant for it.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Every query builder in this module wraps text in single quotes and passes it through here
    ''' first. Nothing becomes an empty string, so a missing value yields '' rather than an
    ''' exception. Everything else goes through MySqlHelper.EscapeString so quotes and backslashes
    ''' cannot end the literal. Numeric values are concatenated unquoted and never come through
    ''' here.
    ''' </summary>
    Private Function SqlEsc(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Best-effort removal: blank entries are skipped, missing files are ignored, and an exception
    ''' on one file is swallowed so the remaining paths are still tried. mrFormBufRead relies on
    ''' this to drop its temporary spread file even when loading failed.
    ''' </summary>
    Friend Sub DeleteFiles(ParamArray FullFileArr() As String)
        For Each f In FullFileArr
            Try
                If f = "" Then
                    Continue For
                End If
                If System.IO.File.Exists(f) Then
                    System.IO.File.Delete(f)
                End If
            Catch
            End Try
        Next f

    End Sub
    ''' <summary>
    ''' Has the database evaluate a 0x literal built from the argument and returns the trimmed chars
    ''' column of the first row. When no row comes back, or when building or running the query
    ''' raises, On Error jumps to ErrR and the argument itself is returned unchanged.
    ''' </summary>
    Private Function HexToBinaryMySql(tHex As Byte(), Optional rText As Object = Nothing) As Byte()

        Dim HexStr As Object = tHex
        Dim sqlCmd As String
        Dim dt As DataTable
        On Error GoTo ErrR

        sqlCmd = " SELECT 0x" & HexStr & " AS chars "
        dt = modCommon.My_SELECT(modCommon.myCon, sqlCmd, modCommon.WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            HexStr = Trim(dt.Rows(0)("chars") & "")
        End If

        dt = Nothing
ErrR:
        On Error GoTo 0
        HexToBinaryMySql = HexStr
    End Function

    ''' <summary>
    ''' Refills the combo with a blank first entry followed by mrb_name values from mrbase, filtered
    ''' by base index and class index and sorted by name. Class index "M" adds a filter on
    ''' mrb_lclass and "S" adds one on mrb_mclass, both using ClassName; any other index gets no
    ''' parent filter.
    ''' </summary>
    Public Sub ClassLoad(ByVal cmbObj As ComboBoxEx, ByVal BaseIndex As String, ByVal ClassIndex As String, Optional ByVal ClassName As String = "")
        Dim sSQL As String = ""
        Dim DR As DataRow
        Dim Dt As DataTable = Nothing
        Dim WhereStr As String = ""
        Dim sName As String
        csCombo.ItemsClear(cmbObj)
        ' The blank entry goes in before the query, so index 0 always means no selection, even
        ' when the query finds nothing.
        csCombo.ItemsAdd(cmbObj, " ", " ")

        sSQL = " SELECT mrb_name FROM mrbase "
        WhereStr &= " WHERE mrb_baseindex = '" & SqlEsc(BaseIndex) & "' "
        WhereStr &= " AND mrb_classindex = '" & SqlEsc(ClassIndex) & "' "
        ' UCase makes the branch case-insensitive, while the mrb_classindex filter above keeps the
        ' text as passed. Example: ClassIndex "s" with ClassName "Lab" gives mrb_classindex = 's'
        ' AND mrb_mclass = 'Lab'.
        Select Case UCase(ClassIndex)
            Case "M"
                WhereStr &= " AND mrb_lclass = '" & SqlEsc(ClassName) & "' "
            Case "S"
                WhereStr &= " AND mrb_mclass = '" & SqlEsc(ClassName) & "' "
        End Select
        sSQL &= WhereStr
        sSQL &= " ORDER BY mrb_name ASC "
        Dt = modCommon.My_SELECT(modCommon.myCon, sSQL, "emr")


        ' An empty result leaves only the blank entry. The table is disposed on both exit paths.
        If Dt.Rows.Count = 0 Then
            Dt.Dispose()
            Dt = Nothing
            Exit Sub
        End If

        For Each DR In Dt.Rows
            sName = Trim(DR("mrb_name") & "")

            csCombo.ItemsAdd(cmbObj, sName, sName)
        Next

        Dt.Dispose()
        Dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns the index of the first matching item as text, for example "3". A blank seek text and
    ''' no match both return "0", so a caller cannot tell "no match" from "first item matched".
    ''' </summary>
    Public Function ComboIndexSeek(ByVal Combo As ComboBox, ByVal SeekText As String, Optional ByVal sDigit As Integer = 0, Optional ByVal IDigit As Integer = 0) As String
        'Return Index

        Dim I As Integer
        If Trim(SeekText) = "" Then
            ComboIndexSeek = 0
            Exit Function
        End If

        With Combo
            For I = 0 To .Items.Count - 1
                ' Digit mode compares a slice of each item: with sDigit 1 and IDigit 2, the item
                ' "01 Surgery" is compared as "01". Mid is 1-based and rejects a start of 0, so
                ' sDigit must be at least 1 whenever IDigit is positive. The item itself is not
                ' trimmed in this mode.
                If IDigit > 0 Then
                    If Mid(.Items(I), sDigit, IDigit) = Trim(SeekText) Then
                        ComboIndexSeek = I
                        Exit Function
                    End If
                Else
                    ' Whole-item mode trims both sides before comparing, so surrounding spaces on
                    ' either side are ignored.
                    If Trim(.Items(I)) = Trim(SeekText) Then
                        ComboIndexSeek = I
                        Exit Function
                    End If

                End If
            Next
        End With

        ComboIndexSeek = 0
    End Function
    ''' <summary>
    ''' Looks up the member row by user_id and returns user_name. The three ByRef outputs receive
    ''' user_jungji, user_bu and user_jinchal, in that order. With no row, all outputs and the
    ''' result are empty strings; with several rows, only the first is read.
    ''' </summary>
    Public Function EMRuserNameSeek(ByVal tUser As String, Optional ByRef userJungji As String = "",
                                     Optional ByRef userBuseo As String = "", Optional ByRef userSebu As String = "") As String
        Dim dt As DataTable = Nothing
        Dim SqlCmd As String = ""

        SqlCmd = " SELECT user_name, user_bu, user_jinchal, user_jungji FROM member "
        SqlCmd &= " WHERE user_id = '" & SqlEsc(tUser) & "' "

        dt = My_SELECT(myCon, SqlCmd, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            userJungji = ""
            userBuseo = ""
            userSebu = ""
            EMRuserNameSeek = ""
        Else
            ' The output names do not follow the column names: userBuseo takes user_bu and
            ' userSebu takes user_jinchal.
            userJungji = Trim(dt.Rows(0)("user_jungji") & "")
            userBuseo = Trim(dt.Rows(0)("user_bu") & "")
            userSebu = Trim(dt.Rows(0)("user_jinchal") & "")


            EMRuserNameSeek = Trim(dt.Rows(0)("user_name") & "")
        End If
        dt = Nothing

        Return EMRuserNameSeek

    End Function
    ''' <summary>
    ''' Chooses the name source by the trimmed buCode. "06" asks JinchalMyung with today's date in
    ''' yyyyMMdd form, "11" asks bsBaseNameSeek under group "1", and any other code asks ktMyungSeek
    ''' with "19" prefixed, so sebuCode "05" is looked up as "1905".
    ''' </summary>
    Public Function sebuCodeNameSeek(ByVal buCode As String, ByVal sebuCode As String) As String

        Dim tMyung As String = ""
        Dim tYmd As String

        tYmd = Format(DateTime.Now, "yyyyMMdd")
        Select Case Trim(buCode)
            Case "06"
                JinchalMyung(myCon, sebuCode, tMyung, tYmd)
                sebuCodeNameSeek = tMyung
            Case "11"
                sebuCodeNameSeek = bsBaseNameSeek("1", sebuCode)
            Case Else
                sebuCodeNameSeek = ktMyungSeek("19" & sebuCode)
        End Select

    End Function

    ''' <summary>
    ''' GROUP BY returns each euf_user once; with no rows the list comes back empty rather than
    ''' Nothing.
    ''' </summary>
    Friend Function ListID_EMRUserForms() As List(Of String)

        Dim rtList As New List(Of String)
        Dim sqlCmd As String
        Dim dt As DataTable

        sqlCmd = " SELECT euf_user FROM emrusersform "
        sqlCmd &= " GROUP BY euf_user "

        dt = My_SELECT(myCon, sqlCmd, "emr")

        If dt.Rows.Count > 0 Then
            For Each dR As DataRow In dt.Rows
                rtList.Add(Trim(dR("euf_user") & ""))
            Next
        End If
        dt = Nothing

        Return rtList
    End Function

    ''' <summary>
    ''' True when at least one member row has the given user_id. A failing query is logged with its
    ''' SQL text through ErrLog2.
    ''' </summary>
    Public Function userExist(ByVal tUser As String) As Boolean

        Dim dt As DataTable = Nothing
        Dim SqlCmd As String = ""

        Try

            SqlCmd = " SELECT user_id FROM member "
            SqlCmd &= " WHERE user_id = '" & SqlEsc(tUser) & "' "

            dt = My_SELECT(myCon, SqlCmd, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SqlCmd, True)
        End Try

        If dt.Rows.Count = 0 Then
            userExist = False
        Else
            userExist = True
        End If
        dt = Nothing
    End Function

    ''' <summary>
    ''' Late-bound, so any control exposing SelectionStart, SelectionLength and Text works. The
    ''' whole text is selected first.
    ''' </summary>
    Public Sub TextGotFocus(tObj As Object, Optional NumericControl As Boolean = False)

        With tObj
            .SelectionStart = 0
            .SelectionLength = Len(.Text)

            ' With all text selected, a single Backspace sent to the focused control erases a
            ' non-numeric entry. This depends on the selection set just above and on the control
            ' still holding focus.
            If NumericControl Then
                If Not IsNumeric(tObj.Text) Then
                    SendKeys.Send("{BS}")
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the trimmed mrf_kind of the form code, or "" when no mrform row matches.
    ''' emrfLoadFromAuto branches on the same kind values.
    ''' </summary>
    Public Function formKindSeek(ByVal mrfCode As String) As String

        Dim sqlCmd As String
        Dim dt As DataTable = Nothing

        sqlCmd = ""
        Try

            sqlCmd = " SELECT mrf_kind FROM mrform "
            sqlCmd &= " WHERE mrf_code = '" & SqlEsc(mrfCode) & "' "

            dt = My_SELECT(myCon, sqlCmd, "emr")

        Catch ex As Exception
            ErrLog2(sqlCmd, True)
        End Try

        If dt.Rows.Count = 0 Then
            formKindSeek = ""
        Else
            formKindSeek = Trim(dt.Rows(0)("mrf_kind") & "")

        End If
        dt = Nothing

    End Function
    ''' <summary>
    ''' Opens the file only when its last four characters, uppercased, are .XML, .XLS, XLSX or .SS7.
    ''' "XLSX" carries no dot because Right(name, 4) of "a.xlsx" is "XLSX". Other extensions leave
    ''' the control's current content in place, and the header and grid styling below is still
    ''' applied to sheet nSheet.
    ''' </summary>
    Public Sub LoadFssFile(ByVal srcFile As String, sprObj As FpSpread, Optional ByVal nSheet As Integer = 0, Optional ByVal allowCellOverFlow As Boolean = False)
        Dim mySheet As SheetView

        Select Case UCase(Right(srcFile, 4))
            Case ".XML", ".XLS", "XLSX", ".SS7"
                sprObj.Open(srcFile)
        End Select


        mySheet = sprObj.Sheets(nSheet)

        With mySheet
            .RowHeader.Visible = False
            .ColumnHeader.Visible = False
            .HorizontalGridLine = New GridLine(GridLineType.None)
            .VerticalGridLine = New GridLine(GridLineType.None)
        End With

        ' Writes a space into the bottom-right cell of every sheet whose corner cell is blank. The
        ' full row and column extent then counts as holding data for routines that look for the
        ' last non-empty row or column.
        For X As Integer = 0 To sprObj.Sheets.Count - 1
            With sprObj.Sheets(X)
                If Trim(.GetText(.RowCount - 1, .ColumnCount - 1)) = "" Then
                    .Cells(.RowCount - 1, .ColumnCount - 1).Value = " "
                End If
            End With
        Next

        ' Overflow is applied to the whole control after loading, so a flag read by
        ' PrintSettingRead takes effect here.
        sprObj.AllowCellOverflow = allowCellOverFlow

    End Sub
    ''' <summary>
    ''' Makes sure each fixed table exists by calling TableCreate once per table. All of them go to
    ''' the "emr" database except emrchartformslog, which goes to "emrlog". Unlike EmrfTableCreate,
    ''' which names "emrform" as the second argument for per-form tables, these pass an empty second
    ''' argument.
    ''' </summary>
    Public Sub TableCreate_EMR()

        TableCreate(myCon, "", "emr", "mrbase")
        TableCreate(myCon, "", "emr", "mrfbase")


        '기본정보_서식설정
        TableCreate(myCon, "", "emr", "mrdic")
        TableCreate(myCon, "", "emr", "mrattr") ' 서식설정에서 추가되는 속성정보
        TableCreate(myCon, "", "emr", "mrattrsitem") ' 속성항목(콤보용) 
        TableCreate(myCon, "", "emr", "mritem") ' 항목리스트(text)
        TableCreate(myCon, "", "emr", "mritemsattr") ' 항목이 가지는 속성리스트

        TableCreate(myCon, "", "emr", "mrform") ' mrValue (설정된 서식)
        TableCreate(myCon, "", "emr", "mrformsitem") ' IT항목 리스트
        TableCreate(myCon, "", "emr", "mrformsitemsattr") ' IT 항목이 가지는 속성리스트

        TableCreate(myCon, "", "emr", "emrchartforms") ' 서식정보
        TableCreate(myCon, "", "emrlog", "emrchartformslog")
        TableCreate(myCon, "", "emr", "emrchartscan")
        TableCreate(myCon, "", "emr", "emrimage")

        TableCreate(myCon, "", "emr", "mrso")


        TableCreate(myCon, "", "emr", "emrusersform")

        TableCreate(myCon, "", "emr", "emrfield")
        TableCreate(myCon, "", "emr", "emrfieldlist")

    End Sub
    ''' <summary>
    ''' Creates one sign table per year suffix from the "emrsign" definition in the WSREC.DBDir
    ''' database; YY "24" yields the table emrsign24.
    ''' </summary>
    Public Sub TableCreate_EMRSIGN(ByVal YY As String)

        Dim tList As New List(Of pelnodexVarSetup.clsVarSetup.CreateTableRecord)
        tList.Add(New pelnodexVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "emrsign" & YY, "emrsign"))

        TableCreate(myCon, tList)


    End Sub

    ''' <summary>
    ''' Draws the image into a fixed 827 by 1169 bitmap, stretching it without keeping its aspect
    ''' ratio and using low-quality interpolation. The source image is disposed inside the Using
    ''' block, so the caller must not touch it afterwards.
    ''' </summary>
    Private Function ResizeImage(imgToResize As Image) As Bitmap
        Dim myBitmap = New Bitmap(827, 1169) 'size as per your wish

        Using g As Graphics = Graphics.FromImage(myBitmap)
            g.InterpolationMode = Drawing2D.InterpolationMode.Low
            g.DrawImage(imgToResize, 0, 0, 827, 1169)
            imgToResize.Dispose()
        End Using

        Return myBitmap
    End Function
    ''' <summary>
    ''' Lays a 12 by 12 block of cells from (Row, Col), sizes them so the block roughly matches the
    ''' image shrunk to the control's usable width, then puts the image in the top-left cell as a
    ''' tiled image cell spanning the block. Row and column counts are set to Row + 12 and Col + 12,
    ''' so anything beyond that is dropped. A Nothing image changes nothing.
    ''' </summary>
    Public Sub ScanImageInsert(Img As Image, Row As Integer, Col As Integer, ByVal sprObj As FpSpread, Optional nSheet As Integer = 0)

        If Img Is Nothing Then Exit Sub

        Dim nIndex = 12
        Dim pic As New CellType.ImageCellType
        Dim Sv As SheetView = sprObj.Sheets(nSheet)
        Dim oRowCount As Integer = nIndex
        Dim oColCount As Integer = nIndex

        Sv.RowCount = (Row + oRowCount)
        Sv.ColumnCount = (Col + oColCount)
        Dim RetH As Decimal = Img.Height
        Dim RetW As Decimal = Img.Width
        ' The usable width is the control width minus the vertical scrollbar. A width of zero or
        ' less, as in a control not yet laid out, falls back to 1100.
        Dim Pw As Integer = sprObj.Width - sprObj.VerticalScrollBar.Size.Width

        If Pw <= 0 Then Pw = 1100 '이미지 사이즈를 A4용지에 맞게 리사이징하기때문에..



        ' Each pass removes 1% of the original width and height, which keeps the aspect ratio.
        ' Example: a 1500 by 2000 image with Pw 1000 loses 15 and 20 per pass; after 34 passes it
        ' is 990 by 1320, the first width below 1000.
        Do While CDec(RetW) >= CDec(Pw)
            RetH = RetH - (Img.Height * 0.01)
            RetW = RetW - (Img.Width * 0.01)
        Loop

        '20230907 셀사이즈 변경..
        For X As Integer = Row To Sv.RowCount - 1
            ' Integer division shares the height equally over the 12 rows: 1320 \ 12 gives 110 per
            ' row. The width loop below gives 990 \ 12 = 82 per column, so a few pixels can be
            ' lost to truncation.
            Sv.Rows(X).Height = (RetH) \ oRowCount

        Next

        For X As Integer = Col To Sv.ColumnCount - 1
            Sv.Columns(X).Width = (RetW) \ (oColCount)
        Next



6:      pic.Style = RenderStyle.Tile

        Sv.Cells(Row, Col).CellType = pic
        Sv.Cells(Row, Col).Value = Img

        ' The span size is the sheet's whole row and column count, which equals the 12 by 12 block
        ' only when Row and Col are 0, as in emrfLoadFromAuto.
        Sv.AddSpanCell(Row, Col, Sv.RowCount, Sv.ColumnCount)

        With Sv
            .RowHeader.Visible = False
            .ColumnHeader.Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Reads the current user's user_sign blob, decodes it with ImgLoad and returns a new Bitmap
    ''' built from it. It returns Nothing when there is no row, the column is null or the byte array
    ''' is Nothing.
    ''' </summary>
    Public Function UserSignSeek() As Image
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim Img As Image = Nothing
        Dim rtImg As Bitmap = Nothing
        Dim arrayByte As Byte()
        sqlCmd = " SELECT user_sign FROM member "
        sqlCmd &= " WHERE user_id = '" & SqlEsc(eUsrR.ID) & "' "
        dt = My_SELECT(myCon, sqlCmd, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            If dt.Rows(0).IsNull("user_sign") = False Then
                arrayByte = dt.Rows(0)("user_sign")
                If arrayByte IsNot Nothing Then
                    Img = ImgLoad(arrayByte)
                    rtImg = New Bitmap(Img)
                End If
            End If
        End If
        dt = Nothing

        Return rtImg
    End Function


    ''' <summary>
    ''' Late-bound: clears the sheet's rows, sets a 55 by 50 grid, and turns the top-left cell into
    ''' a centred image cell spanning 54 rows and 49 columns. The cell's value is the image file
    ''' path itself.
    ''' </summary>
    Public Sub loadChartForm(ByVal imgFile As String, sprObj As Object, Optional ByVal nSheet As Integer = 0)
        Dim im As Object

        Dim imgCell As New CellType.ImageCellType

        With sprObj
            im = .Sheet(nSheet)

            If im.RowCount > 0 Then
                im.RemoveRows(0, im.RowCount)
            End If

            im.RowCount = 55
            im.ColumnCount = 50

            im.AddSpanCell(0, 0, im.RowCount - 1, im.ColumnCount - 1)

            im.Cells(0, 0).VerticalAlignMent = CellVerticalAlignment.Center
            im.Cells(0, 0).HorizontalAlignMent = CellHorizontalAlignment.Center
            im.Cells(0, 0).CellType = imgCell
            im.Cells(0, 0).Value = imgFile

        End With
    End Sub


    ''' <summary>
    ''' Returns the path produced by FssFileCreate from the form's stored file and mrf_etc3. It
    ''' returns "" when the form has no data or when anything throws; the exception message is
    ''' logged first. emrfLoadFromAuto falls back to it when the chart's own file is missing.
    ''' </summary>
    Public Function oneFormLoad(ByVal mrfCode As String) As String
        Dim srcFile As String

        Try
            With MRFormData.GetModel(mrfCode, "mrf_etc3, mrf_file", Nothing)
                If Not .hasData Then Return ""

                srcFile = EMRFormData.FssFileCreate(.file, mrfCode, .etc3)

            End With
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return ""
        End Try

        Return srcFile
    End Function

    ''' <summary>
    ''' Same selection as TextGotFocus, but the length comes from HLen, which counts bytes rather
    ''' than characters. For text whose characters take two bytes each in the default code page, two
    ''' characters give a length of 4.
    ''' </summary>
    Public Sub controlSelStart(objControl As Object)

        With objControl
            .SelectionStart = 0
            .SelectionLength = HLen(.Text)
        End With

    End Sub

    ''' <summary>
    ''' Byte count of the string under Encoding.Default, the ANSI code page on .NET Framework. A
    ''' Nothing argument makes GetBytes throw.
    ''' </summary>
    Public Function HLen(ByVal myString As String) As Integer
        HLen = System.Text.Encoding.Default.GetBytes(myString).Length
    End Function

    ''' <summary>
    ''' Creates the COM object from its ProgID on every call and forwards the control to its
    ''' late-bound HanOn. If the class is not registered, CreateObject throws.
    ''' </summary>
    Public Sub HanOn(Src As Object)
        Dim CommonObj As Object = CreateObject("prjCommon.clsCommon")
        CommonObj.HanOn(Src)

    End Sub
    ''' <summary>
    ''' Copies the ecf_* columns of a chart-form row into the model. Each text value is trimmed, and
    ''' Trim(value &amp; "") turns DBNull into "". Fields not read here, such as Gaewol, SaveDate
    ''' and the patient contact fields, keep whatever they held, so EMRChartFormsClear should run
    ''' first when a clean model is needed.
    ''' </summary>
    Public Sub EMRChartFormsRead(ByVal dR As DataRow, ByRef ecfKey As EMRChartFormsModel)

        With ecfKey
            ' Auto is assigned without the & "" guard, so a DBNull ecf_auto raises instead of
            ' becoming empty.
            .Auto = dR("ecf_auto")
            .Saup = Trim(dR("ecf_saup") & "")
            .Weibgu = Trim(dR("ecf_weibgu") & "")
            .Chart = Trim(dR("ecf_chart") & "")

            .Yuhyung = Trim(dR("ecf_yuhyung") & "")
            .Jinchal = Trim(dR("ecf_jinchal") & "")
            .Ymd = Trim(dR("ecf_ymd") & "")

            .mrfCode = Trim(dR("ecf_mrfcode") & "")
            .mrfName = Trim(dR("ecf_mrfname") & "")
            .mrfLClass = Trim(dR("ecf_mrflclass") & "")
            .mrfMClass = Trim(dR("ecf_mrfmclass") & "")
            .mrfSClass = Trim(dR("ecf_mrfsclass") & "")
            ' mrfKind and mrfScanType come from ecf_etc2 and ecf_etc1, so they always equal Etc2
            ' and Etc1 set below.
            .mrfKind = Trim(dR("ecf_etc2") & "")
            .mrfScanType = Trim(dR("ecf_etc1") & "")

            .Suname = Trim(dR("ecf_suname") & "")
            .Sex = Trim(dR("ecf_sex") & "")
            .Nai = Trim(dR("ecf_nai") & "")
            .Ibymd = Trim(dR("ecf_ibymd") & "")

            .BsCode = Trim(dR("ecf_bscode") & "")

            .Username = Trim(dR("ecf_username") & "")

            .eSign = Trim(dR("ecf_esign") & "")
            .eSignKey = Trim(dR("ecf_esignkey") & "")
            .eSignPath = Trim(dR("ecf_esignpath") & "")
            .SignDate = Trim(dR("ecf_signdate") & "")

            .Etc1 = Trim(dR("ecf_etc1") & "")
            .Etc2 = Trim(dR("ecf_etc2") & "")
            .Etc3 = Trim(dR("ecf_etc3") & "")
            .Etc4 = Trim(dR("ecf_etc4") & "")
            .Etc5 = Trim(dR("ecf_etc5") & "")
        End With

    End Sub

    ''' <summary>
    ''' Resets every field to 0 or "", including the patient and contact fields that
    ''' EMRChartFormsRead never fills.
    ''' </summary>
    Public Sub EMRChartFormsClear(ByRef ecfKey As EMRChartFormsModel)

        With ecfKey
            .Auto = 0
            .Saup = ""
            .Weibgu = ""
            .Chart = ""

            .Yuhyung = ""
            .Jinchal = ""
            .Ymd = ""

            .Suname = ""
            .Sex = ""
            .Nai = ""

            .Gaewol = ""
            .BsCode = ""
            .Ibymd = ""

            .mrfCode = ""
            .mrfName = ""
            .mrfLClass = ""
            .mrfMClass = ""
            .mrfSClass = ""
            .mrfKind = ""
            .mrfScanType = ""

            .SaveDate = ""

            .eSign = ""
            .eSignKey = ""
            .eSignPath = ""
            .SignDate = ""

            .Username = ""
            .XmlPath = ""

            .Xml = ""
            .Format = ""
            .Computer = ""

            .Etc1 = ""
            .Etc2 = "" '서식종류
            .Etc3 = ""
            .Etc4 = ""
            .Etc5 = ""


            .Jumin = ""
            .Saupkiho = ""
            .SaupName = ""
            .Post = ""
            .Juso = ""
            .Bunji = ""
            .YuhyungName = ""
            .Piboname = ""
            .PiboJumin = ""
            .Fymd = ""
            .Jungno = ""
            .Jongbl = ""
            .JongName = ""
            .Kwangye = ""
            .Tel = ""
            .HpTel = ""

        End With

    End Sub


    ''' <summary>
    ''' One GetModel call fetches only the listed columns. mrfScanType takes mrf_etc2, matching the
    ''' stored chart form, where ecf_etc1 holds the scan type.
    ''' </summary>
    Public Sub mrFormRead(ByVal mrfCode As String, ByRef mrfName As String, ByRef mrfLClass As String, ByRef mrfMClass As String, ByRef mrfSClass As String, ByRef mrfKind As String, ByRef mrfScanType As String)

        '서식마스터모델
        With MRFormData.GetModel(mrfCode, "mrf_name, mrf_lclass, mrf_mclass, mrf_sclass, mrf_kind, mrf_etc2", Nothing)
            mrfName = .name
            mrfLClass = .lClass
            mrfMClass = .mClass
            mrfSClass = .sClass
            mrfKind = .kind
            mrfScanType = .etc2
        End With

    End Sub

    ''' <summary>
    ''' Two steps: ecfReadFromAuto fills the model, and a False there returns before anything is
    ''' drawn. Otherwise the result is whatever emrfLoadFromAuto returns for the chosen duplicate
    ''' number and sheet.
    ''' </summary>
    Public Function emrLoadFromList(ByVal ecfAuto As Double, emrfDup As Integer, ByVal sprObj As Object, Optional ByVal nSheet As Integer = 0, Optional ByRef FileKind As String = "", Optional ByRef FileType As String = "") As Boolean
        Dim oKey As New EMRChartFormsModel


1:      If Not ecfReadFromAuto(ecfAuto, oKey) Then Return False '차트양식에서 

2:      emrLoadFromList = emrfLoadFromAuto(oKey, emrfDup, sprObj, nSheet)

    End Function
    ''' <summary>
    ''' Fetches the chart form by its auto key with all columns, from the log when readLog is set,
    ''' using logAuto. Form settings are applied by mrfCode before the Auto test, so they also run
    ''' when no record was found. An Auto of 0 means not found and returns False; otherwise the
    ''' personal data and IT data are filled in before returning True.
    ''' </summary>
    Public Function ecfReadFromAuto(ByVal ecfAuto As Double, ByRef oecfKey As EMRChartFormsModel, Optional readLog As Boolean = False, Optional logAuto As Double = 0) As Boolean

        oecfKey = EMRChartFormsData.GetModel(CLng(ecfAuto), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "*", Nothing, readLog, CLng(logAuto)) '차트양식에서

        EMRFormData.HTML.SetEMRChartFormModel_MRFormSetting(oecfKey, oecfKey.mrfCode)

        If oecfKey.Auto = 0 Then Return False

        EMRFormData.SetEMRChartFormModel_Injuk(oecfKey)

        EMRFormData.SetEMRChartFormModel_It(oecfKey)

        Return True

    End Function

    ''' <summary>
    ''' Empties the target sheet to 0 by 0 first, so a failed load never leaves the previous form
    ''' showing. It then loads the form data for this chart, duplicate number and form code. It
    ''' returns False only when no data exists; exceptions are logged and still lead to True. The
    ''' control is hidden before returning True.
    ''' </summary>
    Private Function emrfLoadFromAuto(ByVal oecfKey As EMRChartFormsModel, ByVal Dup As Integer, ByVal sprObj As Object, Optional ByVal nSheet As Integer = 0) As Boolean
        Dim sPath As String
        Dim im As Object

1:      im = sprObj.Sheets(nSheet)
2:      With im
            .RowCount = 0
            .ColumnCount = 0
        End With


4:      Try
            With EMRF_Data.GetModel(oecfKey.mrfCode, CLng(oecfKey.Auto), Dup, Nothing, "*", Nothing)
15:             If Not .hasData Then Return False

                ' Scan kinds decode the stored image with GetImage, using Etc3 as the compression
                ' flag, and insert it at the top-left. HTML, WORD and 기타서식 draw nothing, so the
                ' sheet stays empty. Every other kind is treated as a spread template file.
                Select Case UCase(oecfKey.mrfKind)
                    Case "SCAN", "차트서식"
                        ScanImageInsert(GetImage(.image, oecfKey.Etc3), 0, 0, sprObj, nSheet)
                    Case "HTML", "WORD", "기타서식"
                    Case Else

                        sPath = EMRFormData.FssFileCreate(.file, oecfKey.mrfCode, oecfKey.Etc3)

                        ' If the chart's own file was not written, the blank template of the same
                        ' form code, from oneFormLoad, is opened instead.
                        If Not System.IO.File.Exists(sPath) Then
                            sPath = oneFormLoad(oecfKey.mrfCode)
                        End If

                        '20210810 한번에 로딩
                        LoadFssFile(sPath, sprObj, nSheet)
                End Select

            End With


        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

16:     sprObj.Visible = False

        Return True
    End Function

    ''' <summary>
    ''' Creates temp first and then temp\form, because MkDir does not create missing parents. Dir
    ''' returns "" for a folder that does not exist.
    ''' </summary>
    Public Sub MakeDirectory()
        If Dir(BasePath & "\temp", FileAttribute.Directory) = "" Then
            MkDir(BasePath & "\temp")
        End If
        If Dir(BasePath & "\temp\form", FileAttribute.Directory) = "" Then
            MkDir(BasePath & "\temp\form")
        End If
    End Sub
    ''' <summary>
    ''' Turns a stored blob into an image. Nothing returns Nothing, and a buf that is not a Byte()
    ''' makes CType throw. When mrfEtc3 trims to "2", the bytes are decompressed before ImgLoad; any
    ''' other value decodes them as stored.
    ''' </summary>
    Friend Function GetImage(ByVal buf As Object, ByVal mrfEtc3 As String) As Image
        Dim Rt As Image
        Dim TS As Byte()

        If buf Is Nothing Then Return Nothing


        TS = CType(buf, Byte())


        '20210810 압축버너로 업로드, 다운
        If Trim(mrfEtc3) = "2" Then TS = DecompressByte_FromByte(TS)


        Rt = ImgLoad(TS)

        GetImage = Rt

    End Function
    ''' <summary>
    ''' Scales a sheet to fit within 1100 total row height and 780 total column width. Example: rows
    ''' summing to 2200 give a rate of 0.5 and every row is halved, while columns already within 780
    ''' keep a rate of 1. Fonts shrink to 85% in every cell even when no scaling is needed, so
    ''' calling twice takes a 10 pt font to 8.5 and then 7.225.
    ''' </summary>
    Public Sub ResizeEMRViewer(sprView As SheetView)

        With sprView
            Dim rowHeight As Single
            Dim rowRate As Single = 1
            Dim colWidth As Single
            Dim colRate As Single = 1
            For rowIndex As Integer = 0 To .RowCount - 1
                rowHeight += .Rows(rowIndex).Height
            Next
            If rowHeight > 1100 Then
                rowRate = 1100 / rowHeight
            End If

            For colIndex As Integer = 0 To .ColumnCount - 1
                colWidth += .Columns(colIndex).Width
            Next
            If colWidth > 780 Then
                colRate = 780 / colWidth
            End If

            For rowIndex As Integer = 0 To .RowCount - 1
                .Rows(rowIndex).Height *= rowRate
                For colIndex As Integer = 0 To .ColumnCount - 1
                    ' Column widths are scaled only while the first row is visited, so each column
                    ' is scaled once; a sheet with no rows keeps its widths.
                    If rowIndex = 0 Then .Columns(colIndex).Width *= colRate
                    Dim cellFont = .Cells(rowIndex, colIndex).Font
                    If cellFont IsNot Nothing Then
                        Dim newFont As New Font(cellFont.FontFamily.Name, CType(cellFont.SizeInPoints * 0.85, Single), cellFont.Style, cellFont.Unit, cellFont.GdiCharSet, cellFont.GdiVerticalFont)
                        .Cells(rowIndex, colIndex).Font = newFont
                    End If
                Next
            Next

        End With

        ' Border clean-up runs after resizing, so doubled edges are judged on the final layout.
        BorderReSet(sprView)


    End Sub


    ''' <summary>
    ''' Reads print flags for a form. A blank code only sets PrintBorder to False and leaves the
    ''' other outputs untouched. With no mrform row, borders print and smart print stays on. On any
    ''' exception PrintBorder becomes True, and the other outputs keep whatever was assigned before
    ''' the failure.
    ''' </summary>
    Friend Sub PrintSettingRead(ByVal mrfCode As String, ByRef PrintBorder As Boolean, ByRef NotSmartPrint As Boolean, ByRef AllowCellOverFlow As Boolean, ByRef notShrinkToFit As Boolean)
        If Trim(mrfCode) = "" Then
            PrintBorder = False
            Exit Sub
        End If

        AllowCellOverFlow = False

        Try
            Dim sqlCmd = " SELECT mrf_etc1, mrf_notsmartprint, mrf_etc6 FROM mrform "
            sqlCmd &= " WHERE mrf_code = '" & SqlEsc(mrfCode) & "' "
            Dim dt As DataTable = My_SELECT(myCon, sqlCmd, "emr")
            If dt.Rows.Count = 0 Then
                PrintBorder = True
                NotSmartPrint = False
            Else
                With dt.Rows(0)
                    ' Borders print unless mrf_etc1 is exactly "1"; mrf_notsmartprint "1" turns
                    ' smart print off.
                    PrintBorder = Trim(.Item("mrf_etc1") & "") <> "1"
                    NotSmartPrint = Trim(.Item("mrf_notsmartprint") & "") = "1"
                    Dim allow = Trim(.Item("mrf_etc6") & "")
                    ' mrf_etc6 is read as a flag string: the first character drives cell overflow
                    ' and the second drives notShrinkToFit. "10" enables overflow and keeps
                    ' shrink-to-fit; a one-character value leaves notShrinkToFit False.
                    AllowCellOverFlow = Mid(allow, 1, 1) = "1"
                    notShrinkToFit = Mid(allow, 2, 1) = "1"
                End With
            End If

            dt.Dispose()
        Catch ex As Exception
            PrintBorder = True
        End Try
    End Sub

    ''' <summary>
    ''' Removes doubled edges. Where a cell's bottom border and the top border of the cell below are
    ''' both at least 1 wide, the upper cell loses its bottom. Where a cell's right border and its
    ''' right neighbour's left border are both at least 1 wide, the left cell loses its right. The
    ''' last row and column are never the starting cell.
    ''' </summary>
    Private Sub BorderReSet(ByVal sprView As SheetView)
        Dim topBorder As ComplexBorder
        Dim bottomBorder As ComplexBorder
        Dim rightBorder As ComplexBorder
        Dim leftBorder As ComplexBorder


        With sprView
            For RowIndex As Integer = 0 To .RowCount - 2
                For ColIndex As Integer = 0 To .ColumnCount - 2
                    topBorder = .Cells(RowIndex, ColIndex).Border
                    Dim span As Model.CellRange = .GetSpanCell(RowIndex, ColIndex)
                    ' For a spanned cell, the span's first column holds the borders. The right
                    ' neighbour is the first column past the span, clamped to the last column of
                    ' the sheet.
                    If span IsNot Nothing Then
                        topBorder = .Cells(RowIndex, span.Column).Border
                        bottomBorder = .Cells(RowIndex + 1, ColIndex).Border
                        If span.Column + span.ColumnCount > .ColumnCount - 1 Then
                            rightBorder = .Cells(RowIndex, .ColumnCount - 1).Border
                        Else
                            rightBorder = .Cells(RowIndex, span.Column + span.ColumnCount).Border
                        End If
                    Else
                        topBorder = .Cells(RowIndex, ColIndex).Border
                        bottomBorder = .Cells(RowIndex + 1, ColIndex).Border
                        rightBorder = .Cells(RowIndex, ColIndex + 1).Border
                    End If
                    If topBorder IsNot Nothing AndAlso bottomBorder IsNot Nothing Then
                        If topBorder.Bottom.Width >= 1 And bottomBorder.Top.Width >= 1 Then
                            If span IsNot Nothing Then
                                .Cells(RowIndex, span.Column).Border = New ComplexBorder(topBorder.Left, topBorder.Top, topBorder.Right, Nothing)
                            Else
                                .Cells(RowIndex, ColIndex).Border = New ComplexBorder(topBorder.Left, topBorder.Top, topBorder.Right, Nothing)
                            End If
                        End If
                    End If
                    If topBorder IsNot Nothing AndAlso rightBorder IsNot Nothing Then
                        If topBorder.Right.Width >= 1 And rightBorder.Left.Width >= 1 Then
                            If span IsNot Nothing Then
                                leftBorder = .Cells(RowIndex, span.Column).Border
                                .Cells(RowIndex, span.Column).Border = New ComplexBorder(leftBorder.Left, leftBorder.Top, Nothing, leftBorder.Bottom)
                            Else
                                leftBorder = .Cells(RowIndex, ColIndex).Border
                                .Cells(RowIndex, ColIndex).Border = New ComplexBorder(leftBorder.Left, leftBorder.Top, Nothing, leftBorder.Bottom)
                            End If
                        End If
                    End If
                    ' Skips the remaining columns of the span so each span is handled once per
                    ' row.
                    If span IsNot Nothing Then
                        ColIndex += (span.ColumnCount - 1)
                    End If
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Builds a tree-node cell from a checkbox cell type whose checked and unchecked pictures are
    ''' the two bitmaps resized to PicSize. Both pictures must be supplied, since constructing a
    ''' Bitmap from Nothing throws. The Tag "Node_" &amp; NodeKey is what SpreadNode_ButtonClicked
    ''' matches against child rows.
    ''' </summary>
    Friend Sub CreateNode(Sv As SheetView, Row As Integer, Col As Integer, NodeKey As String, Optional NodeCaption As String = "",
                          Optional TruePicture As Bitmap = Nothing, Optional FalsePicture As Bitmap = Nothing,
                          Optional PicSize As Size = Nothing)

        '트리노드셀생성..
        Dim ct As New CellType.CheckBoxCellType()
        ct.Caption = NodeCaption
        ' Comparing with Nothing tests for the default Size, so an explicit 0 by 0 also falls back
        ' to 16 by 16.
        If PicSize = Nothing Then
            PicSize = New Size(16, 16)
        End If
        Dim tPic As New Bitmap(TruePicture, PicSize)
        Dim fPic As New Bitmap(FalsePicture, PicSize)

        With Sv
            ct.Picture(CheckBoxPictureIndex.[True]) = tPic
            ct.Picture(CheckBoxPictureIndex.TruePressed) = tPic

            ct.Picture(CheckBoxPictureIndex.[False]) = fPic
            ct.Picture(CheckBoxPictureIndex.FalsePressed) = fPic

            .Cells(Row, Col).CellType = ct
            .Cells(Row, Col).Tag = "Node_" & NodeKey

        End With

    End Sub
    ''' <summary>
    ''' Marks a child cell of a node: the cell gets the node's Tag, its text in silver, and the
    ''' row's visibility. The row Tag records key, column and state, so key "A", column 2, hidden
    ''' gives "Node_A_2_0". SpreadNode_ButtonClicked parses that row Tag.
    ''' </summary>
    Friend Sub ADDSubNode(Sv As SheetView, Row As Integer, Col As Integer, NodeKey As String, Optional CellText As String = "", Optional RowsVisible As Boolean = False)

        With Sv
            .Cells(Row, Col).Tag = "Node_" & NodeKey
            .Cells(Row, Col).Value = CellText
            .Rows(Row).Visible = RowsVisible
            .Rows(Row).Tag = "Node_" & NodeKey & "_" & Col & "_" & IIf(RowsVisible = False, "0", "1")
            .Cells(Row, Col).ForeColor = Color.Silver
        End With


    End Sub

    ''' <summary>
    ''' Click handler for node cells. It leaves at once unless the clicked cell is a checkbox cell
    ''' with a string Tag starting with "Node". It then walks the rows below, hiding them when the
    ''' node is unchecked and showing them when it is checked. The walk stops at the first row whose
    ''' cell in the clicked column carries another Tag, holds another node, or has a row Tag with
    ''' fewer than four parts.
    ''' </summary>
    Friend Sub SpreadNode_ButtonClicked(sender As Object, e As EditorNotifyEventArgs)

        Dim Spr As FpSpread = DirectCast(sender, FpSpread)
        Dim Sv As SheetView = Spr.ActiveSheet
        Dim Str_NodeKey As String
        Dim lv As Object
        Dim Arr_Str() As String

        'SPREAD에 Node셀 타입이 아니라면 바로 EXIT
        If TypeOf (Sv.Cells(e.Row, e.Column).CellType) IsNot CellType.CheckBoxCellType Then Exit Sub

        lv = Sv.Cells(e.Row, e.Column).Tag

        ' A Nothing Tag passes this test but becomes "" through CStr, so the "Node" prefix check
        ' below still ends the handler.
        If Not (lv Is Nothing OrElse TypeOf (Sv.Cells(e.Row, e.Column).Tag) Is String) Then Exit Sub


        Str_NodeKey = CStr(Spr.ActiveSheet.Cells(e.Row, e.Column).Tag)

        If Mid(Str_NodeKey, 1, 4) <> "Node" Then Exit Sub


        ' Only the part after the first underscore is compared as the key, so node keys must not
        ' contain "_".
        Select Case Sv.Cells(e.Row, e.Column).Value '트리노드셀의 상태값은 체크박스와 동일(True=SHOW,False=HIDE)
            Case False
                For R As Integer = e.Row + 1 To Sv.RowCount - 1
                    If Sv.Cells(R, e.Column).Tag <> Str_NodeKey OrElse TypeOf (Sv.Cells(R, e.Column).CellType) Is CellType.CheckBoxCellType Then
                        Exit Sub
                    Else
                        Arr_Str = Split(CStr(Sv.Rows(R).Tag), "_")
                        If UBound(Arr_Str) < 3 Then Exit Sub
                        If Arr_Str(1) = Split(Str_NodeKey, "_")(1) Then
                            ' Collapse hides rows tagged with the clicked column and also any row
                            ' still marked visible, re-tagging each with the clicked column.
                            ' Example: "Node_A_2_1" clicked from column 3 becomes "Node_A_3_0".
                            If CDbl(Arr_Str(2)) = e.Column Or Arr_Str(3) = "1" Then '2차키가 클릭한 열과 같거나, 3차키(행상태)가 1이면
                                Sv.Rows(R).Tag = Arr_Str(0) & "_" & Arr_Str(1) & "_" & e.Column & "_" & "0"
                                Sv.Rows(R).Visible = False
                            End If
                        End If
                    End If
                Next
            Case True
                For R As Integer = e.Row + 1 To Sv.RowCount - 1

                    If TypeOf (Sv.Cells(R, e.Column).CellType) Is CellType.CheckBoxCellType Then
                        Exit Sub
                    Else
                        If Sv.Cells(R, e.Column).Tag <> Str_NodeKey Then
                            Exit Sub
                        Else
                            Arr_Str = Split(CStr(Sv.Rows(R).Tag), "_")
                            If UBound(Arr_Str) < 3 Then Exit Sub
                            ' Expand reveals only rows whose key and column both match the click
                            ' and whose state is "0". A row collapsed from column 3 ("Node_A_3_0")
                            ' stays hidden when the node in column 2 is checked.
                            If Arr_Str(1) & Arr_Str(2) = Split(Str_NodeKey, "_")(1) & e.Column Then '노드키와 키가 동일하면
                                If CDbl(Arr_Str(2)) = e.Column And Arr_Str(3) = "0" Then '2차키가 클릭한 열과 같고, 3차키(행상태)가 0이면
                                    Sv.Rows(R).Tag = Arr_Str(0) & "_" & Arr_Str(1) & "_" & e.Column & "_" & "1"
                                    Sv.Rows(R).Visible = True
                                End If
                            End If
                        End If
                    End If
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Reloads the combo from emrfield filtered by ef_index and ordered by ef_dup, and keeps the
    ''' text typed before the reload. Index 0 shows "gubun  fieldname" with two spaces; index 1 also
    ''' filters on ef_gubun and shows the trimmed field name. Any other index still runs the query
    ''' but adds no items.
    ''' </summary>
    Friend Sub FieldComboSet(cmb As ComboBoxEx, Optional Index As Integer = 0, Optional efGubun As String = "")
        '필드콤보셋..
        '매개변수에 따라 틀림..
        '0 = Gubun , Complete 셋트
        ' 1 = EfGubun에 속한 내용셋트..

        Dim sqlCmd As String
        Dim dt As DataTable
        Dim va As String = ""

        va = cmb.Text

        cmb.Items.Clear()
        sqlCmd = " SELECT ef_gubun, ef_fieldname FROM emrfield "
        sqlCmd &= " WHERE ef_index = " & Index

        If Index = 1 Then
            sqlCmd &= " AND ef_gubun = '" & SqlEsc(efGubun) & "' "
        End If

        sqlCmd &= " ORDER BY ef_dup "

        dt = My_SELECT(myCon, sqlCmd, "emr")
        If dt.Rows.Count > 0 Then
            For Each dR As DataRow In dt.Rows
                Select Case Index
                    Case 0
                        cmb.Items.Add(dR("ef_gubun") & "  " & dR("ef_fieldname"))
                    Case 1
                        cmb.Items.Add(Trim(dR("ef_fieldname") & ""))
                End Select
            Next
        End If

        cmb.Text = va
    End Sub
    ''' <summary>
    ''' A blank gubun returns "" without querying. Otherwise the result is the first index-0 field
    ''' name for that gubun, or "" when there is none.
    ''' </summary>
    Friend Function GetFieldName(efGubun As String) As String
        If Trim(efGubun) = "" Then Return ""

        Dim sqlCmd As String
        Dim dt As DataTable = Nothing
        Dim rtStr As String = ""

        sqlCmd = ""
        sqlCmd &= " SELECT ef_fieldname FROM emrfield "
        sqlCmd &= " WHERE ef_index = 0 "
        sqlCmd &= " AND ef_gubun = '" & SqlEsc(efGubun) & "' "
        dt = My_SELECT(myCon, sqlCmd, "emr")

        If dt.Rows.Count > 0 Then
            rtStr = Trim(dt.Rows(0)("ef_fieldname") & "")
        End If

        dt = Nothing
        Return rtStr
    End Function
    ''' <summary>
    ''' Only a nine-character code is formatted, split 3/4/2, so "123456789" becomes "123/4567/89".
    ''' Any other length returns "".
    ''' </summary>
    Friend Function BsCodeSeek(BsCode As String) As String

        If Len(BsCode) = 9 Then
            BsCodeSeek = Left(BsCode, 3) & "/" & Mid(BsCode, 4, 4) & "/" & Mid(BsCode, 8, 2)
        Else
            BsCodeSeek = ""
        End If

    End Function
    ''' <summary>
    ''' True only when Saup is 1 to 4 and that workplace's kSetup11 is "Y" in any case. Val("2abc")
    ''' gives 2 and passes the range test, but CInt("2abc") throws, and the Catch returns False.
    ''' </summary>
    Friend Function HanbangCheck(ByVal Saup As String) As Boolean

        If Val(Saup) < 1 Or Val(Saup) > 4 Then
            HanbangCheck = False
            Exit Function
        End If
9:      Try

            If UCase(WKSREC(CInt(Saup)).kSetup11) = "Y" Then
                HanbangCheck = True
            Else
                HanbangCheck = False
            End If

        Catch
            HanbangCheck = False
        End Try

    End Function
    ''' <summary>
    ''' Opens a connection to the server form database and returns "Y" on success or "N" on failure.
    ''' The Finally always hands the connection object to svCon: an open one with "Y", or one
    ''' already disposed with "N". The caller owns and must close it.
    ''' </summary>
    Public Function ServerConnectMariaDB(ByRef svCon As MySqlConnection,
                                      Optional ByVal dbIP As String = "", Optional ByVal dbPort As String = "3106", Optional ByVal dbName As String = "") As String
        Dim ConStr As String
        Dim MyCon As New MySqlConnection

        Try
            ' Host, port, user and password come from application settings. The database is fixed
            ' to svemrform, the same name the server-side queries in this module pass to
            ' My_SELECT.
            ConStr = "SERVER=" & My.Settings.ServerEMRHost & ";"    'IP
            ConStr &= "PORT=" & My.Settings.ServerEMRPort & ";"     'Port
            ConStr &= "UID=" & My.Settings.ServerEMRUser & ";"
            ConStr &= "PWD=" & My.Settings.ServerEMRPassword & ";"
            ConStr &= "DATABASE=svemrform;"
            ConStr &= "ALLOW USER VARIABLES=TRUE;"
            MyCon.ConnectionString = ConStr

            MyCon.Open()

        Catch ex As Exception
            If MyCon IsNot Nothing Then MyCon.Dispose()
            Return "N"
        Finally
            svCon = MyCon
            MyCon = Nothing
        End Try

        Return "Y"

    End Function
    ''' <summary>
    ''' Refills the combo with one class level from svmrfbase. ChrW(1) is the "argument not given"
    ''' marker for L and M. The list has a blank entry followed by distinct non-empty values, and
    ''' the previously selected value is restored afterwards.
    ''' </summary>
    Public Sub ServerBaseComboSet(cmb As ComboBoxEx, svCon As MySqlConnection,
                                    Optional L As String = ChrW(1), Optional M As String = ChrW(1))

        Dim sqlCmd As String
        Dim dt As DataTable
        Dim Str_LClass As String
        Dim Str_MClass As String
        Dim Str_SClass As String

        Dim Selection As String = CStr(csCombo.SelectedValue(cmb, 0))
        Dim classLev As String = "L"

        '서버 콤보셋 20200225
        csCombo.ItemsClear(cmb)
        csCombo.ItemsAdd(cmb, "")

        ' L given moves to the middle level and L plus M to the small level. A level argument
        ' given as "" stops after the reset, leaving only the blank entry and skipping the
        ' restore. Example: L = "A" with M omitted lists the mrf_mclass values where mrf_lclass is
        ' 'A'.
        If Not L = ChrW(1) Then
            If L = "" Then GoTo Exit_Sub
            classLev = "M"
            If Not M = ChrW(1) Then
                If M = "" Then GoTo Exit_Sub
                classLev = "S"
            End If
        End If

        sqlCmd = " SELECT * FROM svmrfbase "

        Select Case classLev
            Case "L" '처음셋트할때
                sqlCmd &= " GROUP BY mrf_lclass "
            Case "M"
                sqlCmd &= " WHERE mrf_lclass = '" & SqlEsc(L) & "' "
                sqlCmd &= " GROUP BY mrf_mclass "
            Case "S"
                ' The small level filters on M alone; L only chooses the level, so equal middle
                ' names under different large classes are merged.
                sqlCmd &= " WHERE mrf_mclass = '" & SqlEsc(M) & "' "
                sqlCmd &= " GROUP BY mrf_sclass "
        End Select

        sqlCmd &= " ORDER BY mrf_lclass, mrf_mclass, mrf_sclass "

        dt = My_SELECT(svCon, sqlCmd, "svemrform")

        If dt.Rows.Count > 0 Then
            For Each DR As DataRow In dt.Rows '레코드 수 만큼 루프....
                Str_LClass = DR("mrf_lclass")
                Str_MClass = DR("mrf_mclass")
                Str_SClass = DR("mrf_sclass")

                '계속해서 배열에 저장한다.
                Select Case classLev
                    Case "L"
                        If Str_LClass = "" Then Continue For
                        csCombo.ItemsAdd(cmb, Str_LClass, Str_LClass)
                    Case "M"
                        If Str_MClass = "" Then Continue For
                        csCombo.ItemsAdd(cmb, Str_MClass, Str_MClass)
                    Case "S"
                        If Str_SClass = "" Then Continue For
                        csCombo.ItemsAdd(cmb, Str_SClass, Str_SClass)
                End Select

            Next
        End If

        dt.Dispose()
        ' The earlier selection is put back only if it was not empty. The combo helper decides
        ' what happens when that value is no longer listed.
        If Not Selection = "" Then
            csCombo.SelectedValue(cmb, 0) = Selection
        End If


Exit_Sub:


    End Sub
    ''' <summary>
    ''' Sets the cell to a combo box cell type and fills its items with one class level, using the
    ''' same ChrW(1) markers as ServerBaseComboSet. Gubun True reads svmrfbase over svCon with
    ''' mrf_lclass-style columns. False reads the local mrfbase over myCon with mrf_l-style columns,
    ''' limited to the 서식분류 rows. An early exit leaves an empty combo in the cell.
    ''' </summary>
    Public Sub ServerBaseComboSet2(Spr As FpSpread, Row As Integer, Col As Integer, Gubun As Boolean, Optional svCon As MySqlConnection = Nothing,
                                         Optional L As String = ChrW(1), Optional M As String = ChrW(1))


        Dim sqlCmd As String
        Dim dt As DataTable
        Dim Str_LClass As String = Nothing
        Dim Str_MClass As String = Nothing
        Dim Str_SClass As String = Nothing
        Dim classLev As String = "L"

        Dim [cType] As New CellType.ComboBoxCellType

        Dim eBaseName As String = If(Gubun = True, "svmrfbase", "mrfbase")
        Dim lcName As String = If(Gubun = True, "mrf_lclass", "mrf_l")
        Dim mcName As String = If(Gubun = True, "mrf_mclass", "mrf_m")
        Dim scName As String = If(Gubun = True, "mrf_sclass", "mrf_s")

        Spr.Sheets(0).Cells(Row, Col).CellType = [cType]

        If Not L = ChrW(1) Then
            If L = "" Then GoTo Exit_Sub
            classLev = "M"
            If Not M = ChrW(1) Then
                If M = "" Then GoTo Exit_Sub
                classLev = "S"
            End If
        End If

        sqlCmd = " SELECT * FROM " & eBaseName

        ' The local query already has a WHERE for the gubun filter, which is why the class filters
        ' below start with AND in that case.
        If Not Gubun Then
            sqlCmd &= " WHERE mrf_gubun = '서식분류' "
        End If

        Select Case classLev
            Case "L" '처음셋트할때
                sqlCmd &= " GROUP BY " & lcName
            Case "M"
                sqlCmd &= If(Gubun = True, " WHERE ", " AND ") & lcName & " = '" & SqlEsc(L) & "' "
                sqlCmd &= " GROUP BY " & mcName
            Case "S"
                sqlCmd &= If(Gubun = True, " WHERE ", " AND ") & mcName & " = '" & SqlEsc(M) & "' "
                sqlCmd &= " GROUP BY " & scName
        End Select

        sqlCmd &= " ORDER BY " & lcName & ", " & mcName & ", " & scName

        If Gubun Then
            dt = My_SELECT(svCon, sqlCmd, "svemrform")
        Else
            dt = My_SELECT(myCon, sqlCmd, "emr")
        End If

        If dt.Rows.Count > 0 Then
            Dim lSnameArr() As String
            Dim mSnameArr() As String
            Dim sSnameArr() As String
            Dim i As Integer = 0


            For RowIndex As Integer = 0 To dt.Rows.Count - 1 '레코드 수 만큼 루프....
                ' The arrays grow so slot i + 1 can hold the next value, with slot 0 kept blank.
                ' Blank values skip the increment, so their slot is reused. Rows "A", "", "B" give
                ' items "", "A" and then "", "A", "B"; the last assignment of Items is what the
                ' cell keeps.
                ReDim Preserve lSnameArr(i + 1)
                ReDim Preserve mSnameArr(i + 1)
                ReDim Preserve sSnameArr(i + 1)

                Str_LClass = dt.Rows(RowIndex)(lcName)
                Str_MClass = dt.Rows(RowIndex)(mcName)
                Str_SClass = dt.Rows(RowIndex)(scName)

                '계속해서 배열에 저장한다.
                If RowIndex = 0 Then lSnameArr(0) = ""
                Select Case classLev
                    Case "L"
                        If Str_LClass = "" Then Continue For
                        lSnameArr(i + 1) = Str_LClass
                        [cType].Items = lSnameArr
6:                      Exit Select

                    Case "M"
                        If Str_MClass = "" Then Continue For
                        mSnameArr(i + 1) = Str_MClass
                        [cType].Items = mSnameArr
7:                      Exit Select

                    Case "S"
                        If Str_SClass = "" Then Continue For
                        sSnameArr(i + 1) = Str_SClass
                        [cType].Items = sSnameArr

                End Select
                i += 1
            Next
        End If

        dt.Dispose()
        dt = Nothing
Exit_Sub:


    End Sub
    ''' <summary>
    ''' Text doubles as the node's Name, so the node can be found by key through the tree's node
    ''' collection. Color Nothing is Color.Empty, which is replaced by black.
    ''' </summary>
    Public Function Set_TreeNode(ByVal Text As String, Optional ByVal ForeColor As Color = Nothing) As TreeNode

        Set_TreeNode = New TreeNode(Text) With {.Name = Text}

        If ForeColor = Nothing Then ForeColor = Color.Black
        Set_TreeNode.ForeColor = ForeColor

    End Function
    ''' <summary>
    ''' Returns the current user's user_part, but only while user_jungji is on or after today as the
    ''' server formats it with %Y%m%d, compared as text. No matching row returns "".
    ''' </summary>
    Public Function AdminCheck() As String
        Dim sqlCmd As String = ""
        Dim dt As DataTable = Nothing
        AdminCheck = ""

        sqlCmd = " SELECT * FROM member "
        sqlCmd &= " WHERE user_id = '" & SqlEsc(eUsrR.ID) & "' "
        sqlCmd &= " AND user_jungji >= date_format(now(),'%Y%m%d') "
        dt = My_SELECT(myCon, sqlCmd, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            AdminCheck = dt.Rows(0)("user_part") & ""
        End If


        dt.Dispose()
        dt = Nothing
    End Function

    ''' <summary>
    ''' Builds a grouped list of server forms in sheet 0. That sheet must have columns keyed 대분류,
    ''' 중분류, 소분류, 서식명칭, LClass, MClass and SClass. A header node row is emitted whenever the large,
    ''' middle or small class changes from the previous form, and each form row becomes a child of
    ''' the deepest header above it. The scroll position is kept across the rebuild.
    ''' </summary>
    Public Sub ServerMRFormListLoad(SprServerlist As FpSpread, sVCon As MySqlConnection, Optional SearchStr As String = "", Optional NodeChkState As Boolean = False)
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim Sv As SheetView
        Dim ROW_Browse As Integer = 0
        Dim nRow As Integer = 0
        Dim LClass As String = ""
        Dim MClass As String = ""
        Dim SClass As String = ""
1:
        sqlCmd = " SELECT mrf_formname, mrf_lclass, mrf_mclass, mrf_sclass FROM svmrform "
        If Not SearchStr = "" Then
            sqlCmd &= " WHERE mrf_formname LIKE '%" & SqlEsc(SearchStr) & "%' "
        End If
        ' The sort order is what makes change detection work: forms of one class sit together.
        ' Forms with all three classes blank sort first, so their single 미분류 node comes before any
        ' other.
        sqlCmd &= " ORDER BY mrf_lclass ASC, mrf_mclass ASC, mrf_sclass ASC, mrf_formname ASC "
        dt = My_SELECT(sVCon, sqlCmd, "svemrform")

        If dt.Rows.Count > 0 Then

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            '/////////////여기서 노드에 대한 작업을 할거다/////////////////////////////////////////////////////////////
            SprServerlist.SuspendLayout()
            Sv = SprServerlist.Sheets(0)

            ' The top visible row is remembered before clearing and restored after rebuilding, so
            ' the list does not jump back to the top.
            ROW_Browse = SprServerlist.GetViewportTopRow(0)
            Sv.ClearRange(0, 0, Sv.RowCount, Sv.ColumnCount, True)
            Sv.RowCount = 0
            ' The sheet starts with one row per form, and each header row adds one more, so the
            ' final count is forms plus headers.
            Sv.RowCount = dt.Rows.Count

            '시작
            Dim LClass_0 As String = ""
            Dim MClass_0 As String = ""
            Dim SClass_0 As String = ""
            Dim lastNode As String = ""
            Dim nomal As String = ""
            Dim subNodeCount As Integer = 0
            Dim ebm As New My.MySettings()
            For Each dR As DataRow In dt.Rows
                LClass = Trim(dR("mrf_lclass") & "") '대분류
                MClass = Trim(dR("mrf_mclass") & "") '중분류
                SClass = Trim(dR("mrf_sclass") & "") '소분류
                Dim tFormName = Trim(dR("mrf_formname") & "")
                nomal = ""
                ' Unclassified forms share one 미분류 node, created only before the first of them and
                ' spanning the remaining columns; each form becomes a child row in the 대분류 column.
                If LClass = "" AndAlso MClass = "" AndAlso SClass = "" Then
                    If subNodeCount = 0 Then
                        modComSpread.sNode_Create(SprServerlist.Sheets(0), nRow, Sv.Columns("대분류").Index, "미분류", "미분류 서식", My.Resources.plus, My.Resources.minus, Nothing)
                        Sv.AddSpanCell(nRow, Sv.Columns("대분류").Index, 1, Sv.ColumnCount - 1)
                        Sv.RowCount += 1
                        nRow += 1
                    End If
                    modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("대분류").Index, "미분류", "", Nothing)
                    Sv.Cells(nRow, Sv.Columns("서식명칭").Index).Value = tFormName
                    Sv.Rows(nRow).Locked = True
                    nRow += 1
                    subNodeCount += 1
                Else
                    If Not LClass_0 = LClass Then
                        nomal = LClass
                        lastNode = nomal
                        modComSpread.sNode_Create(SprServerlist.Sheets(0), nRow, Sv.Columns("대분류").Index, nomal, LClass, My.Resources.plus, My.Resources.minus, Nothing)
                        Sv.AddSpanCell(nRow, Sv.Columns("대분류").Index, 1, Sv.ColumnCount - 1)
                        Sv.RowCount += 1
                        nRow += 1
                        LClass_0 = LClass
                        ' A new large class starts its middle and small headers afresh.
                        MClass_0 = "" : SClass_0 = ""
                    End If

                    ' A middle header is itself registered as a child of its large-class node in
                    ' the 대분류 column, so collapsing the large class hides it too. The small header
                    ' below is registered under the middle node the same way.
                    If Not MClass_0 = MClass Then
                        nomal = LClass & MClass
                        lastNode = nomal
                        modComSpread.sNode_Create(SprServerlist.Sheets(0), nRow, Sv.Columns("중분류").Index, nomal, MClass, My.Resources.plus, My.Resources.minus, Nothing)
                        modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("대분류").Index, LClass, "", Nothing)
                        Sv.AddSpanCell(nRow, Sv.Columns("중분류").Index, 1, Sv.ColumnCount - 1)
                        Sv.RowCount += 1
                        nRow += 1
                        MClass_0 = MClass
                        SClass_0 = ""
                    End If

                    If Not SClass_0 = SClass Then
                        nomal = LClass & MClass & SClass
                        lastNode = nomal
                        modComSpread.sNode_Create(SprServerlist.Sheets(0), nRow, Sv.Columns("소분류").Index, nomal, SClass, My.Resources.plus, My.Resources.minus, Nothing)
                        modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("중분류").Index, LClass & MClass, "", Nothing)
                        Sv.AddSpanCell(nRow, Sv.Columns("소분류").Index, 1, Sv.ColumnCount - 1)
                        Sv.RowCount += 1
                        nRow += 1
                        SClass_0 = SClass
                    End If

                    ' lastNode holds the key of the deepest header for the current group and
                    ' carries over to following forms of the same group. Example: L "A", M "", S
                    ' "" emits only header "A" and attaches the form in the 대분류 column. L "A", M
                    ' "B", S "" emits "A" and "AB" and attaches it in the 중분류 column.
                    If lastNode = "" Then lastNode = nomal
                    Select Case lastNode
                        Case LClass
                            nomal = LClass
                            modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("대분류").Index, nomal, "", Nothing)

                        Case LClass & MClass
                            nomal = LClass & MClass
                            modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("중분류").Index, nomal, "", Nothing)

                        Case Else
                            nomal = LClass & MClass & SClass
                            modComSpread.sNode_SubCreate(SprServerlist.Sheets(0), nRow, Sv.Columns("소분류").Index, nomal, "", Nothing)

                    End Select
                    Sv.Cells(nRow, Sv.Columns("서식명칭").Index).Value = tFormName

                    ' The hidden class columns hold the raw class names as both value and tag;
                    ' subItemChecked reads these columns to decide where a group ends.
                    Sv.Cells(nRow, Sv.Columns("LClass").Index).Value = LClass
                    Sv.Cells(nRow, Sv.Columns("MClass").Index).Value = MClass
                    Sv.Cells(nRow, Sv.Columns("SClass").Index).Value = SClass

                    Sv.Cells(nRow, Sv.Columns("LClass").Index).Tag = LClass
                    Sv.Cells(nRow, Sv.Columns("MClass").Index).Tag = MClass
                    Sv.Cells(nRow, Sv.Columns("SClass").Index).Tag = SClass
                    Sv.Rows(nRow).Locked = True

                    nRow += 1
                    lastNode = nomal
                End If

            Next

            ' A fresh settings instance reads ServerEMRNode. When it is set, all three node
            ' columns start collapsed.
            If ebm.ServerEMRNode Then
                modComSpread.sNode_HideMode(SprServerlist.Sheets(0), 0, {Sv.Columns("대분류").Index, Sv.Columns("중분류").Index, Sv.Columns("소분류").Index})
            End If
            SprServerlist.SetViewportTopRow(0, ROW_Browse)
            Sv = Nothing

            SprServerlist.ResumeLayout()
        Else
            ' With no matching forms the sheet is cleared and left with zero rows.
            With SprServerlist.Sheets(0)
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                .RowCount = dt.Rows.Count
            End With
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Lists every local form code and name, ordered by code, into the 서식코드 and 서식명칭 columns. An
    ''' empty table leaves the sheet with zero rows.
    ''' </summary>
    Public Sub LocalEMRListLoad(sprLocalList As FpSpread)
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim mrfCode As String
        Dim mrfName As String
        Dim Sv As SheetView
        Dim I As Integer

        Sv = sprLocalList.Sheets(0)

        If Sv.RowCount > 0 Then
            Sv.RowCount = 0
        End If

        sqlCmd = " SELECT mrf_code, mrf_name FROM mrform "
        sqlCmd &= " ORDER BY mrf_code ASC "

        dt = My_SELECT(myCon, sqlCmd, "emr")
        If dt.Rows.Count > 0 Then
            Sv.ClearRange(0, 0, Sv.RowCount, Sv.ColumnCount, True)
            Sv.RowCount = dt.Rows.Count
            For Each dR As DataRow In dt.Rows
                mrfCode = Trim(dR("mrf_code") & "")
                mrfName = Trim(dR("mrf_name") & "")
                Sv.Cells(I, Sv.Columns("서식명칭").Index).Value = Trim(mrfName)
                Sv.Cells(I, Sv.Columns("서식코드").Index).Value = Trim(mrfCode)
                I += 1
            Next
        End If

        dt.Dispose()
        dt = Nothing
        Sv = Nothing
    End Sub
    ''' <summary>
    ''' Hides or shows the rows under a class header by reading the hidden class columns. Rows are
    ''' walked from just below sRow. A row whose class text is blank or equals BrCode, ignoring
    ''' case, belongs to the group; the first row with a different non-blank class ends the walk.
    ''' nChecked True hides the rows, and False shows them.
    ''' </summary>
    Public Sub subItemChecked(sprObj As FpSpread, nSheet As Integer, sRow As Integer, Bunryu As String, BrCode As String, nChecked As Boolean)
        Dim iR As Integer
        Dim tempBrCode As String
        ' The last row is measured on the active sheet, while the cells read are on sheet nSheet,
        ' so the two should be the same sheet.
        Dim LastRow As Integer = sprObj.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        Dim ChkObj As New CellType.CheckBoxCellType
        ChkObj.Picture.False = My.Resources.minus
        ChkObj.Picture.True = My.Resources.plus
        sprObj.SuspendLayout()
        With sprObj.Sheets(nSheet)
            For iR = sRow + 1 To LastRow
                Select Case Bunryu
                    Case "대분류"
                        tempBrCode = Trim(.Cells(iR, .Columns("LClass").Index).Text)
                        If UCase(tempBrCode) <> UCase(BrCode) And tempBrCode <> "" Then Exit For


                        ' While hiding, child node cells in the 중분류 and 소분류 columns are set to
                        ' True; while showing, they are set to False. This keeps the child nodes'
                        ' state in step with the rows.
                        If nChecked = True Then
12:

                            .Rows(iR).Visible = False
                            If .Cells(iR, .Columns("중분류").Index).CellType IsNot Nothing And
                            .Cells(iR, .Columns("중분류").Index).Value = False Then
                                .Cells(iR, .Columns("중분류").Index).Value = True
                            End If

                            If .Cells(iR, .Columns("소분류").Index).CellType IsNot Nothing And
                            .Cells(iR, .Columns("소분류").Index).Value = False Then
                                .Cells(iR, .Columns("소분류").Index).Value = True
                            End If

                        Else

                            .Rows(iR).Visible = True
                            If .Cells(iR, .Columns("중분류").Index).CellType IsNot Nothing And
                            .Cells(iR, .Columns("중분류").Index).Value = True Then
                                .Cells(iR, .Columns("중분류").Index).Value = False
                            End If

                            If .Cells(iR, .Columns("소분류").Index).CellType IsNot Nothing And
                            .Cells(iR, .Columns("소분류").Index).Value = True Then
                                .Cells(iR, .Columns("소분류").Index).Value = False
                            End If

                        End If

                    Case "중분류"
                        tempBrCode = Trim(.Cells(iR, .Columns("MClass").Index).Text)
                        ' At the middle level, a row with any large-class text also ends the walk,
                        ' as does a row with a different non-blank middle class.
                        If UCase(tempBrCode) <> UCase(BrCode) And tempBrCode <> "" Then Exit For
                        If Not Trim(.Cells(iR, .Columns("LClass").Index).Text) = "" Then Exit For

                        If nChecked = True Then

                            .Rows(iR).Visible = False
                            If .Cells(iR, .Columns("소분류").Index).CellType IsNot Nothing And
        .Cells(iR, .Columns("소분류").Index).Value = False Then
                                .Cells(iR, .Columns("소분류").Index).Value = True
                            End If

                        Else

                            .Rows(iR).Visible = True
                            If .Cells(iR, .Columns("소분류").Index).CellType IsNot Nothing And
        .Cells(iR, .Columns("소분류").Index).Value = True Then
                                .Cells(iR, .Columns("소분류").Index).Value = False
                            End If

                        End If


                    Case "소분류"
                        tempBrCode = Trim(.Cells(iR, .Columns("SClass").Index).Text)
                        ' At the small level, a row with large-class or middle-class text also
                        ' ends the walk.
                        If UCase(tempBrCode) <> UCase(BrCode) And tempBrCode <> "" Then Exit For
                        If Not Trim(.Cells(iR, .Columns("LClass").Index).Text) = "" Then Exit For
                        If Not Trim(.Cells(iR, .Columns("MClass").Index).Text) = "" Then Exit For

                        If nChecked = True Then
                            .Rows(iR).Visible = False
                        Else
                            .Rows(iR).Visible = True
                        End If

                End Select

            Next
        End With
        sprObj.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Works in two phases on one XML file. The first reads each child element of the expected root
    ''' into a new row of sheet 0 and copies that attribute's definition between databases. The
    ''' second rewrites the file from the active sheet under the opposite root name, then clears the
    ''' sheet. The file path is returned.
    ''' </summary>
    Public Function XmlPropertyUpload(MrfCode As String, XmlFile As String, sprAttribute As FpSpread, Optional ByVal SvDownGubun As Boolean = False, Optional svCon As MySqlConnection = Nothing) As Object
        Dim XmlDoc As XmlDocument
        Dim formList As XmlNodeList
        Dim XmlProperty As XmlElement
        Dim P As XmlProcessingInstruction
        Dim FormAttr As New EMRFormData.FormAttribute
        Dim myRow As Integer
        Dim Root As XmlElement

        XmlDoc = New XmlDocument
        XmlDoc.Load(XmlFile)
        ' Upload reads the root "F" & code and later writes "FXml"; download reads "FXml" and
        ' writes "F" & code. With code "0012", an upload reads <F0012> and writes <FXml>.
        If SvDownGubun = False Then
            formList = XmlDoc.SelectNodes("F" & MrfCode)
        Else
            formList = XmlDoc.SelectNodes("FXml")
        End If
        If formList Is Nothing Then
            formList = Nothing
            Return Nothing
        End If
        With sprAttribute.Sheets(0)
            For Each XmlProperty In formList(0).ChildNodes
                FormAttr = New EMRFormData.FormAttribute
                FormAttr.Type = ""
                FormAttr.Name = XmlProperty.Name
                FormAttr.Type = XmlProperty.Attributes.GetNamedItem("Type").InnerText
                FormAttr.Value = XmlProperty.Attributes.GetNamedItem("Value").InnerText
                FormAttr.inputType = XmlProperty.Attributes.GetNamedItem("InputType").InnerText
                FormAttr.Row = XmlProperty.Attributes.GetNamedItem("Row").InnerText
                FormAttr.Col = XmlProperty.Attributes.GetNamedItem("Col").InnerText
                FormAttr.Size = XmlProperty.Attributes.GetNamedItem("Size").InnerText
                ' Type and InputType go through HTMLTypeToControlType before they are written to
                ' the sheet.
                EMRFormData.HTML.HTMLTypeToControlType(FormAttr.Type, FormAttr.inputType)
                ' Each attribute is appended below the last row holding data, and the sheet grows
                ' when that row is past the end.
                myRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If myRow >= .RowCount Then .RowCount = myRow + 1
                .Cells(myRow, 0).Value = FormAttr.Name
                .Cells(myRow, 1).Value = FormAttr.Type
                .Cells(myRow, 2).Value = FormAttr.inputType
                .Cells(myRow, 3).Value = FormAttr.Row
                .Cells(myRow, 4).Value = FormAttr.Col
                .Cells(myRow, 5).Value = FormAttr.Size
                ' Upload copies the local definition to the server; download copies the server
                ' definition into the local tables.
                If SvDownGubun = False Then
                    AttributeUpload(FormAttr.Name, svCon)
                Else
                    AttributeDownload(FormAttr.Name, FormAttr.Type, svCon)
                End If
            Next
        End With

        formList = Nothing
        XmlDoc = Nothing

        FormAttr = New EMRFormData.FormAttribute

        ' The file is rebuilt from scratch with a ks_c_5601-1987 encoding declaration, and each
        ' sheet row becomes one element named after the attribute.
        XmlDoc = New XmlDocument
        P = XmlDoc.CreateProcessingInstruction("xml", "version=""1.0"" encoding=""ks_c_5601-1987"" ")
        XmlDoc.InsertBefore(P, XmlDoc.ChildNodes.Item(0))

        If SvDownGubun = False Then
            Root = XmlDoc.CreateElement("FXml")
        Else
            Root = XmlDoc.CreateElement("F" & MrfCode)
        End If

        XmlDoc.AppendChild(Root)

        With sprAttribute.ActiveSheet
            For I As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                FormAttr.Name = Trim(.GetText(I, 0))
                FormAttr.Type = Trim(.GetText(I, 1))
                FormAttr.inputType = Trim(.GetText(I, 2))
                ' Non-numeric Row, Col or Size text is written as 0, and Value is always written
                ' empty.
                FormAttr.Row = 0
                If IsNumeric(.GetText(I, 3)) Then FormAttr.Row = CLng(.GetText(I, 3))
                FormAttr.Col = 0
                If IsNumeric(.GetText(I, 4)) Then FormAttr.Col = CLng(.GetText(I, 4))
                FormAttr.Size = 0
                If IsNumeric(.GetText(I, 5)) Then FormAttr.Size = CLng(.GetText(I, 5))

                FormAttr.Value = ""

                XmlProperty = XmlDoc.CreateElement(FormAttr.Name)
                Root.AppendChild(XmlProperty)

                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Name", FormAttr.Name)
                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Type", FormAttr.Type)
                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "InputType", FormAttr.inputType)

                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Row", FormAttr.Row)
                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Col", FormAttr.Col)
                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Size", FormAttr.Size)
                EMRFormData.InsertAttribute(XmlDoc, XmlProperty, "Value", FormAttr.Value)

                XmlProperty = Nothing
            Next
        End With

        XmlDoc.Save(XmlFile)
        Root = Nothing
        XmlDoc = Nothing
        XmlPropertyUpload = XmlFile

        ' The attribute sheet is emptied after saving, so the rows shown during the call do not
        ' remain.
        sprAttribute.ActiveSheet.ClearRange(0, 0, sprAttribute.ActiveSheet.RowCount, sprAttribute.ActiveSheet.ColumnCount, True)

    End Function
    ''' <summary>
    ''' Copies one attribute from the local mrattr to the server svmrattr, but only when the server
    ''' has no row with that name. The copy stamps the current user as mra_username and leaves the
    ''' etc columns empty. The combo items follow only when the server has none for that name.
    ''' </summary>
    Public Sub AttributeUpload(AttrName As String, svCon As MySqlConnection)
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim alt As DataTable
        Dim mraCode As String
        Dim mraName As String
        Dim mrdName As String
        Dim mraEssentiality As String
        Dim mraDeficiency As String
        Dim mraFidelity As String
        Dim mraSaving As Integer
        Dim mraInquire As String
        Dim mraType As String
        Dim mraLength As Integer
        Dim mraBaseText As String
        Dim mraButton As String
        Dim mraMultiline As String
        Dim mraNegDigit As Integer
        Dim mraTextInput As String
        Dim mraWidth As Integer
        Dim mraHeight As Integer

1:      sqlCmd = " SELECT * FROM svmrattr "
        sqlCmd &= " WHERE mra_name = '" & SqlEsc(AttrName) & "' "
        dt = My_SELECT(svCon, sqlCmd, "svemrform")
        If dt.Rows.Count = 0 Then '없으면 INSERT
3:          sqlCmd = " SELECT * FROM mrattr WHERE mra_name = '" & SqlEsc(AttrName) & "' "
            alt = My_SELECT(myCon, sqlCmd, "emr")
            If alt.Rows.Count = 0 Then
            Else
                mraCode = alt.Rows(0)("mra_code")
                mraName = alt.Rows(0)("mra_name")
                mrdName = alt.Rows(0)("mra_mrdname")
                mraEssentiality = alt.Rows(0)("mra_essentiality")
                mraDeficiency = alt.Rows(0)("mra_deficiency")
                mraFidelity = alt.Rows(0)("mra_fidelity")
                mraSaving = alt.Rows(0)("mra_saving")
                mraInquire = alt.Rows(0)("mra_inquire")
                mraType = alt.Rows(0)("mra_type")
                mraLength = alt.Rows(0)("mra_length")
                mraBaseText = alt.Rows(0)("mra_basetext")
                mraButton = alt.Rows(0)("mra_button")
                mraMultiline = alt.Rows(0)("mra_multiline")
                mraNegDigit = alt.Rows(0)("mra_negdigit")
                mraTextInput = alt.Rows(0)("mra_textinput")
                mraWidth = alt.Rows(0)("mra_width")
                mraHeight = alt.Rows(0)("mra_height")
                ' mra_code is not copied, because the server identifies attributes by name.
                ' Numeric fields are inserted unquoted, except mra_saving.
                sqlCmd = " INSERT INTO svmrattr "
                sqlCmd &= " ( mra_name, mra_mrdname, mra_essentiality, mra_deficiency, mra_fidelity, mra_saving, "
                sqlCmd &= " mra_inquire, mra_type, mra_length, mra_basetext, mra_button, mra_multiline, mra_negdigit,  "
                sqlCmd &= " mra_textinput, mra_width, mra_height, mra_username, mra_etc1, mra_etc2, mra_etc3, mra_etc4, mra_etc5 ) "
                sqlCmd &= " VALUES ( "
                sqlCmd &= " '" & SqlEsc(mraName) & "', '" & SqlEsc(mrdName) & "', '" & SqlEsc(mraEssentiality) & "', '" & SqlEsc(mraDeficiency) & "', '" & SqlEsc(mraFidelity) & "', '" & mraSaving & "', "
                sqlCmd &= " '" & SqlEsc(mraInquire) & "', '" & SqlEsc(mraType) & "', " & mraLength & ", '" & SqlEsc(mraBaseText) & "', '" & SqlEsc(mraButton) & "', '" & SqlEsc(mraMultiline) & "', " & mraNegDigit & ", "
                sqlCmd &= " '" & SqlEsc(mraTextInput) & "', " & mraWidth & ", " & mraHeight & ", '" & SqlEsc(eUsrR.ID) & "', '', '', '', '', '' ) "
                Call My_EXECUTE(svCon, sqlCmd, "svemrform")


                sqlCmd = " SELECT * FROM svmrattrsitem WHERE mrai_mraname = '" & SqlEsc(mraName) & "' "
                Dim dt3 As DataTable = My_SELECT(svCon, sqlCmd, "svemrform")
                If dt3.Rows.Count = 0 Then '없으면
                    ' Local items are keyed by mra_code while server items are keyed by attribute
                    ' name. When the local side has no items, the jump goes straight to disposing
                    ' the table.
                    sqlCmd = " SELECT * FROM mrattrsitem WHERE mrai_code = '" & SqlEsc(mraCode) & "' "
                    Dim alt1 As DataTable = My_SELECT(myCon, sqlCmd, "emr")
                    If alt1.Rows.Count = 0 Then
                        GoTo DtTableDispose
                    End If
                    Dim mraiSequence As Integer
                    Dim mraiItem As String

                    For R As Integer = 0 To alt1.Rows.Count - 1
                        mraiSequence = alt1.Rows(R)("mrai_sequence")
                        mraiItem = alt1.Rows(R)("mrai_item")

                        sqlCmd = " INSERT INTO svmrattrsitem "
                        sqlCmd &= " ( mrai_mraname, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                        sqlCmd &= " VALUES ( "
                        sqlCmd &= " '" & SqlEsc(mraName) & "', " & mraiSequence & ", '" & SqlEsc(mraiItem) & "', '', '', '', '', '' ) "
                        Call My_EXECUTE(svCon, sqlCmd, "svemrform")
                    Next
DtTableDispose:
                    alt1.Dispose()
                    alt1 = Nothing
                End If
                dt3.Dispose()
                dt3 = Nothing


            End If
            alt.Dispose()
            alt = Nothing
        End If

        dt.Dispose()
        dt = Nothing

    End Sub
    ''' <summary>
    ''' Mirror of AttributeUpload. When the local mrattr has no row with this name and type, the
    ''' server row is copied in under a new code from MaxMraCodeSeek. Its server items are then
    ''' copied into mrattrsitem keyed by that new code.
    ''' </summary>
    Public Sub AttributeDownload(AttrName As String, AttrType As String, svCon As MySqlConnection)
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim alt As DataTable
        Dim mraCode As String
        Dim mraName As String
        Dim mrdName As String
        Dim mraEssentiality As String
        Dim mraDeficiency As String
        Dim mraFidelity As String
        Dim mraSaving As Integer
        Dim mraInquire As String
        Dim mraType As String
        Dim mraLength As Integer
        Dim mraBaseText As String
        Dim mraButton As String
        Dim mraMultiline As String
        Dim mraNegDigit As Integer
        Dim mraTextInput As String
        Dim mraWidth As Integer
        Dim mraHeight As Integer

        sqlCmd = " SELECT * FROM mrattr "
        sqlCmd &= " WHERE mra_name = '" & SqlEsc(AttrName) & "' AND mra_type = '" & SqlEsc(AttrType) & "' "
        dt = My_SELECT(myCon, sqlCmd, "emr")
        If dt.Rows.Count = 0 Then
            sqlCmd = " SELECT * FROM svmrattr WHERE mra_name = '" & SqlEsc(AttrName) & "' AND mra_type = '" & SqlEsc(AttrType) & "' "
            alt = My_SELECT(svCon, sqlCmd, "svemrform")
            If alt.Rows.Count = 0 Then
            Else
                Dim tYmd As String = Format(DateTime.Now, "yyyyMMdd")
                ' The new code is read before the insert, so two callers running at once could
                ' read the same maximum.
                mraCode = MaxMraCodeSeek()
                mraName = alt.Rows(0)("mra_name")
                mrdName = alt.Rows(0)("mra_mrdname")
                mraEssentiality = alt.Rows(0)("mra_essentiality")
                mraDeficiency = alt.Rows(0)("mra_deficiency")
                mraFidelity = alt.Rows(0)("mra_fidelity")
                mraSaving = alt.Rows(0)("mra_saving")
                mraInquire = alt.Rows(0)("mra_inquire")
                mraType = alt.Rows(0)("mra_type")
                mraLength = alt.Rows(0)("mra_length")
                mraBaseText = alt.Rows(0)("mra_basetext")
                mraButton = alt.Rows(0)("mra_button")
                mraMultiline = alt.Rows(0)("mra_multiline")
                mraNegDigit = alt.Rows(0)("mra_negdigit")
                mraTextInput = alt.Rows(0)("mra_textinput")
                mraWidth = alt.Rows(0)("mra_width")
                mraHeight = alt.Rows(0)("mra_height")

                sqlCmd = " INSERT INTO mrattr "
                sqlCmd &= " ( mra_code, mra_name, mra_mrdname, mra_essentiality, mra_deficiency, mra_fidelity, mra_saving, "
                sqlCmd &= " mra_inquire, mra_type, mra_length, mra_basetext, mra_button, mra_multiline, mra_negdigit,  "
                sqlCmd &= " mra_textinput, mra_width, mra_height, mra_username, mra_etc1, mra_etc2, mra_etc3, mra_etc4, mra_etc5 ) "
                sqlCmd &= " VALUES ( "
                sqlCmd &= " '" & SqlEsc(mraCode) & "', '" & SqlEsc(mraName) & "', '" & SqlEsc(mrdName) & "', '" & SqlEsc(mraEssentiality) & "', '" & SqlEsc(mraDeficiency) & "', '" & SqlEsc(mraFidelity) & "', '" & mraSaving & "', "
                sqlCmd &= " '" & SqlEsc(mraInquire) & "', '" & SqlEsc(mraType) & "', " & mraLength & ", '" & SqlEsc(mraBaseText) & "', '" & SqlEsc(mraButton) & "', '" & SqlEsc(mraMultiline) & "', " & mraNegDigit & ", "
                sqlCmd &= " '" & SqlEsc(mraTextInput) & "', " & mraWidth & ", " & mraHeight & ", '" & SqlEsc(eUsrR.ID) & "', '', '', '', '', '' ) "
                Call My_EXECUTE(myCon, sqlCmd, "emr")


                ' Server items are found by attribute name and inserted locally under the freshly
                ' assigned code, so no local items can already exist for it.
                sqlCmd = " SELECT * FROM svmrattrsitem WHERE mrai_mraname = '" & SqlEsc(mraName) & "' "
                Dim dt3 As DataTable = My_SELECT(svCon, sqlCmd, "svemrform")
                If dt3.Rows.Count = 0 Then
                    GoTo DtTableDispose
                Else
                    Dim mraiSequence As Integer
                    Dim mraiItem As String

                    For R As Integer = 0 To dt3.Rows.Count - 1
                        mraiSequence = dt3.Rows(R)("mrai_sequence")
                        mraiItem = dt3.Rows(R)("mrai_item")

                        sqlCmd = " INSERT INTO mrattrsitem "
                        sqlCmd &= " ( mrai_code, mrai_sequence, mrai_item, mrai_etc1, mrai_etc2, mrai_etc3, mrai_etc4, mrai_etc5 ) "
                        sqlCmd &= " VALUES ( "
                        sqlCmd &= " '" & SqlEsc(mraCode) & "', " & mraiSequence & ", '" & SqlEsc(mraiItem) & "', '', '', '', '', '' ) "
                        Call My_EXECUTE(myCon, sqlCmd, "emr")
                    Next
DtTableDispose:
                End If
                dt3.Dispose()
                dt3 = Nothing
            End If
            alt.Dispose()
            alt = Nothing
        End If

        dt.Dispose()
        dt = Nothing

    End Sub

    ''' <summary>
    ''' Next attribute code as a ten-digit, zero-padded string. An empty table gives IFNULL 0 plus
    ''' 1, that is "0000000001". A maximum of "0000000042" becomes 43 through numeric addition, then
    ''' "0000000043".
    ''' </summary>
    Public Function MaxMraCodeSeek() As String
        Dim sqlCmd As String
        Dim dt As DataTable = Nothing
        Dim ReturnText As String

        sqlCmd = " SELECT IFNULL(MAX(mra_code), 0) AS maxcode FROM mrattr "
        dt = My_SELECT(myCon, sqlCmd, "emr")
        If dt.Rows.Count = 0 Then
            ReturnText = "0000000001"
        Else
            If String.IsNullOrEmpty(dt.Rows(0)("maxcode")) Then
                ReturnText = "0000000001"
            Else
                ReturnText = dt.Rows(0)("maxcode") + 1 '최고값이 있음 +1 처리
                ReturnText = Format(Val(ReturnText), "0000000000")
            End If
        End If
        dt = Nothing

        Return ReturnText

    End Function

    ''' <summary>
    ''' Adds a sheet named after the form and makes it active. Sheet 0 is reset to no rows, no
    ''' frozen rows and 50 columns of width 20, then mrFormBufRead loads the form.
    ''' </summary>
    Public Sub FormDisplay(svGubun As Boolean, sprObj As FpSpread, aRow As Integer, mrfName As String, svCon As MySqlConnection, Optional mrfCode As String = "")
        Dim Sv_FEMR As SheetView
        Dim mrfFile As String

        Sv_FEMR = sprObj.Sheets(0)

1:
        Dim newSheet As New SheetView With {.SheetName = mrfName, .Tag = Nothing, .RowHeaderVisible = False, .ColumnHeaderVisible = False}
        sprObj.Sheets.Add(newSheet)
        sprObj.ActiveSheet = newSheet

        With Sv_FEMR
            '기존시트의 형태를 삭제해준다.
            .RowCount = 0 '일단 시트의 행을 전부 삭제한다.
            ' Frozen rows are reset too, because a loaded file can carry its own frozen-row
            ' setting.
            .FrozenRowCount = 0 '틀고정을 전부 삭제한다(HWP에서 설정값이 저장되있을 경우 때문에..

            .ColumnCount = 50

            .Columns(0, .ColumnCount - 1).Width = 20

        End With

        If mrfCode = "" Then
            mrfFile = BasePath & "\temp\F" & mrfName & ".ss7"
        Else
            mrfFile = BasePath & "\temp\F" & mrfCode & ".ss7"
        End If


        Dim CBuf As Byte() = Nothing
        Call mrFormBufRead(svGubun, sprObj, mrfName, CBuf, svCon, mrfCode)
        Sv_FEMR = Nothing

    End Sub

    ''' <summary>
    ''' Server mode finds the form in svmrform by name; local mode finds it in mrform by code.
    ''' FssFileCreate writes the stored file to disk, keyed by that same name or code and by
    ''' mrf_etc3. The file is loaded into the control if present and then deleted. The result is
    ''' False only when no record matched.
    ''' </summary>
    Public Function mrFormBufRead(svGubun As Boolean, sprObj As FpSpread, mrfName As String, ByRef Buf As Byte(), svCon As MySqlConnection, Optional mrfCode As String = "") As Boolean
        Dim sqlCmd As String
        Dim dt As DataTable
        Dim mrfFile As String
        Dim mrfEtc3 As String

        If svGubun Then
            sqlCmd = "SELECT mrf_file, mrf_etc3 FROM svmrform "
            sqlCmd &= " WHERE mrf_formname = '" & SqlEsc(mrfName) & "' "
            dt = My_SELECT(svCon, sqlCmd, "svemrform")
        Else
            sqlCmd = " SELECT mrf_file, mrf_etc3 FROM mrform "
            sqlCmd &= " WHERE mrf_code = '" & SqlEsc(mrfCode) & "' "
            dt = My_SELECT(myCon, sqlCmd, "emr")

        End If

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Return False
        End If

        Dim dtFile = dt.Rows(0)("mrf_file")
        mrfEtc3 = dt.Rows(0)("mrf_etc3")

        mrfFile = EMRFormData.FssFileCreate(dtFile, If(svGubun = True, mrfName, mrfCode), mrfEtc3)

        If System.IO.File.Exists(mrfFile) Then

            LoadFssFile(mrfFile, sprObj)

        End If


        ' The temporary file is removed whether or not it was loaded; DeleteFiles ignores a path
        ' that does not exist.
        DeleteFiles(mrfFile)

        Return True
    End Function

    ''' <summary>
    ''' True when the name contains any of the eight characters | ? * &lt; " : &gt; /. "a/b" gives
    ''' True, and "ab" gives False.
    ''' </summary>
    Public Function CheckSpecialText(mrfName As String) As Boolean
        Dim pattern = "[|\?*<"":>/]"
        Dim specialCharacters As Regex = New Regex(pattern)
        Return specialCharacters.IsMatch(mrfName)
    End Function
    ''' <summary>
    ''' Creates the per-form data and log tables from the "emrform" definition: code "123" yields
    ''' emrf123 in emr and emrflog123 in emrlog.
    ''' </summary>
    Public Sub EmrfTableCreate(mrfCode As String)
        Dim cTemp As String = String.Format("emrf{0}", mrfCode)
        Dim lTemp As String = String.Format("emrflog{0}", mrfCode)
        TableCreate(myCon, "emrform", "emr", cTemp)
        TableCreate(myCon, "emrform", "emrlog", lTemp)
    End Sub
    ''' <summary>
    ''' Returns "U" when authNew already has an index '1' row for this user and form code, and "A"
    ''' otherwise. The reader is closed by the Using block on both paths.
    ''' </summary>
    Public Function MrfExist(usid As String, mrfCode As String) As Object
        Dim sqlCmd As String = String.Format("SELECT auth_user, auth_procode, auth_promyung FROM authNew
    WHERE auth_index = '1'
    AND  auth_user = '{0}'
    AND auth_procode = '{1}'", SqlEsc(usid), SqlEsc(mrfCode))
        Using dr As MySqlDataReader = MyReader(myCon, sqlCmd, WSREC.DBDir)
            If dr.Read Then
                Return "U"
            Else
                Return "A"
            End If

        End Using


    End Function
    ''' <summary>
    ''' Builds an authority record with every flag "0" for the given user and form. newAuth joins
    ''' the flag array; with slot 0 empty it reads "000000".
    ''' </summary>
    Private Function DeleteUserType(usID As String, code As String, myung As String, seq As Integer) As UserAuthModel
        DeleteUserType = New UserAuthModel

        With DeleteUserType
            .User = usID
            .ProMyung = myung
            .ProCode = code
            .ProSeq = seq
            .InUser = eUsrR.ID

            '권한 0
            .Auth = "0"
            .Search = "0"
            .Insert = "0"
            .Update = "0"
            .Delete = "0"
            .Printed = "0"

            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .newAuth = Join(.proAuth, "")

        End With

    End Function
    ''' <summary>
    ''' Builds an authority record granting only the base flag, for the form in the given sheet row.
    ''' The name and code come from the 서식명 and 서식코드 columns. Index "1" matches the auth_index
    ''' filter used by MrfExist and userAuthExist. newAuth reads "100000" when slot 0 is empty.
    ''' </summary>
    Public Function spreadToType(sv As SheetView, Row As Integer, uID As String, seq As Integer) As UserAuthModel

        spreadToType = New UserAuthModel

        With sv
            spreadToType.ProMyung = Trim(modComSpread.CellX(sv, Row, "서식명").Text)
            spreadToType.ProCode = Trim(modComSpread.CellX(sv, Row, "서식코드").Text)
            spreadToType.Auth = "1"
            spreadToType.Search = "0"
            spreadToType.Insert = "0"
            spreadToType.Update = "0"
            spreadToType.Delete = "0"
            spreadToType.Printed = "0"
        End With

        With spreadToType
            .InUser = eUsrR.ID
            .ProSeq = seq
            .User = uID
            .Index = "1"
            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .newAuth = Join(.proAuth, "")
        End With

    End Function
    ''' <summary>
    ''' Reports whether the user already has an index '1' authority row for the code. oldAuth
    ''' receives the packed flags of the first match, or "" when there is none.
    ''' </summary>
    Public Function userAuthExist(uID As String, code As String, Optional ByRef oldAuth As String = "") As Boolean
        Dim sqlCmd As String
        Dim dt As DataTable

        sqlCmd = " SELECT * FROM authnew "
        sqlCmd &= " WHERE auth_index = '1' "
        sqlCmd &= " AND auth_user = '" & SqlEsc(uID) & "' "
        sqlCmd &= " AND auth_procode = '" & SqlEsc(code) & "' "
        dt = My_SELECT(myCon, sqlCmd, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            oldAuth = ""
            userAuthExist = False
        Else
            With uaReadFromRs(dt.Select()(0)) '새로만들기..
                oldAuth = .oldAuth
            End With
            userAuthExist = True
        End If

    End Function

    ''' <summary>
    ''' Normalises one authority row. The base flag accepts "YES" in any case or "1"; the other
    ''' flags accept only "1"; everything else becomes "0". oldAuth is "" followed by the six flags,
    ''' so base "yes", select "1" and the rest blank give "110000".
    ''' </summary>
    Public Function uaReadFromRs(dR As DataRow) As UserAuthModel
        Dim rtUA As New UserAuthModel


        With rtUA
            .Index = Trim(dR("auth_index") & "")
            .User = Trim(dR("auth_user") & "")
            .ProCode = Trim(dR("auth_procode") & "")
            .ProMyung = Trim(dR("auth_promyung") & "")
            .ProSeq = Val(dR("auth_proseq"))
            .Auth = Trim(dR("auth_auth") & "")
            If UCase(.Auth) = "YES" Or Trim(.Auth) = "1" Then
                .Auth = "1"
            Else
                .Auth = "0"
            End If

            .Search = Trim(dR("auth_select") & "")
            If Not Trim(.Search) = "1" Then .Search = "0"

            .Insert = Trim(dR("auth_insert") & "")
            If Not Trim(.Insert) = "1" Then .Insert = "0"

            .Update = Trim(dR("auth_update") & "")
            If Not Trim(.Update) = "1" Then .Update = "0"

            .Delete = Trim(dR("auth_delete") & "")
            If Not Trim(.Delete) = "1" Then .Delete = "0"

            .Printed = Trim(dR("auth_print") & "")
            If Not Trim(.Printed) = "1" Then .Printed = "0"

            .InUser = Trim(dR("auth_inuser") & "")

            .Etc1 = Trim(dR("auth_etc1") & "")
            .Etc2 = Trim(dR("auth_etc2") & "")
            .Etc3 = Trim(dR("auth_etc3") & "")

            .proAuth(0) = ""
            .proAuth(1) = .Auth
            .proAuth(2) = .Search
            .proAuth(3) = .Insert
            .proAuth(4) = .Update
            .proAuth(5) = .Delete
            .proAuth(6) = .Printed
            .oldAuth = Join(.proAuth, "")

        End With

        uaReadFromRs = rtUA

    End Function
    ''' <summary>
    ''' True when any element from index 1 upward trims to "1"; index 0 is skipped, matching the
    ''' empty first slot of proAuth. {"", "0", "0", "1"} gives True, and an array with only index 0
    ''' gives False.
    ''' </summary>
    Public Function progAuthChecked(ByVal progAuth() As String) As Boolean
        Dim iR As Integer
        Dim rtBoolean As Boolean = False

        For iR = 1 To UBound(progAuth)
            If Trim(progAuth(iR)) = "1" Then
                rtBoolean = True
                Exit For
            End If
        Next

        progAuthChecked = rtBoolean
    End Function
    ''' <summary>
    ''' Plain value record with no behaviour. Assigning one variable of this type to another copies
    ''' every field, and its strings stay Nothing until set.
    ''' </summary>
    Public Structure EMRChartScan

        '7.29 차트양식에서 스캔한 결과 모델
        '발권양식에서 보여주게 된다
        Dim Auto As Double
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String

        Dim Ymd As String
        Dim mrfCode As String
        Dim Dup As Integer 'ex_Dup
        Dim mrfName As String
        Dim Suname As String ' 2.14일 환자이름 추가
        Dim Sex As String ' 2.14일 성별 추가
        Dim Nai As String
        Dim Gaewol As String
        Dim BsCode As String
        Dim Ibymd As String

        Dim SaveDate As String '20211016 추가
        Dim eSign As String
        Dim eSignKey As String
        Dim eSignPath As String
        Dim SignDate As String
        Dim Username As String

        Dim imgPath As String
        Dim Format As String
        Dim Computer As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
    End Structure
    '스캔이 필요없는 텍스트 및 그림이 있으면 그것과 압축된 양식에 대한 정보 등..
    Public Structure ctRecord
        Dim Auto As Double
        Dim Saup As String
        Dim Jinchal As String
        Dim Chart As String
        Dim Yuhyung As String

        Dim Ymd As String '시간제거..

        Dim Gubun As String

        Dim mcGubun As String
        Dim Dup As Integer
        Dim Path As String '사진경로
        Dim imageFile As String '차트폴더\사진명(압축된것)
        Dim Image As String ' 해당 양식이 scan양식일때..그림경로
        Dim imagePath As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim chartImageDir As String



    End Structure
    Public Structure formSetup

        Dim margin_Bottom As Double
        Dim margin_Left As Double
        Dim margin_Top As Double
        Dim margin_Right As Double
        Dim Zoom As Integer
        Dim toFit As String

    End Structure


    Friend Structure it_ichRecord

        Dim Auto As Integer
        Dim Saup As String
        Dim Chart As String

        Dim Yuhyung As String
        Dim Jinchal As String
        Dim IbYmd As String
        Dim Teymd As String
        Dim Sex As String
        Dim Age As String
        Dim Birthday As String
        Dim Suname As String
        Dim BsCode As String
        Dim Gaewol As String
    End Structure


End Module
