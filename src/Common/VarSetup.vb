' The hospital system's shared records: user, environment and per-unit records, table-creation records.
Namespace Global.pelnodexVarSetup

    Public Class clsVarSetup

        ''' <summary>The signed-in user as the host passes it.</summary>
        Public Structure userRecord
            Public ID As String
            Public Name As String
            Public Bu As String
            Public Part As String
            Public Jinchal As String
            Public certYes As Boolean
        End Structure

        ''' <summary>The module's environment record: database names, folders and setup values.</summary>
        Public Class SuRec
            Public DBDir As String = ""
            Public DBEtc As String = ""
            Public MisDir As String = ""
            Public JinryoDir As String = ""
            Public Setup2 As String = ""
            Public Setup56 As String = ""
        End Class

        ''' <summary>Setup values of one business unit (사업장).</summary>
        Public Structure KwaSuRec
            Public kSetup10 As String
            Public kSetup11 As String
            Public kSetup28 As String
        End Structure

        ''' <summary>A table to make when missing: database, table name and the schema entry it is made from.</summary>
        Public Class CreateTableRecord
            Private ReadOnly _dbName As String
            Private ReadOnly _tableName As String
            Private ReadOnly _baseName As String

            Public Sub New(dbName As String, tableName As String, baseName As String)
                _dbName = dbName
                _tableName = tableName
                _baseName = baseName
            End Sub

            Public ReadOnly Property DBName As String
                Get
                    Return _dbName
                End Get
            End Property

            Public ReadOnly Property TableName As String
                Get
                    Return _tableName
                End Get
            End Property

            Public ReadOnly Property BaseName As String
                Get
                    Return _baseName
                End Get
            End Property
        End Class

    End Class

End Namespace

Namespace Global.cspVarSetup
    ''' <summary>The same records under the second name the files import.</summary>
    Public Class clsVarSetup
        Inherits pelnodexVarSetup.clsVarSetup
    End Class
End Namespace
