' Chart form records (emrchartforms, its log emrlog.emrchartformslog) and their pages (emrf<code>, emrlog.emrflog<code>).
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon

    ''' <summary>What a log row records.</summary>
    Public Enum SaveLogKind
        EMR_차트폼
        EMR_차트폼_UPDATE
        Delete
    End Enum

    Friend Module LogKindText
        ''' <summary>The one-letter log mark: I(nsert), U(pdate), D(elete).</summary>
        Public Function LogMark(kind As SaveLogKind) As String
            Select Case kind
                Case SaveLogKind.EMR_차트폼_UPDATE : Return "U"
                Case SaveLogKind.Delete : Return "D"
                Case Else : Return "I"
            End Select
        End Function

        ''' <summary>Copies the rows of <paramref name="table"/> matched by the caller's condition into the log table, with mark, time and user
        ''' (a second copy of a row in the same second, where the log's key holds the time, replaces the mark and user).</summary>
        Public Sub CopyToLog(table As String, logTable As String, prefix As String, kind As SaveLogKind, userId As String, condition As String)
            Dim cols = ModelDb.Query("emr", "SELECT * FROM " & table & " LIMIT 0").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).
                Where(Function(n) Not n.StartsWith(prefix & "_log", StringComparison.OrdinalIgnoreCase)).ToList()
            Dim list = String.Join(", ", cols)
            ModelDb.Execute("emrlog", "INSERT INTO emrlog." & logTable & " (" & list & ", " & prefix & "_loggubun, " & prefix & "_logdatetime, " & prefix & "_loguser) " &
                                      "SELECT " & list & ", @mark, NOW(), @user FROM emr." & table & " WHERE 1 = 1 " & condition &
                                      " ON DUPLICATE KEY UPDATE " & prefix & "_loggubun = VALUES(" & prefix & "_loggubun), " & prefix & "_loguser = VALUES(" & prefix & "_loguser)",
                            "@mark", LogMark(kind), "@user", If(userId, ""))
        End Sub
    End Module

    ''' <summary>One written chart form (a row of emrchartforms) with the patient and form values the screens carry along.</summary>
    Public Class EMRChartFormsModel
        Public Property Auto As Double
        Public Property Saup As String = ""
        Public Property Weibgu As String = ""
        Public Property Chart As String = ""
        Public Property Yuhyung As String = ""
        Public Property Jinchal As String = ""
        Public Property Ymd As String = ""
        Public Property mrfCode As String = ""
        Public Property mrfName As String = ""
        Public Property mrfLClass As String = ""
        Public Property mrfMClass As String = ""
        Public Property mrfSClass As String = ""
        ''' <summary>Kind of form (from ecf_etc2 / mrf_kind).</summary>
        Public Property mrfKind As String = ""
        ''' <summary>Scan image type (from ecf_etc1 / mrf_etc2).</summary>
        Public Property mrfScanType As String = ""
        Public Property Suname As String = ""
        Public Property Sex As String = ""
        Public Property Nai As String = ""
        Public Property Gaewol As String = ""
        Public Property Ibymd As String = ""
        Public Property Teymd As String = ""
        Public Property ibTime As String = ""
        Public Property teTime As String = ""
        Public Property BsCode As String = ""
        Public Property Username As String = ""
        Public Property insertDate As String = ""
        Public Property SaveDate As String = ""
        Public Property eSign As String = ""
        Public Property eSignKey As String = ""
        Public Property eSignPath As String = ""
        Public Property SignDate As String = ""
        Public Property XmlPath As String = ""
        Public Property Xml As String = ""
        ''' <summary>The record's format mark. Shared, and with optional arguments, because files that import this class
        ''' still call VB's Format(value, style) by that name: with a value it formats it like Strings.Format.</summary>
        Public Shared Property Format(Optional expression As Object = Nothing, Optional style As String = "") As String
            Get
                If expression Is Nothing Then Return _format
                Return Strings.Format(expression, style)
            End Get
            Set(v As String)
                _format = v
            End Set
        End Property
        Private Shared _format As String = ""
        Public Property Computer As String = ""
        Public Property Etc1 As String = ""
        Public Property Etc2 As String = ""
        ''' <summary>"2" when the stored pages are compressed.</summary>
        Public Property Etc3 As String = ""
        ''' <summary>"1" when the form is marked complete.</summary>
        Public Property Etc4 As String = ""
        Public Property Etc5 As String = ""
        ' patient's personal record
        Public Property Jumin As String = ""
        Public Property Saupkiho As String = ""
        Public Property SaupName As String = ""
        Public Property Post As String = ""
        Public Property Juso As String = ""
        Public Property Bunji As String = ""
        Public Property YuhyungName As String = ""
        Public Property Piboname As String = ""
        Public Property PiboJumin As String = ""
        Public Property Fymd As String = ""
        Public Property Jungno As String = ""
        Public Property Jongbl As String = ""
        Public Property JongName As String = ""
        Public Property Kwangye As String = ""
        Public Property Tel As String = ""
        Public Property HpTel As String = ""
        ' form settings
        Public Property YeonNO As String = ""
        Public Property YuhyoGubun As String = ""
        Public Property YuhyoSDate As Date
        Public Property YuhyoEDate As Date
        Public Property OnedayOverlab As String = ""
        Public Property AllowCellOverFlow As Boolean
        Public Property IncompleteTitle As String = ""
        ' screen state
        Public Property complete As String = ""
        Public Property imageExists As Boolean
        Public Property fileLength As Long
        Public Property AppKind As String = ""
        Public Property kind As String = ""
        ' log rows
        Public Property LogAuto As Double
        Public Property LogDatetime As Date
        Public Property LogGubun As String = ""

        Public Sub New()
        End Sub

        ''' <summary>A model from a row holding ecf_ columns (other columns are ignored).</summary>
        Public Sub New(row As DataRow)
            Dim t = row.Table
            For Each c As DataColumn In t.Columns
                Dim n = c.ColumnName.ToLowerInvariant()
                If Not n.StartsWith("ecf_") OrElse n.StartsWith("ecf_log") Then Continue For
                Dim p = GetType(EMRChartFormsModel).GetProperty(n.Substring(4), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
                If p IsNot Nothing AndAlso p.CanWrite Then p.SetValue(Me, ModelDb.ConvertTo(row(c), p.PropertyType))
            Next
            mrfKind = Etc2
            mrfScanType = Etc1
        End Sub

        ''' <summary>A record model made by the data classes. It is made as the cspModCommon twin of this class, so that
        ''' it can be handed back through a variable of either name.</summary>
        Friend Shared Function FromRow(row As DataRow) As EMRChartFormsModel
            If row Is Nothing Then Return New Global.cspModCommon.EMRChartFormsModel
            Return New Global.cspModCommon.EMRChartFormsModel(row)
        End Function
    End Class

    ''' <summary>Reads and removes chart form records.</summary>
    Public Class EMRChartFormsData

        ''' <summary>The key of the chart form written for the patient, date and form (0 when none). With a model whose
        ''' form has a validity period (YuhyoGubun &gt; 0), any record inside that period counts.</summary>
        Public Shared Function GetAuto(saup As String, chart As String, ymd As String, mrfCode As String, yuhyung As String, jinchal As String,
                                       Optional ecfKey As EMRChartFormsModel = Nothing) As Double
            Dim sql = "SELECT ecf_auto FROM emrchartforms WHERE ecf_chart = @chart AND ecf_mrfcode = @code "
            If Not String.IsNullOrEmpty(saup) Then sql &= "AND ecf_saup = @saup "
            Dim fromYmd = ymd, toYmd = ymd
            If ecfKey IsNot Nothing AndAlso Val(ecfKey.YuhyoGubun) > 0 AndAlso ecfKey.YuhyoSDate <> Date.MinValue Then
                fromYmd = ecfKey.YuhyoSDate.ToString("yyyyMMdd")
                toYmd = ecfKey.YuhyoEDate.ToString("yyyyMMdd")
            End If
            sql &= "AND ecf_ymd >= @from AND ecf_ymd <= @to ORDER BY ecf_ymd DESC, ecf_auto DESC LIMIT 1"
            Dim v = ModelDb.Scalar("emr", sql, "@chart", If(chart, ""), "@code", If(mrfCode, ""), "@saup", If(saup, ""), "@from", If(fromYmd, ""), "@to", If(toYmd, ""))
            Return If(v Is Nothing, 0, CDbl(v))
        End Function

        ''' <summary>One record by key (or, with key 0, by patient, date and form), from the log table when asked.</summary>
        Public Shared Function GetModel(auto As Long, saup As String, chart As String, ymd As String, mrfCode As String, yuhyung As String, jinchal As String,
                                        columns As String, condition As String, Optional readLog As Boolean = False, Optional logAuto As Long = 0) As EMRChartFormsModel
            Dim table = If(readLog, "emrlog.emrchartformslog", "emrchartforms")
            Dim sql = "SELECT " & ModelDb.Cols(columns) & " FROM " & table & " WHERE 1 = 1 "
            Dim prms As New List(Of Object)
            If auto <> 0 Then
                sql &= "AND ecf_auto = @auto " : prms.AddRange({"@auto", auto})
            Else
                If Not String.IsNullOrEmpty(saup) Then sql &= "AND ecf_saup = @saup " : prms.AddRange({"@saup", saup})
                If Not String.IsNullOrEmpty(chart) Then sql &= "AND ecf_chart = @chart " : prms.AddRange({"@chart", chart})
                If Not String.IsNullOrEmpty(ymd) Then sql &= "AND ecf_ymd = @ymd " : prms.AddRange({"@ymd", ymd})
                If Not String.IsNullOrEmpty(mrfCode) Then sql &= "AND ecf_mrfcode = @code " : prms.AddRange({"@code", mrfCode})
                If Not String.IsNullOrEmpty(yuhyung) Then sql &= "AND ecf_yuhyung = @yuhyung " : prms.AddRange({"@yuhyung", yuhyung})
                If Not String.IsNullOrEmpty(jinchal) Then sql &= "AND ecf_jinchal = @jinchal " : prms.AddRange({"@jinchal", jinchal})
            End If
            If readLog AndAlso logAuto <> 0 Then sql &= "AND ecf_logauto = @logauto " : prms.AddRange({"@logauto", logAuto})
            sql &= If(condition, "") & " LIMIT 1"
            Dim dt = ModelDb.Query("emr", sql, prms.ToArray())
            If dt.Rows.Count = 0 Then Return EMRChartFormsModel.FromRow(Nothing)
            Dim m = EMRChartFormsModel.FromRow(dt.Rows(0))
            If readLog Then
                If dt.Columns.Contains("ecf_logauto") Then m.LogAuto = ModelDb.ConvertTo(dt.Rows(0)("ecf_logauto"), GetType(Double))
                If dt.Columns.Contains("ecf_logdatetime") Then m.LogDatetime = ModelDb.ConvertTo(dt.Rows(0)("ecf_logdatetime"), GetType(Date))
                If dt.Columns.Contains("ecf_loggubun") Then m.LogGubun = ModelDb.ConvertTo(dt.Rows(0)("ecf_loggubun"), GetType(String))
            End If
            Return m
        End Function

        ''' <summary>Copies the records matched by <paramref name="condition"/> (e.g. "AND ecf_auto = 5") to the log.</summary>
        Public Shared Sub SaveLog(kind As SaveLogKind, userId As String, condition As String)
            CopyToLog("emrchartforms", "emrchartformslog", "ecf", kind, userId, condition)
        End Sub

        Public Shared Function Delete(auto As Double, Optional condition As String = Nothing) As Integer
            Return ModelDb.Execute("emr", "DELETE FROM emrchartforms WHERE ecf_auto = @auto " & If(condition, ""), "@auto", auto)
        End Function
    End Class

    ''' <summary>One page of a written chart form (a row of emrf&lt;code&gt;).</summary>
    Public Class EMRF_Model
        Public Property dup As String = ""
        ''' <summary>Serial number text of the page.</summary>
        Public Property etc1 As String = ""
        Public Property file As Byte()
        Public Property image As Byte()
        Public Property xml As String = ""
        Public Property hasData As Boolean
    End Class

    ''' <summary>Reads, removes and logs the pages of a chart form.</summary>
    Public Class EMRF_Data

        Private Shared Function Table(mrfCode As String, readLog As Boolean) As String
            Dim code = New String(If(mrfCode, "").Where(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "_"c).ToArray())
            Return If(readLog, "emrlog.emrflog" & code, "emrf" & code)
        End Function

        ''' <summary>The pages of a record (all when <paramref name="dup"/> is 0); from the log table, the pages logged at or after the given time.</summary>
        Public Shared Function GetList(mrfCode As String, ecfAuto As Double, dup As Integer, chart As String, columns As String, orderBy As String,
                                       readLog As Boolean, logDatetime As Date) As List(Of EMRF_Model)
            Return GetListOf(Of EMRF_Model)(mrfCode, ecfAuto, dup, chart, columns, orderBy, readLog, logDatetime)
        End Function

        Friend Shared Function GetListOf(Of T As {EMRF_Model, New})(mrfCode As String, ecfAuto As Double, dup As Integer, chart As String, columns As String, orderBy As String,
                                       readLog As Boolean, logDatetime As Date) As List(Of T)
            Dim sql = "SELECT " & ModelDb.Cols(columns) & " FROM " & Table(mrfCode, readLog) & " WHERE emrf_ecfauto = @auto "
            Dim prms As New List(Of Object) From {"@auto", ecfAuto}
            If dup > 0 Then sql &= "AND emrf_dup = @dup " : prms.AddRange({"@dup", dup})
            If Not String.IsNullOrEmpty(chart) Then sql &= "AND emrf_chart = @chart " : prms.AddRange({"@chart", chart})
            If readLog AndAlso logDatetime <> Date.MinValue Then sql &= "AND emrf_logdatetime >= @logtime " : prms.AddRange({"@logtime", logDatetime})
            sql &= If(orderBy, "")
            Dim list = ModelDb.MapList(Of T)(ModelDb.Query("emr", sql, prms.ToArray()))
            list.ForEach(Sub(x) x.hasData = True)
            Return list
        End Function

        Public Shared Function GetModel(mrfCode As String, ecfAuto As Long, dup As Integer, chart As String, columns As String, orderBy As String) As EMRF_Model
            Dim list = GetList(mrfCode, ecfAuto, dup, chart, columns, If(orderBy, "ORDER BY emrf_dup") & " LIMIT 1", False, Date.MinValue)
            Return If(list.Count = 0, New EMRF_Model, list(0))
        End Function

        Public Shared Sub SaveLog(kind As SaveLogKind, mrfCode As String, userId As String, condition As String)
            Dim code = Table(mrfCode, False).Substring(4)
            CopyToLog("emrf" & code, "emrflog" & code, "emrf", kind, userId, condition)
        End Sub

        Public Shared Function Delete(mrfCode As String, ecfAuto As Double, Optional condition As String = Nothing) As Integer
            Return ModelDb.Execute("emr", "DELETE FROM " & Table(mrfCode, False) & " WHERE emrf_ecfauto = @auto " & If(condition, ""), "@auto", ecfAuto)
        End Function
    End Class

End Namespace
