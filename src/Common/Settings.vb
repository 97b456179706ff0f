' Hospital settings (baselist), client settings (the client ini), user permissions (authnew) and the e-certificate checks.
Imports pelnodexVarSetup.clsVarSetup

Namespace Global.pelnodexModCommon

    ''' <summary>The hospital's settings in baselist: a row per item, bl_gubun the group, bl_code the item, bl_myung the value.</summary>
    Public Class BaseListR

        ''' <summary>
        ''' Each call runs one query and nothing is cached, so a changed setting is seen at once,
        ''' but every property read costs a round trip. A missing row, a NULL value or any error
        ''' gives "", and errors are also logged.
        ''' </summary>
        Friend Shared Function Value(group As String, item As String) As String
            Try
                Dim v = ModelDb.Scalar(modCommon.WSREC.DBDir, "SELECT bl_myung FROM baselist WHERE bl_gubun = @g AND bl_code = @c LIMIT 1", "@g", group, "@c", item)
                Return If(v Is Nothing, "", Trim(CStr(v)))
            Catch ex As Exception
                modCommon.ErrLog2("baselist " & group & "/" & item & ": " & ex.Message)
                Return ""
            End Try
        End Function

        Friend Shared Function Flag(group As String, item As String) As Boolean
            ' "1", "Y" and "TRUE" in any case count as on. An empty or unreadable value counts as
            ' off.
            Dim v = UCase(Value(group, item))
            Return v = "1" OrElse v = "Y" OrElse v = "TRUE"
        End Function

        ''' <summary>EMR form settings (an instance too, for callers that read them in a With block).</summary>
        Public Shared ReadOnly EMR서식 As New EMR서식Values
        Public Class EMR서식Values
            Public Shared ReadOnly Property 작성일시표시 As Boolean
                Get
                    Return Flag("EMR서식", "작성일시표시")
                End Get
            End Property
            ''' <summary>Years back the form lists look (1 when not set).</summary>
            Public Shared ReadOnly Property 서식리스트조회년도 As Integer
                Get
                    ' Val reads the leading number, and CInt rounds half to even. "3" gives 3,
                    ' "2.5" gives 2 and "2.6" gives 3. An empty value, "abc", "0" or "-2" gives 0
                    ' or less and so becomes 1.
                    Dim n = CInt(Val(Value("EMR서식", "서식리스트조회년도")))
                    Return If(n <= 0, 1, n)
                End Get
            End Property
            Public Shared ReadOnly Property Web연동동의서서명사용연동 As Boolean
                Get
                    Return Flag("EMR서식", "Web연동동의서서명사용연동")
                End Get
            End Property
            Public Shared ReadOnly Property 서식등록출력시저장 As Boolean
                Get
                    Return Flag("EMR서식", "서식등록출력시저장")
                End Get
            End Property
            ''' <summary>Height ratio of the click conversion (1 when not set).</summary>
            Public Shared ReadOnly Property new클릭변환높이비율 As Double
                Get
                    ' "0.8" gives 0.8, while "", "0" or text gives 0 and so becomes 1.
                    Dim v = Val(Value("EMR서식", "new클릭변환높이비율"))
                    Return If(v <= 0, 1, v)
                End Get
            End Property
        End Class

        ''' <summary>E-certificate settings.</summary>
        Public Class EMR인증
            Public Shared ReadOnly Property 사용 As Boolean
                Get
                    Return Flag("EMR인증", "사용")
                End Get
            End Property
        End Class

        ''' <summary>The six patient-state labels (index 1 to 6; index 0 unused).</summary>
        Public Shared ReadOnly Property PStateArr As String()
            Get
                ' The array is declared with upper bound 6, giving slots 0 to 6. Each label is its
                ' own query, with item codes "1" to "6", so one property read runs six queries. A
                ' missing label is "".
                Dim a(6) As String
                a(0) = ""
                For i = 1 To 6
                    a(i) = Value("환자상태", CStr(i))
                Next
                Return a
            End Get
        End Property
    End Class

    ''' <summary>Client settings kept in the client ini, section SETTINGS.</summary>
    Public Class SettingsBase(Of T)
        ''' <summary>
        ''' A missing or empty key returns Nothing, which is the default of T: Nothing for String
        ''' and False for Boolean. Any other text goes through ModelDb.ConvertTo, so "Y" read as
        ''' Boolean gives True.
        ''' </summary>
        Public Shared Function GetValue(key As String) As T
            Dim s = modCommon.IniFile_Read(modCommon.ClientSetupFile, "SETTINGS", key, "")
            If s = "" Then Return Nothing
            Return CType(ModelDb.ConvertTo(s, GetType(T)), T)
        End Function

        Public Shared Sub SetValue(key As String, value As T)
            Dim s As String
            If TypeOf value Is Boolean Then
                ' Booleans are stored as "1" or "0", which ConvertTo reads back as True or False.
                ' Nothing is stored as "", which GetValue then turns back into the default.
                s = If(CBool(CObj(value)), "1", "0")
            Else
                s = If(value Is Nothing, "", CStr(CObj(value)))
            End If
            modCommon.IniFile_Write(modCommon.ClientSetupFile, "SETTINGS", key, s)
        End Sub
    End Class

    Public Class SettingsText
        Public Shared Property 스캔실행파일 As String
            Get
                ' The coalesce makes a missing or empty key read as "" rather than Nothing. The
                ' same pattern is used by the other text settings.
                Return If(SettingsBase(Of String).GetValue("스캔실행파일"), "")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("스캔실행파일", value)
            End Set
        End Property
        Public Shared Property 스캔폴더 As String
            Get
                Return If(SettingsBase(Of String).GetValue("스캔폴더"), "")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("스캔폴더", value)
            End Set
        End Property
        Public Shared Property 기록지스캔_서식리스트정렬 As String
            Get
                Return If(SettingsBase(Of String).GetValue("기록지스캔_서식리스트정렬"), "")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("기록지스캔_서식리스트정렬", value)
            End Set
        End Property
    End Class

    Public Class SettingsBool
        Public Shared Property 스캔폴더사용 As Boolean
            Get
                ' A key that was never written reads as False.
                Return SettingsBase(Of Boolean).GetValue("스캔폴더사용")
            End Get
            Set(value As Boolean)
                SettingsBase(Of Boolean).SetValue("스캔폴더사용", value)
            End Set
        End Property
    End Class

    Partial Public Module modCommon
        ''' <summary>Whether the user may do <paramref name="action"/> (S search, I insert, U update, D delete, P print) in
        ''' program <paramref name="programName"/>, from the user's authnew row; a refusal is shown when asked.</summary>
        Public Function AuthChk(user As userRecord, programName As String, action As String, Optional showMessage As Boolean = False) As Boolean
            Dim col As String
            ' The action is trimmed and uppercased, so " s " maps to auth_select, and any other
            ' letter checks auth_auth. col is always one of these six fixed names, which is why it
            ' can be joined into the SQL text.
            Select Case UCase(Trim(action))
                Case "S" : col = "auth_select"
                Case "I" : col = "auth_insert"
                Case "U" : col = "auth_update"
                Case "D" : col = "auth_delete"
                Case "P" : col = "auth_print"
                Case Else : col = "auth_auth"
            End Select
            Dim ok = False
            Try
                ' Rows of type "E" hold form rights, not program rights, so they are excluded
                ' here. If several rows match, LIMIT 1 takes the first one the server returns.
                Dim v = ModelDb.Scalar(WSREC.DBDir, "SELECT " & col & " FROM authnew WHERE auth_user = @id AND auth_promyung = @prog AND auth_gubun <> 'E' LIMIT 1",
                                       "@id", If(user.ID, ""), "@prog", If(programName, ""))
                ' Only "1" or "YES" in any case grants the right, so "Y" does not. A missing row,
                ' a NULL value or a query error leaves ok False.
                ok = v IsNot Nothing AndAlso (Trim(CStr(v)) = "1" OrElse UCase(Trim(CStr(v))) = "YES")
            Catch ex As Exception
                ErrLog2("AuthChk: " & ex.Message)
            End Try
            ' The refusal message appears only when the caller asked for it, so silent checks can
            ' be used to enable or disable controls.
            If Not ok AndAlso showMessage Then Msg("`" & programName & "` 사용 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return ok
        End Function
    End Module

    ''' <summary>Kinds of requests to the e-certificate service.</summary>
    Public Enum RequestKind
        EmrView
        ChartReportPrint
        서식저장요청
    End Enum

    ''' <summary>Stand-in for the e-certificate (digital signature) service of the hospital system, which cannot be
    ''' had here: with certification switched on it refuses what needs a certificate.</summary>
    Public Class clsCert
        ''' <summary>True only for a user the host has signed in with a certificate.</summary>
        Public Shared Function Permission(user As userRecord) As Boolean
            ' certYes comes from the host's sign-in. Check below clears it, so after Check this
            ' shows the message and returns False.
            If user.certYes Then Return True
            modCommon.Msg("인증서 로그인이 필요합니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End Function

        ''' <summary>Certificate sign-in: the service is not available, so the user stays without a certificate.</summary>
        Public Shared Sub Check(ByRef user As userRecord)
            ' The parameter is ByRef, so the caller's own record loses its certificate flag.
            user.certYes = False
            modCommon.ErrLog2("clsCert.Check: the certificate service is not available")
        End Sub

        ''' <summary>Sends a signing request for a saved record: not available here; logged and refused.</summary>
        Public Shared Function RequestE(user As userRecord, kind As SaveLogKind, request As RequestKind, key As Cert.RequestKey, mrfCode As String, mrfName As String) As Boolean
            ' The log line names the request kind, form code and record key. Every request is
            ' answered with False, so callers treat it as not sent.
            modCommon.ErrLog2("clsCert.RequestE " & request.ToString() & " " & mrfCode & " " & key.Auto & ": the certificate service is not available")
            Return False
        End Function
    End Class

    Public Class Cert
        ''' <summary>The record a signing request is about.</summary>
        Public Class RequestKey
            Public ReadOnly Property Auto As Double
            Public Sub New(auto As Double)
                Me.Auto = auto
            End Sub
        End Class

        ''' <summary>A check before viewing or printing a record: passes when certification is off, refuses otherwise
        ''' (the certificate service is not available).</summary>
        Public Class EMRCertCheck
            Public ReadOnly Property Kind As RequestKind
            Public Property code As String = ""
            Public Property saup As String = ""
            Public Property chart As String = ""
            Public Property ymd As String = ""
            Public Property eAuto As Double

            Public Sub New(kind As RequestKind)
                Me.Kind = kind
            End Sub

            ''' <summary>
            ''' With certification off, the check passes without a message. With it on, it shows a
            ''' message and refuses, whatever code, chart or date are set.
            ''' </summary>
            Public Function CertCheck() As Boolean
                If Not BaseListR.EMR인증.사용 Then Return True
                modCommon.Msg("인증서 확인을 할 수 없습니다.", MessageBoxButtons.OK, 1, "")
                Return False
            End Function
        End Class
    End Class

