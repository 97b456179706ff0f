Imports FarPoint.Win.Spread
Imports pelnodexModCommon

''' <summary>
''' 미완료 정보를 저장/삭제한다
''' </summary>
Public Class IncompleteManagement
    Private ReadOnly _spread As FpSpread
    Private ReadOnly Property Sv As SheetView
        Get
            Return _spread.ActiveSheet
        End Get
    End Property

    Public Sub New(spread As FpSpread)
        _spread = spread
    End Sub

    Private Function GetIncompleteDtUlModel(ecfKey As EMRChartFormsModel) As IncompleteDtUlModel
        ' Auto is not set here, so Save gets it from the database and Delete looks it up.
        Return New IncompleteDtUlModel With {.Chart = ecfKey.Chart, .Ymd = ecfKey.Ymd, .Title = ecfKey.IncompleteTitle, .Mrfcode = ecfKey.mrfCode}
    End Function

    Private Function GetIncompleteDtLiList(mrfCode As String) As List(Of IncompleteDtLiModel)
        ' Maps each incomplete kind to its cell's row and column. Only cells with usable content
        ' yield a detail entry. Dulauto is 0 until Save links the entry to its header.
        Dim kindDict = EmrFieldModel.GetRowColDictOfIncomplete(mrfCode)

        Dim result As New List(Of IncompleteDtLiModel)

        For Each kv In kindDict
            Dim kind = kv.Key
            Dim row = kv.Value.Item1
            Dim col = kv.Value.Item2

            Dim therapyText As String = Nothing
            Dim therapyBlob As Byte() = Nothing

            If TryGetCellValue(row, col, therapyText, therapyBlob) Then
                result.Add(New IncompleteDtLiModel With {.Dulauto = 0, .Kind = kind, .Text = therapyText, .Blob = therapyBlob})
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Returns False when the cell gives nothing to store. An image fills only buffer and leaves
    ''' text as Nothing. A checkbox counts only when checked and is stored as "True". Any other
    ''' type, including no cell type at all, needs non-blank text after spaces, CR and LF are
    ''' removed.
    ''' </summary>
    Private Function TryGetCellValue(row As Integer, col As Integer, ByRef text As String, ByRef buffer As Byte()) As Boolean

        Dim cell = Sv.Cells(row, col)

        If cell.Value Is Nothing Then Return False

        Dim ct = cell.CellType

        If ct?.GetType Is GetType(CellType.ImageCellType) Then
            buffer = ModCommon.Image2Byte(CType(cell.Value, Image), Nothing)

        ElseIf ct?.GetType Is GetType(CellType.CheckBoxCellType) Then
            If cell.Value <> True Then Return False
            text = CBool(cell.Value).ToString

        Else
            If Trim(cell.Value).TrimEnd(" "c, vbCr(0), vbLf(0)) = "" Then Return False
            text = cell.Value
        End If

        Return True
    End Function


    Public Function Save(ecfKey As EMRChartFormsModel) As Boolean
        ' Without an incomplete title nothing is stored.
        If ecfKey.IncompleteTitle = "" Then Return False

        Dim incompleteLiList = GetIncompleteDtLiList(ecfKey.mrfCode)

        ' If no mapped cell holds content, the header is not written at all.
        If incompleteLiList.Count = 0 Then
            Return False
        End If

        Dim incompleteUlModel = GetIncompleteDtUlModel(ecfKey)
        ' The header is saved first so its Auto can key the details. The old detail rows for that
        ' Auto are then deleted and the current ones inserted, so the details are replaced as a
        ' whole.
        incompleteUlModel.Save()
        IncompleteDtLiModel.Delete(incompleteUlModel.Auto)

        For Each incompleteLiModel In incompleteLiList
            incompleteLiModel.Dulauto = incompleteUlModel.Auto
            incompleteLiModel.Save()
        Next

        Return True
    End Function

    Public Function Delete(ecfKey As EMRChartFormsModel) As Boolean
        Dim incompleteUlModel = GetIncompleteDtUlModel(ecfKey)
        ' The Auto is looked up from chart, date, title and form code. A result of 0 means no
        ' record exists and nothing is deleted.
        incompleteUlModel.Auto = incompleteUlModel.GetAuto
        If incompleteUlModel.Auto = 0 Then Return False

        ' Both the header and the detail rows keyed by the same Auto are removed.
        IncompleteDtUlModel.Delete(incompleteUlModel.Auto)
        IncompleteDtLiModel.Delete(incompleteUlModel.Auto)

        Return True
    End Function
End Class
