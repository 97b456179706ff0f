' Lookups in the hospital's own tables (database WSREC.DBDir): patients, admissions, doctors, users, wards, codes.
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon

    Partial Public Module modCommon

        Private ReadOnly Property HospitalDb As String
            Get
                Return WSREC.DBDir
            End Get
        End Property

        ''' <summary>The order history table of a chart: "d"/"hd" and the chart rounded up to the next thousand.</summary>
        Public Function HistoryTableNameSeek(chart As String, Optional hanbang As Boolean = False) As String
            Dim t = chart
            If IsNumeric(chart) Then t = Format((CLng(chart) \ 1000 + 1) * 1000, "00000000")
            Return If(hanbang, "hd", "d") & t
        End Function

        ''' <summary>The quoted ward codes of a station, comma separated, for an IN ( … ) list ("" for all stations).</summary>
        Public Function Get_StationSql(station As String) As String
            If Val(station) <= 0 Then Return ""
            Dim wards = BsBaseData.GetWardsByStation(station)
            If wards.Count = 0 Then Return "''"
            Return String.Join(", ", wards.Select(Function(w) "'" & MySqlHelper.EscapeString(w) & "'"))
        End Function

        ''' <summary>The name of a general code (e.g. "18" &amp; department code) from the code table kt.</summary>
        Public Function ktMyungSeek(code As String) As String
            Dim v = ModelDb.Scalar(HospitalDb, "SELECT kt_myung FROM kt WHERE kt_code = @code LIMIT 1", "@code", If(code, ""))
            Return If(v Is Nothing, "", Trim(CStr(v)))
        End Function

        ''' <summary>The name of a doctor's room (진찰) valid on <paramref name="ymd"/>.</summary>
        Public Function jinchalMyungSeek(jinchal As String, ymd As String, Optional defaultName As String = "") As String
            Dim v = ModelDb.Scalar(HospitalDb, "SELECT doctor_myung FROM doctor WHERE doctor_code = @code AND doctor_ymd <= @ymd " &
                                                "AND (doctor_jungji = '' OR doctor_jungji >= @ymd) ORDER BY doctor_ymd DESC LIMIT 1",
                                   "@code", If(jinchal, ""), "@ymd", If(String.IsNullOrEmpty(ymd), Format(Now, "yyyyMMdd"), ymd))
            Return If(v Is Nothing, defaultName, Trim(CStr(v)))
        End Function

        ''' <summary>Puts the room name of <paramref name="jinchal"/> on <paramref name="ymd"/> into <paramref name="myung"/>.</summary>
        Public Sub JinchalMyung(con As MySqlConnection, jinchal As String, ByRef myung As String, ymd As String)
            myung = jinchalMyungSeek(jinchal, ymd, "")
        End Sub

        ''' <summary>The name of a ward (kind "1": station, "2": ward) from bsbase.</summary>
        Public Function bsBaseNameSeek(kind As String, code As String) As String
            Dim sql = If(kind = "1",
                         "SELECT bsb_stationname FROM bsbase WHERE bsb_index = '1' AND bsb_station = @code LIMIT 1",
                         "SELECT bsb_stationname FROM bsbase WHERE bsb_index = '2' AND bsb_ward = @code LIMIT 1")
            Dim v = ModelDb.Scalar(HospitalDb, sql, "@code", If(code, ""))
            Return If(v Is Nothing, "", Trim(CStr(v)))
        End Function

        ''' <summary>Age text ("NNN세") on <paramref name="ymd"/> from a resident number (birth date and the century digit).</summary>
        Public Function NaiGaesan(ymd As String, jumin As String) As String
            Dim j = Replace(Trim(If(jumin, "")), "-", "")
            If j.Length < 7 OrElse Not IsNumeric(j.Substring(0, 7)) Then Return ""
            Dim century As String
            Select Case j(6)
                Case "1"c, "2"c, "5"c, "6"c : century = "19"
                Case "3"c, "4"c, "7"c, "8"c : century = "20"
                Case Else : century = "18"
            End Select
            Return AgeCalculate(ymd, century & j.Substring(0, 6))
        End Function

        ''' <summary>The select expression of a resident number column under <paramref name="alias"/>. The numbers are read as
        ''' stored; DecryptValue takes them by their encryption mark.</summary>
        Public Function Decryptsql(column As String, [alias] As String) As String
            Return column & " AS " & [alias]
        End Function

        ''' <summary>A stored resident number: plain ones (no encryption mark) as they are. Encrypted ones need the host
        ''' system's key service, which this module has not; they give "" and a log line.</summary>
        Public Function DecryptValue(value As String, encType As String) As String
            If Trim(If(encType, "")) = "" OrElse Trim(encType) = "0" Then Return If(value, "")
            ErrLog2("DecryptValue: encryption type " & encType & " needs the host's key service")
            Return ""
        End Function

        ''' <summary>The name of a dosage usage code (from table yongbup, or hyongbup for oriental medicine).</summary>
        Public Function YongbupNameSeek(con As MySqlConnection, hcode As String, yongbup As String, wecode As String, hanbang As Boolean) As String
            If Trim(yongbup) = "" Then Return ""
            Dim v = ModelDb.Scalar(HospitalDb, "SELECT yb_myung FROM " & If(hanbang, "hyongbup", "yongbup") & " WHERE yb_code = @code LIMIT 1", "@code", yongbup)
            Return If(v Is Nothing, yongbup, Trim(CStr(v)))
        End Function

        Private Sub FillCombo(cmb As ComboBox, items As IEnumerable(Of String), addAll As Boolean, allText As String)
            cmb.Items.Clear()
            If addAll Then cmb.Items.Add(allText)
            For Each s In items
                cmb.Items.Add(s)
            Next
            If cmb.Items.Count > 0 AndAlso cmb.SelectedIndex < 0 Then cmb.SelectedIndex = 0
        End Sub

        ''' <summary>Fills a combo with the doctors active on <paramref name="ymd"/> as "code name"; <paramref name="addAll"/>
        ''' puts "00 전체" first, <paramref name="withName"/> shows the doctor's own name after the room name,
        ''' <paramref name="hanbang"/> lists the oriental medicine doctors (doctor_etc7 = '1').</summary>
        Public Sub ComboSet_Doctor(cmb As ComboBox, ymd As String, addAll As Boolean, withName As Boolean, hanbang As Boolean)
            Dim dt = ModelDb.Query(HospitalDb,
                "SELECT doctor_code, doctor_myung, doctor_name FROM doctor WHERE doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd) " &
                "AND doctor_etc3 <> '1' AND (doctor_etc7 = '1') = @hanbang ORDER BY doctor_code ASC, doctor_ymd DESC",
                "@ymd", If(String.IsNullOrEmpty(ymd), Format(Now, "yyyyMMdd"), ymd), "@hanbang", hanbang)
            Dim seen As New HashSet(Of String)
            Dim items As New List(Of String)
            For Each r As DataRow In dt.Rows
                Dim code = Trim(r("doctor_code") & "")
                If Not seen.Add(code) Then Continue For
                items.Add(code & " " & Trim(r("doctor_myung") & "") & If(withName AndAlso Trim(r("doctor_name") & "") <> "", " " & Trim(r("doctor_name") & ""), ""))
            Next
            FillCombo(cmb, items, addAll, "00 전체")
        End Sub

        ''' <summary>Fills a combo with the stations as "code name" (with "00 전체" first when asked).</summary>
        Public Sub ComboSet_Station(cmb As ComboBox, addAll As Boolean)
            Dim dt = ModelDb.Query(HospitalDb, "SELECT bsb_station, bsb_stationname FROM bsbase WHERE bsb_index = '1' ORDER BY bsb_station")
            FillCombo(cmb, dt.Rows.Cast(Of DataRow).Select(Function(r) Trim(r("bsb_station") & "") & " " & Trim(r("bsb_stationname") & "")), addAll, "00 전체")
        End Sub

        ''' <summary>Fills a combo with the wards as "code name" (with "00 전체" first when asked).</summary>
        Public Sub ComboSet_Ward(cmb As ComboBox, addAll As Boolean)
            Dim dt = ModelDb.Query(HospitalDb, "SELECT bsb_ward, bsb_stationname FROM bsbase WHERE bsb_index = '2' ORDER BY bsb_ward")
            FillCombo(cmb, dt.Rows.Cast(Of DataRow).Select(Function(r) Trim(r("bsb_ward") & "") & " " & Trim(r("bsb_stationname") & "")), addAll, "00 전체")
        End Sub

        ''' <summary>Fills a combo with the business units 1 to 4 as "NN 사업자" (only the oriental medicine units, kSetup11 "Y",
        ''' when <paramref name="hanbangOnly"/>); "00 전체" first when asked.</summary>
        Public Sub ComboSet_Saup(cmb As ComboBox, day As Date, addAll As Boolean, withName As Boolean, hanbangOnly As Boolean)
            Dim items As New List(Of String)
            For s = 1 To Math.Min(4, WKSREC.Length - 1)
                If hanbangOnly AndAlso UCase(WKSREC(s).kSetup11) <> "Y" Then Continue For
                items.Add(Format(s, "00") & If(withName, " 사업자", ""))
            Next
            FillCombo(cmb, items, addAll, "00 전체")
        End Sub

    End Module

    ''' <summary>A patient of the register (a row of wj).</summary>
    Public Class WjModel
        Public Property suname As String = ""
        Public Property sex As String = ""
        Public Property birthday As String = ""
        Public Property jumin As String = ""
        Public Property enctype As String = ""
        Public Property post As String = ""
        Public Property juso As String = ""
        Public Property bunji As String = ""
        Public Property tel As String = ""
        Public Property hptel As String = ""
        Public Property hasData As Boolean
    End Class

    Public Class WjData
        ''' <summary>A patient by chart; with <paramref name="decrypt"/> the resident number is read through DecryptValue.</summary>
        Public Shared Function GetModel(chart As String, columns As String, condition As String, decrypt As Boolean) As WjModel
            Return GetModelOf(Of WjModel)(chart, columns, condition, decrypt)
        End Function

        Friend Shared Function GetModelOf(Of T As {WjModel, New})(chart As String, columns As String, condition As String, decrypt As Boolean) As T
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM wj WHERE wj_chart = @chart " & If(condition, "") & " LIMIT 1", "@chart", If(chart, ""))
            Dim m As New T
            If dt.Rows.Count > 0 Then
                ModelDb.Fill(m, dt.Rows(0))
                m.hasData = True
                If decrypt Then m.jumin = modCommon.DecryptValue(m.jumin, m.enctype)
            End If
            Return m
        End Function
    End Class

    ''' <summary>An admission of a patient (it, with its room from bsh).</summary>
    Public Class IbwonModel
        Public Property auto As Long
        Public Property ibYmd As String = ""
        Public Property teYmd As String = ""
        Public Property ibTime As String = ""
        Public Property teTime As String = ""
        Public Property fYmd As String = ""
        Public Property bsCode As String = ""
        Public Property jinchal As String = ""
        Public Property hasData As Boolean
    End Class

    Public Class clsIt
        ''' <summary>The admission of the chart that covers <paramref name="ymd"/> (the latest one begun by then), with the room on that day.</summary>
        Public Shared Function GetIbwonData(chart As String, ymd As String, columns As String) As IbwonModel
            Dim m As New IbwonModel
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir,
                "SELECT " & ModelDb.Cols(columns) & " FROM it WHERE it_chart = @chart AND it_ibymd <= @ymd AND (it_teymd = '' OR it_teymd >= @ymd) " &
                "ORDER BY it_ibymd DESC LIMIT 1", "@chart", If(chart, ""), "@ymd", If(ymd, ""))
            If dt.Rows.Count = 0 Then Return m
            ModelDb.Fill(m, dt.Rows(0))
            m.hasData = True
            Dim finder As New BshData.Find
            finder.SetCodeArray({chart})
            finder.SetData()
            Dim bsh = finder.GetModel(chart, ymd)
            If bsh.bscode <> "" Then m.bsCode = bsh.bscode
            If bsh.jinchal <> "" Then m.jinchal = bsh.jinchal
            Return m
        End Function
    End Class

    ''' <summary>Chart values on a day: unit, visit kind, insurance type, doctor's room, name, sex, age and admission.</summary>
    Public Class ChartInfoModel
        Public Property saup As String = ""
        Public Property weibgu As String = ""
        Public Property yuhyung As String = ""
        Public Property jinchal As String = ""
        Public Property suName As String = ""
        Public Property sex As String = ""
        Public Property age As String = ""
        Public Property itch As New IbwonModel
    End Class

    Public Class clsWj
        ''' <summary>The chart's values on <paramref name="ymd"/>: admitted ("2") when an admission covers it, else outpatient ("1").</summary>
        Public Shared Function GetChartInfoModel(chart As String, ymd As String) As ChartInfoModel
            Dim m As New ChartInfoModel
            Dim wj = WjData.GetModel(chart, "wj_chart, wj_suname, wj_sex, wj_birthday", Nothing, False)
            m.suName = wj.suname
            m.sex = wj.sex
            Dim age = modCommon.AgeCalculate2(ymd, wj.birthday)
            m.age = If(age < 0, "", CStr(age))
            m.itch = clsIt.GetIbwonData(chart, ymd, "*")
            m.weibgu = If(m.itch.hasData, "2", "1")
            m.jinchal = m.itch.jinchal
            If m.itch.hasData Then
                Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT ch_saup, ch_yuhyung FROM ich WHERE ch_itauto = @auto AND ch_startymd <= @ymd " &
                                                              "ORDER BY ch_startymd DESC LIMIT 1", "@auto", m.itch.auto, "@ymd", If(ymd, ""))
                If dt.Rows.Count > 0 Then
                    m.saup = Trim(dt.Rows(0)("ch_saup") & "")
                    m.yuhyung = Trim(dt.Rows(0)("ch_yuhyung") & "")
                End If
            End If
            Return m
        End Function
    End Class

    ''' <summary>A room-history row (bsh).</summary>
    Public Class BshModel
        Public Property chart As String = ""
        Public Property ymd As String = ""
        Public Property bscode As String = ""
        Public Property jinchal As String = ""
    End Class

    Public Class BshData
        ''' <summary>Room history of several charts read at once, then looked up per chart and day.</summary>
        Public Class Find
            Private _columns As String = "bsh_chart, bsh_ymd, bsh_ibymd, bsh_bscode, bsh_jinchal"
            Private _charts As String() = {}
            Private _rows As New List(Of BshModel)

            Public Sub SetFromQuery(columns As String)
                _columns = ModelDb.Cols(columns)
            End Sub

            Public Sub SetCodeArray(charts As String())
                _charts = If(charts, New String() {})
            End Sub

            Public Sub SetData()
                _rows.Clear()
                If _charts.Length = 0 Then Return
                Dim prms As New List(Of Object)
                Dim names As New List(Of String)
                For i = 0 To _charts.Length - 1
                    names.Add("@c" & i)
                    prms.AddRange({"@c" & i, _charts(i)})
                Next
                _rows = ModelDb.MapList(Of BshModel)(ModelDb.Query(modCommon.WSREC.DBDir,
                    "SELECT " & _columns & " FROM bsh WHERE bsh_chart IN (" & String.Join(", ", names) & ") ORDER BY bsh_chart, bsh_ymd DESC", prms.ToArray()))
            End Sub

            ''' <summary>The latest row of the chart on or before <paramref name="ymd"/> (an empty model when none).</summary>
            Public Function GetModel(chart As String, ymd As String) As BshModel
                Return If(_rows.FirstOrDefault(Function(x) x.chart = chart AndAlso String.CompareOrdinal(x.ymd, If(ymd, "")) <= 0), New BshModel)
            End Function
        End Class
    End Class

    Public Class BsBaseData
        ''' <summary>The ward codes of a station.</summary>
        Public Shared Function GetWardsByStation(station As String) As List(Of String)
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station ORDER BY bsb_ward", "@station", If(station, ""))
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) Trim(r("bsb_ward") & "")).ToList()
        End Function
    End Class

    ''' <summary>A user of the hospital system (a row of member).</summary>
    Public Class MemberModel
        Public Property name As String = ""
        Public Property bu As String = ""
        Public Property part As String = ""
        Public Property jinchal As String = ""
    End Class

    Public Class MemberData
        Public Shared Function GetModel(userId As String, columns As String, condition As String) As MemberModel
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM member WHERE user_id = @id " & If(condition, "") & " LIMIT 1", "@id", If(userId, ""))
            Dim m As New MemberModel
            If dt.Rows.Count > 0 Then ModelDb.Fill(m, dt.Rows(0))
            Return m
        End Function
    End Class

    Public Class clsKicho
        ''' <summary>The signature image of the user who works as doctor <paramref name="doctorCode"/> on <paramref name="ymd"/> (Nothing when none).</summary>
        Public Shared Function getDoctorSign(doctorCode As String, ymd As String) As Image
            Dim v = ModelDb.Scalar(modCommon.WSREC.DBDir, "SELECT user_sign FROM member WHERE user_jinchal = @code AND (user_jungji = '' OR user_jungji >= @ymd) " &
                                                         "AND user_sign IS NOT NULL LIMIT 1", "@code", If(doctorCode, ""), "@ymd", If(ymd, ""))
            Return modCommon.ImgLoad(TryCast(v, Byte()))
        End Function
    End Class

    ''' <summary>A patient state note of an admission (a row of patientstate).</summary>
    Public Class PatientstateModel
        ''' <summary>One "1"/"0" mark per patient-state label (BaseListR.PStateArr), by position.</summary>
        Public Property value As String = ""
        Public Property hasData As Boolean
    End Class

    Public Class PatientStateData
        Public Shared Function GetModel(columns As String, condition As String) As PatientstateModel
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM patientstate WHERE 1 = 1 " & If(condition, "") & " LIMIT 1")
            Dim m As New PatientstateModel
            If dt.Rows.Count > 0 Then ModelDb.Fill(m, dt.Rows(0)) : m.hasData = True
            Return m
        End Function
    End Class

    ''' <summary>A diagnosis code (a row of sk / hsk).</summary>
    Public Class SkModel
        Public Property kormyung As String = ""
        ''' <summary>The other (English) name.</summary>
        Public Property myung As String = ""
    End Class

    Public Class SkData
        Public Shared Function GetModel(table As String, columns As String, condition As String) As SkModel
            Dim t = If(String.Equals(table, "hsk", StringComparison.OrdinalIgnoreCase), "hsk", "sk")
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM " & t & " WHERE 1 = 1 " & If(condition, "") & " LIMIT 1")
            Dim m As New SkModel
            If dt.Rows.Count > 0 Then ModelDb.Fill(m, dt.Rows(0))
            Return m
        End Function
    End Class

    ''' <summary>A guardian of a patient (a row of bohoja).</summary>
    Public Class BohojaModel
        Public Property Name As String = ""
        Public Property Kwange As String = ""
        Public Property Tel As String = ""
    End Class

    Public Class clsCommon
        Public Shared Function GetBohojaList(chart As String) As List(Of BohojaModel)
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT bh_name, bh_kwange, bh_tel FROM bohoja WHERE bh_chart = @chart ORDER BY bh_dup", "@chart", If(chart, ""))
            Return ModelDb.MapList(Of BohojaModel)(dt)
        End Function
    End Class

    ''' <summary>Essential (fixed) forms: the last writing of each per patient admission and how long ago it was.</summary>
    Public Class clsFixedForm
        ''' <summary>Per chart, admission and essential form: the last date written up to <paramref name="ymd"/> and the form's period.</summary>
        Public Shared Function GetDatatable_FixedForm(ymd As String) As DataTable
            Return ModelDb.Query("emr",
                "SELECT ecf_chart, ecf_ibymd, ecf_mrfcode, mrf_name, MAX(ecf_ymd) AS lastymd, MAX(mrf_yuhyovalue) AS period " &
                "FROM emrchartforms INNER JOIN mrform ON ecf_mrfcode = mrf_code " &
                "WHERE mrf_essentiality = '1' AND ecf_ymd <= @ymd GROUP BY ecf_chart, ecf_ibymd, ecf_mrfcode, mrf_name", "@ymd", If(ymd, ""))
        End Function

        ''' <summary>The last writing of form <paramref name="name"/> for the chart's admission: its date, the days since (to
        ''' <paramref name="ymd"/>) and a colour (red when the form's period has run out). False when never written.</summary>
        Public Shared Function GetData_FixedForm(dt As DataTable, name As String, chart As String, ymd As String, ibymd As String,
                                                 ByRef color As Color, ByRef formName As String, ByRef lastDate As Date,
                                                 ByRef days As Integer, ByRef finds As String) As Boolean
            If dt Is Nothing Then Return False
            Dim row = dt.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Trim(r("ecf_chart") & "") = chart AndAlso Trim(r("mrf_name") & "") = name AndAlso
                                                                  (String.IsNullOrEmpty(ibymd) OrElse Trim(r("ecf_ibymd") & "") = ibymd))
            If row Is Nothing Then Return False
            formName = Trim(row("mrf_name") & "")
            lastDate = modCommon.getDate(row("lastymd"), Date.MinValue)
            days = CInt((modCommon.getDate(ymd, Date.Today) - lastDate).TotalDays)
            Dim period = CInt(Val(row("period") & ""))
            color = If(period > 0 AndAlso days >= period, Drawing.Color.Red, Drawing.Color.Blue)
            finds = "작성"
            Return True
        End Function
    End Class

    ''' <summary>A patient record written on the tablet app (a row of tabletpatient).</summary>
    Public Class TabletPatientModel
        Public Property Auto As Long
        Public Property Chart As String = ""
        Public Property Ymd As String = ""
        Public Property Kind As String = ""
        Public Property Update As String = ""
    End Class

    Public Class TabletPatientData

        Friend Shared Function GetListOf(Of T As {TabletPatientModel, New})(columns As String, condition As String) As List(Of T)
            Return ModelDb.MapList(Of T)(ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM tabletpatient WHERE 1 = 1 " & If(condition, "") & " ORDER BY tp_ymd DESC, tp_auto"))
        End Function
    End Class

    Public Class TabletImageData
        ''' <summary>The page images of a tablet record, in page order.</summary>
        Public Shared Function GetImagesByTpAuto(tpAuto As Double) As List(Of Image)
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT ti_image FROM tabletimage WHERE ti_tpauto = @auto ORDER BY ti_dup", "@auto", tpAuto)
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) modCommon.ImgLoad(TryCast(r("ti_image"), Byte()))).Where(Function(i) i IsNot Nothing).ToList()
        End Function
    End Class

End Namespace
