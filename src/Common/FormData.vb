' Form templates (mrform), their attributes (mrattr, mrattrsitem) and the files a template is worked on through.
Imports System.IO
Imports System.Xml
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModCommon

    ''' <summary>A form template (a row of mrform).</summary>
    Public Class MRFormModel
        ''' <summary>
        ''' String properties start as "" so a model that GetModel returns unfilled, when no row
        ''' matches, gives empty text rather than Nothing; file and yuhyoValue have no initializer
        ''' and stay Nothing and 0.
        ''' </summary>
        Public Property code As String = ""
        Public Property name As String = ""
        Public Property lClass As String = ""
        Public Property mClass As String = ""
        Public Property sClass As String = ""
        Public Property kind As String = ""
        Public Property part As String = ""
        Public Property eSign As String = ""
        Public Property essentiality As String = ""
        Public Property deficiency As String = ""
        Public Property fidelity As String = ""
        Public Property allUse As String = ""
        Public Property notInquire As String = ""
        Public Property input As String = ""
        Public Property inscribeauth As String = ""
        Public Property inquireauth As String = ""
        Public Property symd As String = ""
        Public Property eymd As String = ""
        ''' <summary>
        ''' The stored spread bytes of the template; FssFileCreate decompresses them first when etc3
        ''' is "2".
        ''' </summary>
        Public Property file As Byte()
        Public Property xml As String = ""
        Public Property efGubun As String = ""
        Public Property oneDayOverlab As String = ""
        ''' <summary>
        ''' Read with Val as 1 to 4 to choose how the validity period is counted; any other value,
        ''' blank included, gives no period.
        ''' </summary>
        Public Property yuhyoGubun As String = ""
        ''' <summary>
        ''' The count of days, months or years for the validity period;
        ''' SetEMRChartFormModel_MRFormSetting treats a value below 1 as 1.
        ''' </summary>
        Public Property yuhyoValue As Integer
        Public Property notSmartPrint As String = ""
        Public Property etc1 As String = ""
        ''' <summary>
        ''' etc2 is copied to the chart form's mrfScanType and later written to ecf_etc1 on a first
        ''' save.
        ''' </summary>
        Public Property etc2 As String = ""
        ''' <summary>
        ''' Copied to the chart form's Etc3 only when that is still empty.
        ''' </summary>
        Public Property etc3 As String = ""
        Public Property etc4 As String = ""
        ''' <summary>
        ''' Only its first character is read: "1" turns cell overflow on for the chart form.
        ''' </summary>
        Public Property etc5 As String = ""
        Public Property etc6 As String = ""
        ''' <summary>
        ''' Becomes the chart form's IncompleteTitle.
        ''' </summary>
        Public Property etc7 As String = ""
        ''' <summary>True when the template was found.</summary>
        Public Property hasData As Boolean
    End Class

    ''' <summary>
    ''' Reads template rows of mrform from the "emr" database through ModelDb.
    ''' </summary>
    Public Class MRFormData
        ''' <summary>The template of a code (an empty model with hasData False when none). <paramref name="condition"/> is
        ''' an extra "AND …" clause of the caller.</summary>
        Public Shared Function GetModel(mrfCode As String, columns As String, condition As String) As MRFormModel
            ' The condition text is joined as it is, after the code test; LIMIT 1 keeps only the
            ' first row when several share a code, and a Nothing code is sent as "".
            Dim dt = ModelDb.Query("emr", "SELECT " & ModelDb.Cols(columns) & " FROM mrform WHERE mrf_code = @code " & If(condition, "") & " LIMIT 1", "@code", If(mrfCode, ""))
            Dim m As New MRFormModel
            ' With no row the model keeps its initial values and hasData stays False, which
            ' callers check before using it.
            If dt.Rows.Count > 0 Then
                ModelDb.Fill(m, dt.Rows(0))
                m.hasData = True
            End If
            Return m
        End Function

        ''' <summary>
        ''' The WHERE 1 = 1 lets condition begin with AND, or be Nothing, without changing the
        ''' query's shape.
        ''' </summary>
        Public Shared Function GetList(columns As String, condition As String) As List(Of MRFormModel)
            Dim list = ModelDb.MapList(Of MRFormModel)(ModelDb.Query("emr", "SELECT " & ModelDb.Cols(columns) & " FROM mrform WHERE 1 = 1 " & If(condition, "")))
            ' Every model here came from a row, so each one is marked found.
            list.ForEach(Sub(x) x.hasData = True)
            Return list
        End Function
    End Class

    ''' <summary>An input attribute (a row of mrattr).</summary>
    Public Class MrAttrModel
        ''' <summary>
        ''' Only code, name and type are kept, although GetModelFromSpreadTag selects more columns.
        ''' </summary>
        Public Property code As String = ""
        Public Property name As String = ""
        Public Property type As String = ""
    End Class

    Public Class MrAttrData
        ''' <summary>The attribute whose name is the Tag of the cell (an empty model when the cell has none).</summary>
        Public Shared Function GetModelFromSpreadTag(spread As FpSpread, row As Integer, col As Integer) As MrAttrModel
            ' The empty model is the result for every case where no attribute can be read.
            Dim m As New MrAttrModel
            ' A missing spread or a negative row or column gives the empty model instead of an
            ' exception.
            If spread Is Nothing OrElse row < 0 OrElse col < 0 Then Return m
            ' A Nothing Tag counts as blank; LoadXmlFile sets these Tags to attribute names.
            Dim tag = Trim(CStr(If(spread.ActiveSheet.Cells(row, col).Tag, "")))
            If tag = "" Then Return m
            ' Looked up by name rather than code because the Tag holds the name; when names
            ' repeat, the first row is used.
            Dim dt = ModelDb.Query("emr", "SELECT mra_code, mra_name, mra_type, mra_mrdcode, mra_mrdname, mra_multiline, mra_length FROM mrattr WHERE mra_name = @name LIMIT 1", "@name", tag)
            If dt.Rows.Count > 0 Then
                ModelDb.Fill(m, dt.Rows(0))
            Else
                ' With no attribute of that name the tag alone comes back, so the caller still
                ' sees which name the cell carried while code and type stay "".
                m.name = tag
            End If
            Return m
        End Function
    End Class

    ''' <summary>A pick-list item of an attribute (a row of mrattrsitem).</summary>
    Public Class MrattrsitemModel
        ''' <summary>
        ''' The only value of a pick-list item.
        ''' </summary>
        Public Property item As String = ""
    End Class

    Public Class MrattrsitemData
        ''' <summary>
        ''' Same query pattern as MRFormData.GetList, but there is no found flag to set.
        ''' </summary>
        Public Shared Function GetList(columns As String, condition As String) As List(Of MrattrsitemModel)
            Return ModelDb.MapList(Of MrattrsitemModel)(ModelDb.Query("emr", "SELECT " & ModelDb.Cols(columns) & " FROM mrattrsitem WHERE 1 = 1 " & If(condition, "")))
        End Function
    End Class

    ''' <summary>Files of a template and the writing of chart forms on it.</summary>
    Public Class EMRFormData

        ''' <summary>One input attribute of a template as its XML holds it.</summary>
        Public Class FormAttribute
            ''' <summary>
            ''' Public fields that mirror one child element of the template XML; Row and Col match
            ''' the values LoadXmlFile reads to find the cell.
            ''' </summary>
            Public Name As String = ""
            Public Type As String = ""
            Public inputType As String = ""
            Public Row As Integer
            Public Col As Integer
            Public Size As Integer
            Public Value As String = ""
            Public Items As String = ""
            Public MultiLine As String = ""
            Public mraCode As String = ""
            Public mrdName As String = ""
        End Class

        ''' <summary>
        ''' Each read creates temp\form under BasePath, so callers can write under temp or temp\form
        ''' without checking first; the path returned is temp itself.
        ''' </summary>
        Friend Shared ReadOnly Property TempFolder As String
            Get
                Dim p = Path.Combine(modCommon.BasePath, "temp")
                Directory.CreateDirectory(Path.Combine(p, "form"))
                Return p
            End Get
        End Property

        ''' <summary>Writes a template's stored spread bytes (decompressed when <paramref name="etc3"/> is "2") to
        ''' temp\form\F&lt;code&gt;.ss7 and returns that path ("" when there are no bytes).</summary>
        Public Shared Function FssFileCreate(data As Object, mrfCode As String, etc3 As String) As String
            ' TryCast turns anything that is not a byte array, such as a DBNull column, into
            ' Nothing, which returns "".
            Dim b = TryCast(data, Byte())
            If b Is Nothing OrElse b.Length = 0 Then Return ""
            ' Only etc3 "2" marks compressed bytes; other values are written as stored, and a
            ' Nothing etc3 trims to "".
            If Trim(etc3) = "2" Then b = modCommon.DecompressByte_FromByte(b)
            ' The name depends only on the code, so code 123 always gives temp\form\F123.ss7 and a
            ' later call overwrites the earlier file.
            Dim fileName = Path.Combine(TempFolder, "form", "F" & mrfCode & ".ss7")
            File.WriteAllBytes(fileName, b)
            Return fileName
        End Function

        ''' <summary>Writes a template's attribute XML to temp\F&lt;code&gt;.xml and returns that path.</summary>
        Public Shared Function XmlFileCreate(mrfCode As String, xmlText As String) As String
            ' Unlike the spread file this sits directly under temp, e.g. temp\F123.xml, which is
            ' the path GetXmlAttribute falls back to.
            Dim fileName = Path.Combine(TempFolder, "F" & mrfCode & ".xml")
            Dim textOut = If(xmlText, "")
            ' The file is written in the encoding its XML declaration names, so that it loads back as written.
            Dim enc As Text.Encoding = New Text.UTF8Encoding(False)
            ' Matches a declaration only at the very start, after optional whitespace, and
            ' captures the quoted name; e.g. encoding="utf-16" gives utf-16.
            Dim m = Text.RegularExpressions.Regex.Match(textOut, "^\s*<\?xml[^>]*encoding\s*=\s*[""']([^""']+)[""']")
            If m.Success Then
                Try
                    enc = Text.Encoding.GetEncoding(m.Groups(1).Value)
                Catch ex As Exception
                    ' An encoding name the platform does not know is spliced out at the captured
                    ' group's index and replaced by utf-8, so the declaration agrees with the
                    ' UTF-8 bytes written below.
                    textOut = textOut.Substring(0, m.Groups(1).Index) & "utf-8" & textOut.Substring(m.Groups(1).Index + m.Groups(1).Length)
                End Try
            End If
            ' Overwrites any file already at that path.
            File.WriteAllText(fileName, textOut, enc)
            Return fileName
        End Function

        ''' <summary>Opens a spread file into the spread.</summary>
        Public Shared Sub LoadFssFile(spread As FpSpread, fileName As String, allowCellOverflow As Boolean)
            ' An empty or missing file name is ignored without error, leaving the spread as it
            ' was.
            If String.IsNullOrEmpty(fileName) OrElse Not File.Exists(fileName) Then Return
            spread.Open(fileName)
            spread.AllowCellOverflow = allowCellOverflow
        End Sub

        ''' <summary>Adds attribute <paramref name="name"/> with <paramref name="value"/> to the element.</summary>
        Public Shared Sub InsertAttribute(doc As XmlDocument, element As XmlElement, name As String, value As Object)
            Dim a = doc.CreateAttribute(name)
            ' Nothing becomes an empty attribute value; other values go through CStr.
            a.Value = If(value Is Nothing, "", CStr(value))
            ' XmlAttributeCollection.Append replaces an attribute of the same name already on the
            ' element, so calling again updates it.
            element.Attributes.Append(a)
        End Sub

        ''' <summary>Fills the admission values (admission/discharge date and time, room, first visit) of the patient on the record's date.</summary>
        Public Shared Sub SetEMRChartFormModel_It(ecfKey As EMRChartFormsModel)
            ' Without a chart number there is nothing to look up, so the model is left untouched.
            If ecfKey Is Nothing OrElse String.IsNullOrEmpty(ecfKey.Chart) Then Return
            ' An empty Ymd falls back to today written as an eight-digit yyyyMMdd string.
            Dim it = clsIt.GetIbwonData(ecfKey.Chart, If(ecfKey.Ymd = "", Format(Now, "yyyyMMdd"), ecfKey.Ymd), "*")
            ' When no admission is found the model keeps its earlier values.
            If Not it.hasData Then Return
            ecfKey.Ibymd = it.ibYmd
            ecfKey.Teymd = it.teYmd
            ecfKey.ibTime = it.ibTime
            ecfKey.teTime = it.teTime
            ecfKey.Fymd = it.fYmd
            ' The room is only overwritten when the admission has one, so an existing BsCode
            ' survives a blank.
            If it.bsCode <> "" Then ecfKey.BsCode = it.bsCode
        End Sub

        ''' <summary>Fills the patient's personal values (name, sex, age, address, phones …) from the patient register.</summary>
        Public Shared Sub SetEMRChartFormModel_Injuk(ecfKey As EMRChartFormsModel)
            ' Same guard as the admission lookup: no chart number, no change.
            If ecfKey Is Nothing OrElse String.IsNullOrEmpty(ecfKey.Chart) Then Return
            Dim wj = WjData.GetModel(ecfKey.Chart, "*", Nothing, True)
            If Not wj.hasData Then Return
            With ecfKey
                .Suname = wj.suname
                .Sex = wj.sex
                ' AgeCalculate2 works from the record's date, not today; only a result of 0 or
                ' more replaces Nai, so otherwise Nai keeps its earlier text.
                Dim age = modCommon.AgeCalculate2(.Ymd, wj.birthday)
                If age >= 0 Then .Nai = CStr(age)
                .Jumin = wj.jumin
                .Post = wj.post
                .Juso = wj.juso
                .Bunji = wj.bunji
                .Tel = wj.tel
                .HpTel = wj.hptel
            End With
        End Sub

        ''' <summary>Working a chart form on a template: settings, attribute loading, save and delete.</summary>
        Public Class HTML

            ''' <summary>Turns an HTML element type (INPUT with its input type, SELECT, IMG …) into the control type the
            ''' templates use (TEXT, TEXTAREA, CHECK, RADIO, COMBO, BUTTON, LABEL, IMAGE); inputType follows it.</summary>
            Public Shared Sub HTMLTypeToControlType(ByRef type As String, ByRef inputType As String)
                ' Both values are trimmed and upper-cased before matching, so " input " with
                ' "checkbox" maps like INPUT with CHECKBOX.
                Dim t = UCase(Trim(type)), it = UCase(Trim(inputType))
                ' Types not listed, such as TEXTAREA or a type already given as CHECK, pass
                ' through in upper case.
                Select Case t
                    Case "INPUT"
                        Select Case it
                            Case "CHECKBOX", "CHECK" : t = "CHECK"
                            Case "RADIO" : t = "RADIO"
                            Case "BUTTON", "SUBMIT", "RESET" : t = "BUTTON"
                            Case "IMAGE" : t = "IMAGE"
                            Case Else : t = "TEXT"
                        End Select
                    Case "SELECT" : t = "COMBO"
                    Case "IMG" : t = "IMAGE"
                    Case "SPAN", "DIV", "P" : t = "LABEL"
                End Select
                ' A blank type is left exactly as passed.
                If t <> "" Then type = t
                ' inputType becomes the new type when it was blank or differs from it; e.g. INPUT
                ' with checkbox ends as CHECK and CHECK, and SELECT with a blank inputType ends as
                ' COMBO and COMBO.
                If it = "" OrElse UCase(Trim(inputType)) <> t Then inputType = type
            End Sub

            ''' <summary>Puts the template's form settings (names, classes, kind, validity period, overflow, deficiency title) into the model.</summary>
            Public Shared Sub SetEMRChartFormModel_MRFormSetting(ecfKey As EMRChartFormsModel, mrfCode As String)
                ' A missing model, or a code with no template, leaves every earlier setting in
                ' place.
                If ecfKey Is Nothing Then Return
                Dim m = MRFormData.GetModel(mrfCode, "*", Nothing)
                If Not m.hasData Then Return
                With ecfKey
                    .mrfCode = m.code
                    .mrfName = m.name
                    .mrfLClass = m.lClass
                    .mrfMClass = m.mClass
                    .mrfSClass = m.sClass
                    .mrfKind = m.kind
                    .mrfScanType = m.etc2
                    ' The template's Etc3 is only a default; a value the chart form already holds,
                    ' such as "2" after Save, is kept.
                    If .Etc3 = "" Then .Etc3 = m.etc3
                    .OnedayOverlab = m.oneDayOverlab
                    .YuhyoGubun = m.yuhyoGubun
                    ' Any etc6 starting with "1" turns overflow on; blank or anything else turns
                    ' it off.
                    .AllowCellOverFlow = Left(m.etc6, 1) = "1"
                    .IncompleteTitle = m.etc7
                    ' validity period around the record's date: 1 the admission, 2 days, 3 months, 4 years
                    Dim baseDay = modCommon.getDate(.Ymd, Date.Today)
                    ' A stored count of 0 or less is treated as 1, so every counted period
                    ' includes at least the base day.
                    Dim n = Math.Max(m.yuhyoValue, 1)
                    Select Case Val(m.yuhyoGubun)
                        Case 1
                            ' Kind 1 spans the admission: it starts on the admission date, or the
                            ' base day when there is none, and ends on the discharge date, or
                            ' Date.MaxValue while the patient is still in.
                            .YuhyoSDate = modCommon.getDate(.Ibymd, baseDay)
                            .YuhyoEDate = modCommon.getDate(.Teymd, Date.MaxValue.Date)
                        Case 2
                            ' Inclusive n days ending on the base day; e.g. n = 3 with the base
                            ' day being the 10th gives the 8th through the 10th.
                            .YuhyoSDate = baseDay.AddDays(-(n - 1)) : .YuhyoEDate = baseDay
                        Case 3
                            ' One day is added back so the end day is counted once; e.g. n = 1
                            ' with the base day being the 10th gives the 11th of the previous
                            ' month through the 10th.
                            .YuhyoSDate = baseDay.AddMonths(-n).AddDays(1) : .YuhyoEDate = baseDay
                        Case 4
                            ' Years are counted as months are: n years back, plus one day, through
                            ' the base day.
                            .YuhyoSDate = baseDay.AddYears(-n).AddDays(1) : .YuhyoEDate = baseDay
                        Case Else
                            ' Both ends at Date.MinValue mark that no validity period applies.
                            .YuhyoSDate = Date.MinValue : .YuhyoEDate = Date.MinValue
                    End Select
                End With
            End Sub

            ''' <summary>The next serial number of the form on that date, as text.</summary>
            Public Shared Function GetMaxYeonNO(ymd As String, mrfCode As String) As String
                ' Counts the forms of that code already written on that date, whatever their
                ' patient; e.g. two such forms give "3".
                Dim v = ModelDb.Scalar("emr", "SELECT COUNT(*) FROM emrchartforms WHERE ecf_ymd = @ymd AND ecf_mrfcode = @code", "@ymd", If(ymd, ""), "@code", If(mrfCode, ""))
                ' A Nothing result counts as 0, so the first form of the day gets "1".
                Return CStr(CLng(If(v, 0)) + 1)
            End Function

            ''' <summary>An attribute value of element <paramref name="element"/> in the template XML <paramref name="fileName"/>
            ''' (the one XmlFileCreate wrote for the code when that file is not there).</summary>
            Public Shared Function GetXmlAttribute(fileName As String, mrfCode As String, element As String, attribute As String) As String
                ' An empty or missing fileName falls back to temp\F<code>.xml, the path
                ' XmlFileCreate writes to.
                Dim xmlFile = If(Not String.IsNullOrEmpty(fileName) AndAlso File.Exists(fileName), fileName, Path.Combine(TempFolder, "F" & mrfCode & ".xml"))
                ' Returns "" rather than failing when neither file exists.
                If Not File.Exists(xmlFile) Then Return ""
                Dim doc As New XmlDocument
                doc.Load(xmlFile)
                ' element is an XPath relative to the root element; the first match is used, and a
                ' missing node or attribute gives "".
                Dim node = doc.DocumentElement?.SelectSingleNode(element)
                Dim a = node?.Attributes?.GetNamedItem(attribute)
                Return If(a Is Nothing, "", a.Value)
            End Function

            ''' <summary>Reads the template XML and marks each attribute's cell (its Tag is the attribute name); on a new
            ''' form the cell gets the attribute's default, the patient value its name stands for, or the signature image.</summary>
            Public Shared Sub LoadXmlFile(ecfKey As EMRChartFormsModel, xmlFile As String, mrfCode As String, spread As FpSpread, gubun As String,
                                          user As pelnodexVarSetup.clsVarSetup.userRecord, nSheet As Integer, newForm As Boolean, values As Object,
                                          jinchal As String, ymd As String, signImage As Image)
                If String.IsNullOrEmpty(xmlFile) OrElse Not File.Exists(xmlFile) Then Return
                Dim doc As New XmlDocument
                doc.Load(xmlFile)
                If doc.DocumentElement Is Nothing Then Return
                ' nSheet picks the sheet; Row and Col in the XML are indexes into it.
                Dim sheet = spread.Sheets(nSheet)
                For Each node As XmlNode In doc.DocumentElement.ChildNodes
                    ' Only element children are attributes; comments and text under the root are
                    ' skipped.
                    If node.NodeType <> XmlNodeType.Element Then Continue For
                    ' The element's name is the attribute name; it becomes the cell's Tag, which
                    ' GetModelFromSpreadTag reads back.
                    Dim name = node.Name
                    Dim typ = UCase(AttrText(node, "Type"))
                    ' Val gives 0 for empty or non-numeric text, so a missing Row or Col places
                    ' the attribute in row or column 0.
                    Dim r = CInt(Val(AttrText(node, "Row"))), c = CInt(Val(AttrText(node, "Col")))
                    ' Positions outside the sheet are skipped, so XML that names more cells than
                    ' the spread has does not throw.
                    If r < 0 OrElse c < 0 OrElse r >= sheet.RowCount OrElse c >= sheet.ColumnCount Then Continue For
                    Dim cell = sheet.Cells(r, c)
                    cell.Tag = name
                    ' On a form being reopened only the Tags are set; the values saved in the
                    ' spread stay as they are.
                    If Not newForm Then Continue For
                    Select Case typ
                        ' Labels and buttons keep the text the template already shows.
                        Case "LABEL", "BUTTON"
                        Case "IMAGE"
                            ' The signature image goes only into image cells whose name contains
                            ' the literal shown, and only when an image was passed.
                            If signImage IsNot Nothing AndAlso name.Contains("서명") Then cell.Value = signImage
                        Case "CHECK", "RADIO"
                            ' The default counts as checked when it is "1" or TRUE in any case;
                            ' anything else, blank included, unchecks.
                            cell.Value = (AttrText(node, "Value") = "1" OrElse UCase(AttrText(node, "Value")) = "TRUE")
                        Case Else
                            ' A patient item name wins over the XML default; for other names
                            ' PatientValue returns Nothing and the XML Value, possibly "", is
                            ' used.
                            Dim v = PatientValue(name, ecfKey, user, jinchal, ymd)
                            cell.Value = If(v, AttrText(node, "Value"))
                    End Select
                Next
            End Sub

            Private Shared Function AttrText(node As XmlNode, name As String) As String
                ' A missing attribute reads as "", which the callers' Val and comparisons rely on.
                Dim a = node.Attributes?.GetNamedItem(name)
                Return If(a Is Nothing, "", a.Value)
            End Function

            ''' <summary>The value an attribute named after a patient item gets on a new form (Nothing for other names).</summary>
            Private Shared Function PatientValue(name As String, k As EMRChartFormsModel, user As pelnodexVarSetup.clsVarSetup.userRecord, jinchal As String, ymd As String) As String
                ' Spaces are removed before matching, so a name written with spaces inside matches
                ' the same case.
                Select Case Replace(name, " ", "")
                    Case "차트번호", "등록번호" : Return k.Chart
                    Case "환자명", "성명", "수진자명" : Return k.Suname
                    Case "성별" : Return k.Sex
                    Case "나이", "연령" : Return k.Nai
                    ' e.g. Sex "M" and Nai "45" give "M/45".
                    Case "성별나이", "성별/나이" : Return k.Sex & "/" & k.Nai
                    Case "작성일", "작성일자" : Return modCommon.sFormat(ymd, "0000-00-00")
                    Case "입원일", "입원일자" : Return modCommon.sFormat(k.Ibymd, "0000-00-00")
                    Case "퇴원일", "퇴원일자" : Return modCommon.sFormat(k.Teymd, "0000-00-00")
                    Case "병실" : Return modCommon.Bstrim(k.BsCode, 1)
                    Case "진료과" : Return k.Jinchal
                    Case "주민번호", "주민등록번호" : Return k.Jumin
                    ' Juso and Bunji are joined with a space, and Trim drops the space when either
                    ' part is blank.
                    Case "주소" : Return Trim(k.Juso & " " & k.Bunji)
                    Case "전화번호" : Return k.Tel
                    Case "휴대폰", "핸드폰" : Return k.HpTel
                    Case "작성자" : Return user.Name
                    ' Nothing, not "", tells LoadXmlFile to fall back to the XML default.
                    Case Else : Return Nothing
                End Select
            End Function

            ''' <summary>Saves the chart form: its record in emrchartforms (new or updated, logged) and its page, the
            ''' compressed spread, in emrf&lt;code&gt;. Returns False when nothing could be written.</summary>
            Public Shared Function Save(spread As FpSpread, ecfKey As EMRChartFormsModel, ymd As String, user As pelnodexVarSetup.clsVarSetup.userRecord,
                                        showMessage As Boolean, values As Object) As Boolean
                Try
                    Dim code = ecfKey.mrfCode
                    ' Without a template code there is no emrf table to write the page to, so
                    ' nothing is saved.
                    If String.IsNullOrEmpty(code) Then Return False
                    ' A passed ymd replaces the model's date before both the record and the page
                    ' are written.
                    If Not String.IsNullOrEmpty(ymd) Then ecfKey.Ymd = ymd
                    ' Called before any write, because the page insert below targets emrf<code>.
                    Global.welneLor.modEMRNewViewer.EmrfTableCreate(code)
                    ' One stamp is shared by the record and the page so their times match.
                    Dim stamp = Format(Now, "yyyyMMddHHmmss")
                    Dim kind As SaveLogKind
                    With ecfKey
                        ' Auto 0 marks a form never saved: it is inserted and the new key is
                        ' stored back into Auto; any other value updates that row.
                        If .Auto = 0 Then
                            ' ecf_etc3 is always written as '2' and ecf_etc4 as "1" only for a
                            ' complete form; Nai goes through Val, so non-numeric text is stored
                            ' as "0".
                            .Auto = ModelDb.Insert("emr",
                                "INSERT INTO emrchartforms (ecf_saup, ecf_weibgu, ecf_chart, ecf_yuhyung, ecf_jinchal, ecf_ymd, ecf_mrfcode, ecf_mrfname, " &
                                "ecf_mrflclass, ecf_mrfmclass, ecf_mrfsclass, ecf_suname, ecf_sex, ecf_nai, ecf_ibymd, ecf_bscode, ecf_username, ecf_insertdate, " &
                                "ecf_updateuser, ecf_updatedate, ecf_esign, ecf_esignkey, ecf_esignpath, ecf_signdate, ecf_etc1, ecf_etc2, ecf_etc3, ecf_etc4, ecf_etc5) " &
                                "VALUES (@saup, @weibgu, @chart, @yuhyung, @jinchal, @ymd, @code, @name, @l, @m, @s, @suname, @sex, @nai, @ibymd, @bscode, @user, @stamp, " &
                                "'', '', '', '', '', '', @scan, @kind, '2', @complete, '')",
                                "@saup", .Saup, "@weibgu", .Weibgu, "@chart", .Chart, "@yuhyung", .Yuhyung, "@jinchal", .Jinchal, "@ymd", .Ymd,
                                "@code", code, "@name", .mrfName, "@l", .mrfLClass, "@m", .mrfMClass, "@s", .mrfSClass, "@suname", .Suname, "@sex", .Sex,
                                "@nai", CStr(Val(.Nai)), "@ibymd", .Ibymd, "@bscode", .BsCode, "@user", If(user.ID, ""), "@stamp", stamp,
                                "@scan", .mrfScanType, "@kind", .mrfKind, "@complete", If(.complete = "1", "1", ""))
                            .insertDate = stamp
                            .Username = If(user.ID, "")
                            kind = SaveLogKind.EMR_차트폼
                        Else
                            ' The update changes only the date, ecf_jinchal, room, the two flags
                            ' and the updater; patient and template fields from the first save
                            ' stay.
                            ModelDb.Execute("emr",
                                "UPDATE emrchartforms SET ecf_ymd = @ymd, ecf_jinchal = @jinchal, ecf_bscode = @bscode, ecf_etc3 = '2', ecf_etc4 = @complete, " &
                                "ecf_updateuser = @user, ecf_updatedate = @stamp WHERE ecf_auto = @auto",
                                "@ymd", .Ymd, "@jinchal", .Jinchal, "@bscode", .BsCode, "@complete", If(.complete = "1", "1", ""),
                                "@user", If(user.ID, ""), "@stamp", stamp, "@auto", .Auto)
                            ' The update kind is what the logs below record for a second or later
                            ' save.
                            kind = SaveLogKind.EMR_차트폼_UPDATE
                        End If
                        ' The model is brought in line with the flags just written.
                        .Etc3 = "2"
                        .Etc4 = If(.complete = "1", "1", "")

                        ' The page file is named by the record key, e.g. Auto 57 gives
                        ' temp\form\E57.ss7, apart from the template's F files; it is removed
                        ' before and after use.
                        Dim fileName = Path.Combine(TempFolder, "form", "E" & CLng(.Auto) & ".ss7")
                        If File.Exists(fileName) Then File.Delete(fileName)
                        spread.Save(fileName, False)
                        Dim data = modCommon.CompressByte(fileName)
                        File.Delete(fileName)

                        ' Only letters, digits and underscore of the code reach the table name;
                        ' e.g. code "A-01" writes to emrfA01.
                        Dim table = "emrf" & New String(code.Where(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "_"c).ToArray())
                        ' The page with emrf_dup 1 is deleted and inserted again, so each save
                        ' leaves one such page per record; rows with other emrf_dup values are
                        ' untouched.
                        ModelDb.Execute("emr", "DELETE FROM " & table & " WHERE emrf_ecfauto = @auto AND emrf_dup = 1", "@auto", .Auto)
                        ModelDb.Execute("emr",
                            "INSERT INTO " & table & " (emrf_ecfauto, emrf_dup, emrf_saup, emrf_chart, emrf_ymd, emrf_etc1, emrf_file, emrf_xml, emrf_username, emrf_insertdate) " &
                            "VALUES (@auto, 1, @saup, @chart, @ymd, @yeon, @file, @xml, @user, @stamp)",
                            "@auto", .Auto, "@saup", .Saup, "@chart", .Chart, "@ymd", .Ymd, "@yeon", .YeonNO, "@file", data, "@xml", .Xml,
                            "@user", If(user.ID, ""), "@stamp", stamp)
                        ' A Nothing result of CompressByte records a length of 0.
                        .fileLength = If(data Is Nothing, 0, data.Length)

                        ' Both logs select the rows by the record key, after both writes have
                        ' finished.
                        EMRChartFormsData.SaveLog(kind, user.ID, "AND ecf_auto = " & CLng(.Auto))
                        EMRF_Data.SaveLog(kind, code, user.ID, "AND emrf_ecfauto = " & CLng(.Auto))
                    End With
                    ' The message is shown only after every write succeeded.
                    If showMessage Then modCommon.Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
                    Return True
                Catch ex As Exception
                    ' Any failure is logged and returned as False; writes already made before it
                    ' remain.
                    modCommon.ErrLog2(ex.Message, True)
                    Return False
                End Try
            End Function

            ''' <summary>Deletes a written chart form and its pages, logging both first.</summary>
            Public Shared Sub Delete(mrfCode As String, user As pelnodexVarSetup.clsVarSetup.userRecord, auto As Double)
                ' 0 means the form was never saved, so there is nothing to delete.
                If auto = 0 Then Return
                Try
                    ' Logging comes before deleting so the logs can still find the rows by their
                    ' key.
                    EMRChartFormsData.SaveLog(SaveLogKind.Delete, user.ID, "AND ecf_auto = " & CLng(auto))
                    EMRF_Data.SaveLog(SaveLogKind.Delete, mrfCode, user.ID, "AND emrf_ecfauto = " & CLng(auto))
                    ' Pages are removed before the record their emrf_ecfauto refers to.
                    EMRF_Data.Delete(mrfCode, auto)
                    EMRChartFormsData.Delete(auto)
                Catch ex As Exception
                    ' Errors are logged and not rethrown; the caller gets no result to check.
                    modCommon.ErrLog2(ex.Message, True)
                End Try
            End Sub
        End Class

    End Class

End Namespace
