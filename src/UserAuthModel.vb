Imports MySql.Data.MySqlClient
Imports ConvenientLib.Common.Sqls

Public Class UserAuthModel
    Public Property Index As String
    Public Property User As String
    Public Property ProCode As String
    Public Property ProMyung As String
    Public Property ProSeq As String
    Public Property Auth As String
    Public Property Search As String
    Public Property Insert As String
    Public Property Update As String
    Public Property Delete As String
    Public Property Printed As String
    Public Property Etc1 As String
    Public Property Etc2 As String
    Public Property Etc3 As String
    Public Property proAuth As String()
    Public Property newAuth As String
    Public Property oldAuth As String
    Public Property Ymd As String
    Public Property Gubun As String
    Public Property InUser As String


    Public Sub New()
        ' A new instance starts with the same defaults that uaRecordClear restores.
        Call uaRecordClear()
    End Sub

    Public Sub uaRecordClear()
        ' Index defaults to "1" and not to an empty string.
        Index = "1"
        User = ""
        ProCode = ""
        ProMyung = ""
        ' ProSeq is a String, so the 0 is stored as "0" by implicit conversion.
        ProSeq = 0
        Auth = ""
        Search = ""
        Insert = ""
        Update = ""
        [Delete] = ""
        Printed = ""
        InUser = ""
        Etc1 = ""
        Etc2 = ""
        Etc3 = ""

        ' ReDim Preserve grows the array one slot at a time up to indices 0–6, and slots 1–6 are
        ' set to "0". Slot 0 is never assigned, so it stays Nothing on a new instance and keeps
        ' any earlier value on later calls.
        For I = 1 To 6
            ReDim Preserve proAuth(I)
            proAuth(I) = "0"
        Next

        newAuth = ""
        oldAuth = ""
        Ymd = ""
        Gubun = ""
    End Sub
End Class
