''' <summary>
''' Holds a record's string fields and derives table names from them: HanbangCheck on Saup sets
''' IsHanbang, which picks the sk table name directly and is passed with Chart to
''' HistoryTableNameSeek for the history table.
''' </summary>
Public Class InfoDto
    Public Property Saup As String
    Public Property Chart As String
    Public Property Ymd As String
    Public Property Weibgu As String
    Public Property Yuhyung As String
    Public Property Jinchal As String
    Public Property IbYmd As String

    Public ReadOnly Property IsHanbang As Boolean
        Get
            Return HanbangCheck(Saup)
        End Get
    End Property

    Public ReadOnly Property SkTable As String
        Get
            If IsHanbang Then Return "hsk"
            Return "sk"
        End Get
    End Property

    Public ReadOnly Property DdTable As String
        Get
            Return pelnodexModCommon.modCommon.HistoryTableNameSeek(Chart, Me.IsHanbang)
        End Get
    End Property
End Class
