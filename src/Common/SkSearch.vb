' Diagnosis (상병) search: the model and the controller behind the search control.

Namespace Global.welneLor

    ''' <summary>A diagnosis code with its Korean and English names and the date it starts from.</summary>
    Public Class SkSearchModel
        Public Property Code As String = ""
        Public Property KorMyung As String = ""
        Public Property EngMyung As String = ""
        Public Property Ymd As String = ""
    End Class

    ''' <summary>Loads the control's list when it asks: every code (the newest entry of each), or the patient's own
    ''' diagnoses from the order history of the chart.</summary>
    Public Class SKSearchController
        Private ReadOnly _view As ISkSearchControl

        Public Sub New(view As ISkSearchControl)
            _view = view
            AddHandler _view.OnSearch, AddressOf Search
        End Sub

        Public Sub Search()
            Dim info = _view.Info
            If info Is Nothing Then Return
            _view.LoadList(If(_view.SearchAllSk, GetAll(info), GetPatients(info)))
        End Sub

        Private Shared Function Db() As String
            Return pelnodexModCommon.modCommon.WSREC.DBDir
        End Function

        Private Shared Function GetAll(info As InfoDto) As List(Of SkSearchModel)
            Dim t = info.SkTable
            Dim dt = pelnodexModCommon.ModelDb.Query(Db(),
                "SELECT a.sk_code, a.sk_kormyung, a.sk_myung, a.sk_ymd FROM " & t & " a " &
                "INNER JOIN (SELECT sk_code, IFNULL(MAX(sk_ymd), '') sk_ymd FROM " & t & " WHERE sk_ymd <= @ymd GROUP BY sk_code) b " &
                "ON a.sk_code = b.sk_code AND a.sk_ymd = b.sk_ymd ORDER BY a.sk_code", "@ymd", If(info.Ymd, "99999999"))
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) New SkSearchModel With {
                .Code = Trim(r("sk_code") & ""), .KorMyung = Trim(r("sk_kormyung") & ""),
                .EngMyung = Trim(r("sk_myung") & ""), .Ymd = Trim(r("sk_ymd") & "")}).ToList()
        End Function

        Private Shared Function GetPatients(info As InfoDto) As List(Of SkSearchModel)
            ' A chart with no orders yet has no history table: it is made from its template, so the list is empty.
            pelnodexModCommon.modCommon.TableExist(pelnodexModCommon.modCommon.myCon, "dd", Db(), info.DdTable, create:=True)
            Dim sql = "SELECT dd_code, dd_myung, dd_ymd FROM " & info.DdTable &
                      " WHERE dd_saup = @saup AND dd_weibgu = @weibgu AND dd_chart = @chart AND dd_jinchal <> '' AND dd_gubun = 'C' AND dd_ymd <= @ymd "
            If info.Weibgu = "1" AndAlso Not String.IsNullOrEmpty(info.IbYmd) Then sql &= "AND dd_ymd >= @ibymd "
            sql &= "ORDER BY LEFT(dd_ymd, 6) DESC, dd_ymd, dd_dup"
            Dim dt = pelnodexModCommon.ModelDb.Query(Db(), sql, "@saup", If(info.Saup, ""), "@weibgu", If(info.Weibgu, ""), "@chart", If(info.Chart, ""),
                                                     "@ymd", If(info.Ymd, ""), "@ibymd", If(info.IbYmd, ""))
            Dim list As New List(Of SkSearchModel)
            For Each r As DataRow In dt.Rows
                Dim m As New SkSearchModel With {.Code = Trim(r("dd_code") & ""), .KorMyung = Trim(r("dd_myung") & ""), .Ymd = Trim(r("dd_ymd") & "")}
                Dim sk = pelnodexModCommon.SkData.GetModel(info.SkTable, "sk_kormyung, sk_myung",
                                                           "AND sk_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(m.Code) & "' ORDER BY sk_ymd DESC")
                If m.KorMyung = "" Then m.KorMyung = sk.kormyung
                m.EngMyung = If(sk.myung = "", m.KorMyung, sk.myung)
                list.Add(m)
            Next
            Return list
        End Function
    End Class

End Namespace
