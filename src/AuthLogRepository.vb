Imports MySql.Data.MySqlClient
Imports ConvenientLib.Common.Sqls
Imports pelnodexModCommon
Public Class AuthLogRepository
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns the value with quotes and backslashes escaped so it can sit inside a single-quoted
    ''' MySQL literal. Nothing passes through unchanged, and VB's &amp; joins Nothing as an empty
    ''' string, so such a field is written as ''.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(value)
    End Function

#Region "권한 log-->authlog Table Save"
    ''' <summary>
    ''' Builds and runs one REPLACE INTO authlog row from the model. inGubun fills auth_gubun and
    ''' gubun fills auth_type. If the row collides with an existing row on a unique key, REPLACE
    ''' swaps it in instead of failing.
    ''' </summary>
    Public Shared Sub authLogTableInsert(uaR As UserAuthModel, inGubun As String, Optional inDate As String = "", Optional gubun As String = "")
        Dim uaRm = uaR
        Dim saveSql As String


        ' A blank or whitespace-only inDate switches to the server clock below. Trim(Nothing) also
        ' gives "", so the default and Nothing behave the same way.
        If Trim(inDate) <> "" Then
            saveSql = " REPLACE INTO authlog "
            saveSql &= " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
            saveSql &= " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
            saveSql &= " VALUES ( "
            saveSql &= " '" & EscapeSql(inDate) & "', '" & EscapeSql(uaRm.User) & "', '" & EscapeSql(uaRm.ProCode) & "', '" & EscapeSql(uaRm.ProMyung) & "', '" & EscapeSql(gubun) & "', '" & EscapeSql(uaRm.ProSeq) & "', '" & EscapeSql(inGubun) & "', '" & EscapeSql(uaRm.Auth) & "', '" & EscapeSql(uaRm.Search) & "', '" & EscapeSql(uaRm.Insert) & "', '" & EscapeSql(uaRm.Update) & "', '" & EscapeSql(uaRm.Delete) & "', "
            saveSql &= " '" & EscapeSql(uaRm.Printed) & "', '" & EscapeSql(uaRm.InUser) & "', '" & EscapeSql(uaRm.Etc1) & "', '" & EscapeSql(uaRm.Etc2) & "', '" & EscapeSql(uaRm.Etc3) & "' ) "
            Call ModCommon.My_EXECUTE(ModCommon.myCon, saveSql, ModCommon.WSREC.DBDir)
        Else
            saveSql = " REPLACE INTO authlog "
            saveSql &= " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
            saveSql &= " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
            saveSql &= " VALUES ( "
            ' The server timestamp is formatted as 14 digits (yyyyMMddHHmmss), so the column gets
            ' the same width whether the date is supplied or generated.
            saveSql &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSql(uaRm.User) & "', '" & EscapeSql(uaR.ProCode) & "', '" & EscapeSql(uaRm.ProMyung) & "', '" & EscapeSql(gubun) & "', '" & EscapeSql(uaRm.ProSeq) & "', '" & EscapeSql(inGubun) & "', '" & EscapeSql(uaRm.Auth) & "', '" & EscapeSql(uaRm.Search) & "', '" & EscapeSql(uaRm.Insert) & "', '" & EscapeSql(uaRm.Update) & "', '" & EscapeSql(uaRm.Delete) & "', "
            saveSql &= " '" & EscapeSql(uaRm.Printed) & "', '" & EscapeSql(uaRm.InUser) & "', '" & EscapeSql(uaRm.Etc1) & "', '" & EscapeSql(uaRm.Etc2) & "', '" & EscapeSql(uaRm.Etc3) & "') "
            Call ModCommon.My_EXECUTE(ModCommon.myCon, saveSql, ModCommon.WSREC.DBDir)
        End If
        uaRm = Nothing
    End Sub

    ''' <summary>
    ''' Each list entry must be a complete parenthesized tuple of the 17 columns, in this order and
    ''' already escaped. The entries are comma-joined into one multi-row INSERT. The list must not
    ''' be empty, or VALUES has nothing after it. This is a plain INSERT, so a key collision is an
    ''' error rather than a replacement.
    ''' </summary>
    Public Shared Sub authLogTableInsertE(log As List(Of String))
        Dim saveSql = " INSERT INTO authlog   
     ( 
     auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, 
     auth_inuser,  auth_etc1, auth_etc2, auth_etc3
     )
    VALUES " & Join(log.ToArray, ", ")

        Call ModCommon.My_EXECUTE(ModCommon.myCon, saveSql, ModCommon.WSREC.DBDir)
    End Sub
#End Region
End Class
