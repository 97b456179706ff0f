' Turns patient-info data rows into a flat record, splitting its slash-delimited check and arrival
' fields into year, month, day and a color. It also looks up one lab value for a given chart visit
' by joining that month's chart and lab tables. Finally, it opens the patient-info list window,
' closing any copy that is already open. The row reader and the lab lookup are shared and do not
' depend on each other.
Imports pelnodexModCommon.modCommon

Public Class clsPi
    Public Structure piRecord
        Dim User As String
        Dim Gubun As String
        Dim Name As String
        Dim Admin As String
        Dim Saup As String
        Dim Dup As Integer
        Dim Check As String
        Dim Come As String
        Dim yCodes As String
        Dim ysCodes As String
        Dim Protect As String
        Dim Check_Y As Integer
        Dim Check_M As Integer
        Dim Check_D As Integer
        Dim Check_Color As System.Drawing.Color
        Dim Come_Y As Integer
        Dim Come_M As Integer
        Dim Come_D As Integer
        Dim Come_Color As System.Drawing.Color
    End Structure

    Friend Shared Function piReadFromDR(ByVal dRc As DataRow) As piRecord
        Dim rtnV As New piRecord
        ' Missing columns yield Nothing instead of an error, so a row from a query that selected
        ' only some columns still fills the record, and the absent fields keep their defaults.
        Dim fn = Function(Str As String) If(dRc.Table.Columns.Contains(Str),
                                           dRc.Item(Str),
                                           Nothing)

        With rtnV
            .User = fn("pi_user")
            .Gubun = fn("pi_gubun")
            .Name = fn("pi_name")
            .Admin = fn("pi_admin")
            .Saup = fn("pi_saup")
            .Dup = fn("pi_dup")
            ' Appending an empty string turns Nothing or DBNull into an empty string before Trim,
            ' so the Split calls below always get a string.
            .Check = Trim(fn("pi_check") & "")
            .Come = Trim(fn("pi_come") & "")
            .yCodes = Trim(fn("pi_ycodes") & "")
            .ysCodes = Trim(fn("pi_yscodes") & "")
            .Protect = fn("pi_protect")

            Dim tmpV = Split(.Check, "/")
            ' At least four parts are required. For example, "1/2/3" has UBound 2, so the date
            ' parts stay 0 and the color stays default. Val returns 0 for a non-numeric part.
            If UBound(tmpV) >= 3 Then
                .Check_Y = Val(tmpV(0))
                .Check_M = Val(tmpV(1))
                .Check_D = Val(tmpV(2))
                .Check_Color = ColorFromArgb_Str(tmpV(3))
            End If

            tmpV = Split(.Come, "/")
            If UBound(tmpV) >= 3 Then
                .Come_Y = Val(tmpV(0))
                .Come_M = Val(tmpV(1))
                .Come_D = Val(tmpV(2))
                .Come_Color = ColorFromArgb_Str(tmpV(3))
            End If
        End With

        Return rtnV
    End Function

    Private Shared Function SqlEsc(ByVal value As String) As String
        ' Concatenating an empty string lets a Nothing argument be escaped as an empty string.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    Friend Shared Function Get_HbA1cValue(ByVal Saup As String,
                                          ByVal Chart As String,
                                          ByVal Yuhyung As String,
                                          ByVal Jinchal As String,
                                          ByVal ysCode As String,
                                          ByVal Ymd As String) As String
        Dim RtnV As String
        ' Both table names come from the first six characters of Ymd. If either monthly table is
        ' absent, the function returns Nothing without querying.
        Dim tbChartM = "ch" & Left(Ymd, 6)
        If Not TableExists(WSREC.DBDir, tbChartM) Then Return Nothing
        Dim tbLabM = "la" & Left(Ymd, 6)
        If Not TableExists(WSREC.DBDir, tbLabM) Then Return Nothing

        RtnV = Nothing
        Dim SqlStr = " SELECT la_values FROM " & tbChartM & " "
        SqlStr = SqlStr & " INNER JOIN " & tbLabM
        SqlStr = SqlStr & " ON ch_auto = la_chauto "
        SqlStr = SqlStr & " WHERE ch_gubun = '03' "
        SqlStr = SqlStr & " AND ch_saup = '" & SqlEsc(Saup) & "' "
        SqlStr = SqlStr & " AND ch_weibgu = '1' "
        SqlStr = SqlStr & " AND ch_chart = '" & SqlEsc(Chart) & "' "
        SqlStr = SqlStr & " AND ch_yuhyung = '" & SqlEsc(Yuhyung) & "' "
        SqlStr = SqlStr & " AND ch_jinchal = '" & SqlEsc(Jinchal) & "' "
        SqlStr = SqlStr & " AND ch_ymd = '" & SqlEsc(Ymd) & "' "
        SqlStr = SqlStr & " AND ch_yscode = '" & SqlEsc(ysCode) & "' "
        SqlStr = SqlStr & " AND ch_dc <> '1' "
        SqlStr = SqlStr & " AND la_values <> '' "
        SqlStr = SqlStr & " AND la_dc <> '1' "
        Dim myDt = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If myDt.Rows.Count > 0 Then
            ' Only the first matching row is read. With no match, the result stays Nothing.
            RtnV = Trim(myDt.Rows(0).Item("la_values") & "")
        End If
        myDt.Dispose()
        myDt = Nothing

        Return RtnV
    End Function

    Public Sub PatientInfoListLoad(ByVal mUsrR As pelnodexVarSetup.clsVarSetup.userRecord,
                                   ByVal Hanbang As Boolean,
                                   ByVal EMRSignAuto As String)
        ' Closing and disposing an open instance by form name keeps only one list window open, and
        ' the new window gets the current user and sign values.
        Dim cForm As System.Windows.Forms.Form = System.Windows.Forms.Application.OpenForms("frmPatientInfoList")
        If cForm IsNot Nothing Then
            cForm.Close()
            cForm.Dispose()
        End If

        Dim frmPatientInfoList As New frmPatientInfoList(Hanbang)
        With frmPatientInfoList
            .mUsrR = mUsrR
            .EMRSignAuto = EMRSignAuto
            .Show()
        End With
    End Sub
End Class
