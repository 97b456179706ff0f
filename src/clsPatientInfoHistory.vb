' Creates a patient history list window from the user record and all other arguments, then shows
' it.
Imports cspVarSetup.clsVarSetup

Public Class clsPatientInfoHistory

    Public Sub HistoryLoad(ByVal mUsrR As userRecord, ByVal Gubun As String, ByVal Name As String, ByVal Symd As String, ByVal Eymd As String, ByVal infoArr() As String)
        Dim frm = New frmPatientInfoList_History(mUsrR, Gubun, Name, Symd, Eymd, infoArr)
        frm.Show()

    End Sub

End Class
