' Deficiency (미완료) records: the form kinds and their items, what a written form filled in, and the check of discharged patients.

Namespace Global.pelnodexModCommon

    ''' <summary>A deficiency form kind (a row of incompleteul) with its items.</summary>
    Public Class IncompleteUlModel
        Public Property Title As String = ""
        Public Property Auth As Integer
        Public Property Dup As Integer
        Public Property LiList As New List(Of IncompleteLiModel)

        Public Sub Save()
            ModelDb.Execute("emr", "REPLACE INTO incompleteul (iu_title, iu_auth, iu_dup) VALUES (@t, @a, @d)", "@t", If(Title, ""), "@a", Auth, "@d", Dup)
        End Sub

        Public Shared Sub DeleteAll()
            ModelDb.Execute("emr", "DELETE FROM incompleteul")
        End Sub

        Public Shared Function GetTitles() As List(Of String)
            Return ModelDb.Query("emr", "SELECT iu_title FROM incompleteul ORDER BY iu_dup, iu_title").Rows.Cast(Of DataRow).Select(Function(r) Trim(r(0) & "")).ToList()
        End Function

        ''' <summary>All kinds in order, each with its items.</summary>
        Public Shared Function GetList() As List(Of IncompleteUlModel)
            Dim uls = ModelDb.MapList(Of IncompleteUlModel)(ModelDb.Query("emr", "SELECT iu_title, iu_auth, iu_dup FROM incompleteul ORDER BY iu_dup, iu_title"))
            Dim lis = ModelDb.MapList(Of IncompleteLiModel)(ModelDb.Query("emr", "SELECT il_ultitle, il_kind, il_dup FROM incompleteli ORDER BY il_dup, il_kind")).ToLookup(Function(x) x.UlTitle)
            For Each ul In uls
                ul.LiList = lis(ul.Title).ToList()
            Next
            Return uls
        End Function
    End Class

    ''' <summary>An item of a deficiency form kind (a row of incompleteli).</summary>
    Public Class IncompleteLiModel
        Public Property UlTitle As String = ""
        Public Property Kind As String = ""
        Public Property Dup As Integer

        Public Sub Save()
            ModelDb.Execute("emr", "REPLACE INTO incompleteli (il_ultitle, il_kind, il_dup) VALUES (@t, @k, @d)", "@t", If(UlTitle, ""), "@k", If(Kind, ""), "@d", Dup)
        End Sub

        Public Shared Sub Delete(ulTitle As String)
            ModelDb.Execute("emr", "DELETE FROM incompleteli WHERE il_ultitle = @t", "@t", If(ulTitle, ""))
        End Sub

        Public Shared Function GetKinds(ulTitle As String) As List(Of String)
            Return ModelDb.Query("emr", "SELECT il_kind FROM incompleteli WHERE il_ultitle = @t ORDER BY il_dup, il_kind", "@t", If(ulTitle, "")).
                Rows.Cast(Of DataRow).Select(Function(r) Trim(r(0) & "")).ToList()
        End Function
    End Class

    ''' <summary>The deficiency record of a written form (a row of incompletedtul): chart, date, kind and form.</summary>
    Public Class IncompleteDtUlModel
        Public Property Auto As Long
        Public Property Chart As String = ""
        Public Property Ymd As String = ""
        Public Property Title As String = ""
        Public Property Mrfcode As String = ""
        Public Property DtLiList As New List(Of IncompleteDtLiModel)

        ''' <summary>The key of the record with this chart, date, kind and form (0 when none).</summary>
        Public Function GetAuto() As Long
            Dim v = ModelDb.Scalar("emr", "SELECT idu_auto FROM incompletedtul WHERE idu_chart = @c AND idu_ymd = @y AND idu_title = @t AND idu_mrfcode = @m LIMIT 1",
                                   "@c", If(Chart, ""), "@y", If(Ymd, ""), "@t", If(Title, ""), "@m", If(Mrfcode, ""))
            Return If(v Is Nothing, 0, CLng(v))
        End Function

        ''' <summary>Writes the record once; <see cref="Auto"/> is its key afterwards.</summary>
        Public Sub Save()
            Auto = GetAuto()
            If Auto <> 0 Then Return
            Auto = ModelDb.Insert("emr", "INSERT INTO incompletedtul (idu_chart, idu_ymd, idu_title, idu_mrfcode) VALUES (@c, @y, @t, @m)",
                                  "@c", If(Chart, ""), "@y", If(Ymd, ""), "@t", If(Title, ""), "@m", If(Mrfcode, ""))
        End Sub

        Public Shared Sub Delete(auto As Long)
            ModelDb.Execute("emr", "DELETE FROM incompletedtul WHERE idu_auto = @a", "@a", auto)
        End Sub

        ''' <summary>The records of a chart written from the admission to the discharge (to today when still admitted).</summary>
        Public Shared Function GetList(chart As String, ibymd As String, teymd As String) As List(Of IncompleteDtUlModel)
            Return ModelDb.MapList(Of IncompleteDtUlModel)(ModelDb.Query("emr",
                "SELECT idu_auto, idu_chart, idu_ymd, idu_title, idu_mrfcode FROM incompletedtul WHERE idu_chart = @c AND idu_ymd >= @s AND idu_ymd <= @e ORDER BY idu_ymd, idu_auto",
                "@c", If(chart, ""), "@s", If(ibymd, ""), "@e", If(String.IsNullOrEmpty(teymd), "99999999", teymd)))
        End Function
    End Class

    ''' <summary>An item a written form filled in (a row of incompletedtli): text or image.</summary>
    Public Class IncompleteDtLiModel
        Public Property Auto As Long
        Public Property Dulauto As Long
        Public Property Kind As String = ""
        Public Property Text As String
        Public Property Blob As Byte()

        Public Sub Save()
            Auto = ModelDb.Insert("emr", "INSERT INTO incompletedtli (idl_dulauto, idl_kind, idl_text, idl_blob) VALUES (@d, @k, @t, @b)",
                                  "@d", Dulauto, "@k", If(Kind, ""), "@t", Text, "@b", Blob)
        End Sub

        Public Shared Sub Delete(dulAuto As Long)
            ModelDb.Execute("emr", "DELETE FROM incompletedtli WHERE idl_dulauto = @d", "@d", dulAuto)
        End Sub

        Public Shared Function GetList(dulAutoes As IEnumerable(Of Long)) As List(Of IncompleteDtLiModel)
            Dim keys = If(dulAutoes, Enumerable.Empty(Of Long)()).Distinct().ToList()
            If keys.Count = 0 Then Return New List(Of IncompleteDtLiModel)
            Dim names = keys.Select(Function(k, i) "@k" & i).ToList()
            Dim prms = keys.SelectMany(Function(k, i) New Object() {"@k" & i, k}).ToArray()
            Return ModelDb.MapList(Of IncompleteDtLiModel)(ModelDb.Query("emr",
                "SELECT idl_auto, idl_dulauto, idl_kind, idl_text, idl_blob FROM incompletedtli WHERE idl_dulauto IN (" & String.Join(", ", names) & ") ORDER BY idl_auto", prms))
        End Function
    End Class

    ''' <summary>Which cell of a form holds which deficiency item (table incompletefield).</summary>
    Public Class EmrFieldModel
        ''' <summary>Item kind → (row, column) of the form's cells marked as deficiency items.</summary>
        Public Shared Function GetRowColDictOfIncomplete(mrfCode As String) As Dictionary(Of String, Tuple(Of Integer, Integer))
            Dim d As New Dictionary(Of String, Tuple(Of Integer, Integer))
            Dim dt = ModelDb.Query("emr", "SELECT icf_kind, icf_row, icf_col FROM incompletefield WHERE icf_mrfcode = @m ORDER BY icf_kind", "@m", If(mrfCode, ""))
            For Each r As DataRow In dt.Rows
                Dim k = Trim(r("icf_kind") & "")
                If k <> "" AndAlso Not d.ContainsKey(k) Then d(k) = Tuple.Create(CInt(r("icf_row")), CInt(r("icf_col")))
            Next
            Return d
        End Function

        ''' <summary>Replaces the form's deficiency item cells.</summary>
        Public Shared Sub SaveRowColOfIncomplete(mrfCode As String, items As Dictionary(Of String, Tuple(Of Integer, Integer)))
            ModelDb.Execute("emr", "DELETE FROM incompletefield WHERE icf_mrfcode = @m", "@m", If(mrfCode, ""))
            If items Is Nothing Then Return
            For Each kv In items
                ModelDb.Execute("emr", "INSERT INTO incompletefield (icf_mrfcode, icf_kind, icf_row, icf_col) VALUES (@m, @k, @r, @c)",
                                "@m", mrfCode, "@k", kv.Key, "@r", kv.Value.Item1, "@c", kv.Value.Item2)
            Next
        End Sub
    End Class

    Public Class ItData
        ''' <summary>One admission row of it (the caller's columns and "AND …" condition).</summary>
        Public Shared Function GetModel(columns As String, condition As String) As Global.welneLor.ItModel
            Dim dt = ModelDb.Query(modCommon.WSREC.DBDir, "SELECT " & ModelDb.Cols(columns) & " FROM it WHERE 1 = 1 " & If(condition, "") & " LIMIT 1")
            If dt.Rows.Count = 0 Then Return New Global.welneLor.ItModel
            Return Global.welneLor.ItModel.FromRow(dt.Rows(0))
        End Function
    End Class

End Namespace

Namespace Global.welneLor

    ''' <summary>Which kind of deficiency base data a screen edits.</summary>
    Public Enum IncompleteBaseKind
        서식종류
        세부항목
    End Enum

    ''' <summary>An admission of a patient (it). A structure: "no patient chosen" is its empty value, whose chart is Nothing.</summary>
    Public Structure ItModel
        Public Property chart As String
        Public Property suname As String
        Public Property sex As String
        Public Property birthday As String
        Public Property ibymd As String
        Public Property teymd As String

        ''' <summary>An admission from a row of it (the it_ columns it holds).</summary>
        Friend Shared Function FromRow(row As DataRow) As ItModel
            Dim text = Function(col As String) If(row.Table.Columns.Contains(col), Trim(row(col) & ""), Nothing)
            Return New ItModel With {.chart = text("it_chart"), .suname = text("it_suname"), .sex = text("it_sex"),
                                     .birthday = text("it_birthday"), .ibymd = text("it_ibymd"), .teymd = text("it_teymd")}
        End Function

        ''' <summary>The patients discharged between the two dates, each with its deficiency check (an empty one when none).</summary>
        Public Shared Function GetTewonList(fromYmd As String, toYmd As String) As List(Of (it As ItModel, ic As IncompleteModel))
            Dim db = pelnodexModCommon.modCommon.WSREC.DBDir
            Dim its = pelnodexModCommon.ModelDb.Query(db,
                "SELECT it_chart, it_suname, it_sex, it_birthday, it_ibymd, it_teymd FROM it WHERE it_teymd <> '' AND it_teymd >= @s AND it_teymd <= @e ORDER BY it_teymd, it_chart",
                "@s", If(fromYmd, ""), "@e", If(toYmd, "")).Rows.Cast(Of DataRow).Select(Function(r) FromRow(r)).ToList()
            Dim result As New List(Of (it As ItModel, ic As IncompleteModel))
            For Each it In its
                result.Add((it, IncompleteModel.GetModel(it.chart, it.ibymd)))
            Next
            Return result
        End Function
    End Structure

    ''' <summary>The deficiency check of an admission (a row of incomplete): staff and doctor confirmations.</summary>
    Public Class IncompleteModel
        Public Property Auto As Long
        Public Property Chart As String = ""
        Public Property Ibymd As String = ""
        Public Property User As String = ""
        Public Property Chk As String = ""
        Public Property Docuser As String = ""
        Public Property Docchk As String = ""
        Public Property Memo As String = ""

        Public Shared Function GetModel(chart As String, ibymd As String) As IncompleteModel
            Dim dt = pelnodexModCommon.ModelDb.Query("emr", "SELECT ic_auto, ic_chart, ic_ibymd, ic_user, ic_chk, ic_docuser, ic_docchk, ic_memo FROM incomplete WHERE ic_chart = @c AND ic_ibymd = @i LIMIT 1",
                                                     "@c", If(chart, ""), "@i", If(ibymd, ""))
            Dim m As New IncompleteModel With {.Chart = If(chart, ""), .Ibymd = If(ibymd, "")}
            If dt.Rows.Count > 0 Then pelnodexModCommon.ModelDb.Fill(m, dt.Rows(0))
            Return m
        End Function

        ''' <summary>Writes the check (a new row when Auto is 0).</summary>
        Public Sub Save()
            If Auto = 0 Then
                Auto = pelnodexModCommon.ModelDb.Insert("emr", "INSERT INTO incomplete (ic_chart, ic_ibymd, ic_user, ic_chk, ic_docuser, ic_docchk, ic_memo, ic_updatedate) VALUES (@c, @i, @u, @k, @du, @dk, @m, @t)",
                    "@c", Chart, "@i", Ibymd, "@u", User, "@k", Chk, "@du", Docuser, "@dk", Docchk, "@m", Memo, "@t", Format(Now, "yyyyMMddHHmmss"))
            Else
                pelnodexModCommon.ModelDb.Execute("emr", "UPDATE incomplete SET ic_user = @u, ic_chk = @k, ic_docuser = @du, ic_docchk = @dk, ic_memo = @m, ic_updatedate = @t WHERE ic_auto = @a",
                    "@u", User, "@k", Chk, "@du", Docuser, "@dk", Docchk, "@m", Memo, "@t", Format(Now, "yyyyMMddHHmmss"), "@a", Auto)
            End If
        End Sub
    End Class

End Namespace
