Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

''' <summary>Does the host's part for the tests: opens the connection to this machine's MariaDB
''' (user emr, schema loaded by scripts/schema-load into the hospital database "hospital") and fills
''' the shared records the module reads.</summary>
Public Module Db
    Public Sub Open()
        If myCon IsNot Nothing AndAlso myCon.State = ConnectionState.Open Then Exit Sub
        myCon = New MySqlConnection("SERVER=127.0.0.1;PORT=3306;UID=emr;PWD=emr;DATABASE=hospital;ALLOW USER VARIABLES=TRUE;")
        myCon.Open()
        WSREC.DBDir = "hospital"
    End Sub

    Public Function Rows(sql As String, db As String) As DataTable
        Open()
        Return My_SELECT(myCon, sql, db)
    End Function
End Module
