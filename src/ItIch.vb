Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports ConvenientLib.Common.Sqls
Imports pelnodexModCommon

''' <summary>
''' 환자 정보 DB 쿼리용 클래스
''' </summary>
Public Class ItIch
    Public Property Auto As Integer
    ''' <summary>사업영역</summary>
    Public Property Saup As String
    ''' <summary>차트번호</summary>
    Public Property Chart As String
    ''' <summary>진료과</summary>
    Public Property Yuhyung As String
    ''' <summary>해당시점 진료과 - SELECT관련 프로퍼티</summary>
    Public Property Jinchal As String
    ''' <summary>최초 입원일</summary>
    Public Property IbYmd As String
    ''' <summary>퇴원일</summary>
    Public Property Teymd As String
    ''' <summary>성별</summary>
    Public Property Sex As String
    ''' <summary>만나이</summary>
    Public Property Age As String
    ''' <summary>생년월일</summary>
    Public Property Birthday As String
    ''' <summary>환자 이름</summary>
    Public Property Suname As String
    ''' <summary>해당 날짜 진료과 코드 - SELECT관련 프로퍼티</summary>
    Public Property BsCode As String
    ''' <summary>해당 날짜의 재원일수</summary>
    Public Property Gaewol As String

    Public Sub New(dr As IDataReader)
        ' Fills the properties from the reader's current row, so the reader must already be
        ' positioned on a row.
        Me.SetProperties(dr)
    End Sub

    ''' <summary>
    ''' 입원 환자 목록을 리턴한다
    ''' </summary>
    Public Shared Function GetIbwonList(ymd As String) As List(Of ItIch)
        ' Dates are compared as strings inside literals, so ymd must use the same fixed-width
        ' format as the stored columns for <= and >= to order correctly.
        Dim safeYmd = If(ymd Is Nothing, Nothing, MySqlHelper.EscapeString(ymd))
        ' Selects patients admitted on or before ymd whose ich period covers ymd; an empty
        ' ch_endymd means the period is still open. ch_jabo is compared as text against '1'. The
        ' GROUP BY keeps one row per it_auto, chart and admission date.
        Dim sql = $"
SELECT it_auto, it_teymd, it_chart, it_sex, it_birthday, it_ibymd, it_suname, ch_saup, ch_yuhyung 
FROM it
INNER JOIN ich
ON it_auto = ch_itauto 
WHERE it_ibymd <= '{safeYmd}' 
AND ch_startymd <= '{safeYmd}' 
AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '{safeYmd}' )) 
AND ch_jabo < '1'
GROUP BY it_auto, it_chart, it_ibymd
ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd DESC"

        Dim result As New List(Of ItIch)

        Using dr = ModCommon.MyReader(ModCommon.myCon, sql, ModCommon.WSREC.DBDir)
            While dr.Read
                Dim wOneRec As New ItIch(dr)
                ' The age text is cut by position: the first three characters become Age and
                ' characters 5–6 become Gaewol. Val stops at the first non-numeric character and
                ' gives 0 if none are numeric.
                Dim ageText = ModCommon.AgeCalculate(ymd, wOneRec.Birthday)
                wOneRec.Age = Val(Left(ageText, 3))
                wOneRec.Gaewol = Val(Mid(ageText, 5, 2))
                result.Add(wOneRec)
            End While
        End Using

        ' Skipped for an empty list. Otherwise the bsh rows for all charts are loaded in one
        ' batch, and each patient's BsCode and Jinchal come from the model matching its chart on
        ' ymd.
        If result.Count > 0 Then
            Dim bshFinder As New BshData.Find
            bshFinder.SetFromQuery("bsh_chart, bsh_ymd, bsh_ibymd, bsh_bscode, bsh_jinchal")
            bshFinder.SetCodeArray((From x In result Select x.Chart).ToArray)

            bshFinder.SetData()

            For Each item In result
                Dim bshModel = bshFinder.GetModel(item.Chart, ymd)

                item.BsCode = bshModel.bscode
                item.Jinchal = bshModel.jinchal
            Next
        End If

        Return result
    End Function
End Class