End Namespace

Namespace Global.welneLor

    ''' <summary>Per-user permissions in authnew (type "E": the forms a user may write).</summary>
    Public Module AuthNewRepository

        ''' <summary>
        ''' The order here must match both the order of the value tuples given to
        ''' authNewTableInsertE and the parameter order in authTableInsert.
        ''' </summary>
        Private Const AuthCols As String = "auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser, auth_etc1, auth_etc2, auth_etc3"

        ''' <summary>Replaces the user's rows of type E by the given value tuples (each "( … )" in the column order above).</summary>
        Public Sub authNewTableInsertE(valueTuples As List(Of String), userId As String)
            Dim db = pelnodexModCommon.modCommon.WSREC.DBDir
            ' The user's type E rows are deleted first, so an empty or Nothing list leaves the
            ' user with no form rights at all.
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand("DELETE FROM authnew WHERE auth_user = @id AND auth_gubun = 'E'", OpenOn(db))
                cmd.Parameters.AddWithValue("@id", If(userId, ""))
                cmd.ExecuteNonQuery()
            End Using
            If valueTuples Is Nothing OrElse valueTuples.Count = 0 Then Return
            ' All tuples go into one multi-row INSERT as text, so each must already be a complete
            ' "( … )" with sixteen values in AuthCols order.
            pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, "INSERT INTO authnew (" & AuthCols & ") VALUES " & String.Join(", ", valueTuples), db)
        End Sub

        Private Function OpenOn(db As String) As MySql.Data.MySqlClient.MySqlConnection
            Dim con = pelnodexModCommon.modCommon.myCon
            If con.State <> ConnectionState.Open Then con.Open()
            ' The database name is compared with case here, so a name that differs only in case
            ' also triggers ChangeDatabase.
            If Not String.IsNullOrEmpty(db) AndAlso con.Database <> db Then con.ChangeDatabase(db)
            Return con
        End Function

        Private Function Read(sql As String, ParamArray prms As Object()) As List(Of UserAuthModel)
            Dim list As New List(Of UserAuthModel)
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, OpenOn(pelnodexModCommon.modCommon.WSREC.DBDir))
                ' The parameters are name, value pairs read two at a time, and a trailing odd item
                ' is ignored.
                For i = 0 To prms.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prms(i)), prms(i + 1))
                Next
                Using dr = cmd.ExecuteReader()
                    While dr.Read()
                        Dim m As New UserAuthModel
                        ' Appending "" turns DBNull into "" before Trim, so every field of the
                        ' model ends up a string, never Nothing.
                        m.Index = Trim(dr("auth_index") & "")
                        m.User = Trim(dr("auth_user") & "")
                        m.ProCode = Trim(dr("auth_procode") & "")
                        m.ProMyung = Trim(dr("auth_promyung") & "")
                        m.Gubun = Trim(dr("auth_gubun") & "")
                        m.ProSeq = Trim(dr("auth_proseq") & "")
                        m.Auth = Trim(dr("auth_auth") & "")
                        m.Search = Trim(dr("auth_select") & "")
                        m.Insert = Trim(dr("auth_insert") & "")
                        m.Update = Trim(dr("auth_update") & "")
                        m.Delete = Trim(dr("auth_delete") & "")
                        m.Printed = Trim(dr("auth_print") & "")
                        m.InUser = Trim(dr("auth_inuser") & "")
                        m.Etc1 = Trim(dr("auth_etc1") & "")
                        m.Etc2 = Trim(dr("auth_etc2") & "")
                        m.Etc3 = Trim(dr("auth_etc3") & "")
                        ' oldAuth joins the six flags in this order. For example, "1", "1", "0",
                        ' "0", "0", "1" gives "110001".
                        m.oldAuth = m.Auth & m.Search & m.Insert & m.Update & m.Delete & m.Printed
                        list.Add(m)
                    End While
                End Using
            End Using
            Return list
        End Function

        ''' <summary>The user's rows of a type, to be deleted (and logged) by the caller.</summary>
        Public Function GetauthNewDelete(userId As String, type As String) As List(Of UserAuthModel)
            ' The rows come back ordered by auth_proseq, and a Nothing user or type is matched as
            ' "".
            Return Read("SELECT * FROM authnew WHERE auth_user = @id AND auth_gubun = @type ORDER BY auth_proseq", "@id", If(userId, ""), "@type", If(type, ""))
        End Function

        Public Sub authTableDelete(auth As UserAuthModel, type As String)
            ' Every row with the same user, program code and type is removed, whatever its
            ' auth_index.
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand("DELETE FROM authnew WHERE auth_user = @id AND auth_procode = @code AND auth_gubun = @type", OpenOn(pelnodexModCommon.modCommon.WSREC.DBDir))
                cmd.Parameters.AddWithValue("@id", If(auth.User, ""))
                cmd.Parameters.AddWithValue("@code", If(auth.ProCode, ""))
                cmd.Parameters.AddWithValue("@type", If(type, ""))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub authTableInsert(auth As UserAuthModel, type As String)
            ' REPLACE first deletes any row that collides on a primary or unique key and then
            ' inserts, so the same call both adds and overwrites.
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand("REPLACE INTO authnew (" & AuthCols & ") VALUES (@index, @user, @code, @myung, @type, @seq, @auth, @sel, @ins, @upd, @del, @prt, @inuser, @e1, @e2, @e3)",
                                                                 OpenOn(pelnodexModCommon.modCommon.WSREC.DBDir))
                With cmd.Parameters
                    ' A Nothing index is stored as "1". The sequence goes through Val, so "" gives
                    ' 0 and "12abc" gives 12.
                    .AddWithValue("@index", If(auth.Index, "1")) : .AddWithValue("@user", If(auth.User, "")) : .AddWithValue("@code", If(auth.ProCode, ""))
                    .AddWithValue("@myung", If(auth.ProMyung, "")) : .AddWithValue("@type", If(type, "")) : .AddWithValue("@seq", Val(auth.ProSeq))
                    .AddWithValue("@auth", If(auth.Auth, "")) : .AddWithValue("@sel", If(auth.Search, "")) : .AddWithValue("@ins", If(auth.Insert, ""))
                    .AddWithValue("@upd", If(auth.Update, "")) : .AddWithValue("@del", If(auth.Delete, "")) : .AddWithValue("@prt", If(auth.Printed, ""))
                    .AddWithValue("@inuser", If(auth.InUser, "")) : .AddWithValue("@e1", If(auth.Etc1, "")) : .AddWithValue("@e2", If(auth.Etc2, "")) : .AddWithValue("@e3", If(auth.Etc3, ""))
                End With
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Reads the user's name, department and doctor's room from member into the record, ahead of the
        ''' permission checks of program <paramref name="programName"/>.</summary>
        Public Sub authReadFromID(ByRef user As pelnodexVarSetup.clsVarSetup.userRecord, programName As String)
            ' With no user ID nothing is read. Only fields that are still empty are filled, so
            ' values the caller already set are kept.
            If String.IsNullOrEmpty(user.ID) Then Return
            Try
                ' On a failed lookup the error is logged with the program name, and any fields not
                ' yet filled stay as they were.
                Dim m = pelnodexModCommon.MemberData.GetModel(user.ID, "user_id, user_name, user_bu, user_part, user_jinchal", Nothing)
                If String.IsNullOrEmpty(user.Name) Then user.Name = m.name
                If String.IsNullOrEmpty(user.Bu) Then user.Bu = m.bu
                If String.IsNullOrEmpty(user.Part) Then user.Part = m.part
                If String.IsNullOrEmpty(user.Jinchal) Then user.Jinchal = m.jinchal
            Catch ex As Exception
                pelnodexModCommon.modCommon.ErrLog2("authReadFromID " & programName & ": " & ex.Message)
            End Try
        End Sub

    End Module

End Namespace
