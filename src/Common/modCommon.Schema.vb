' The shared module's table making: tables are made when missing from the schema shipped beside the module (Schema\tables.sql).
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon

    Partial Public Module modCommon

        Private ReadOnly _schemaLock As New Object
        Private _schemaStatements As Dictionary(Of String, String)

        ''' <summary>Path of the schema file: Schema\tables.sql in the folder of this assembly.</summary>
        Public ReadOnly Property SchemaFilePath As String
            Get
                Dim loc = GetType(modCommon).Assembly.Location
                Dim dir = If(String.IsNullOrEmpty(loc), AppDomain.CurrentDomain.BaseDirectory, Path.GetDirectoryName(loc))
                Return Path.Combine(dir, "Schema", "tables.sql")
            End Get
        End Property

        ''' <summary>The CREATE TABLE statement of schema <paramref name="schemaName"/>, or Nothing
        ''' when the schema file has none by that name.</summary>
        Private Function SchemaStatement(schemaName As String) As String
            SyncLock _schemaLock
                If _schemaStatements Is Nothing Then _schemaStatements = SchemaRead(SchemaFilePath)
                Dim stmt As String = Nothing
                If _schemaStatements.TryGetValue(schemaName, stmt) Then Return stmt
                Return Nothing
            End SyncLock
        End Function

        ''' <summary>Splits the schema file into its CREATE TABLE statements, keyed by table name
        ''' (case-insensitive). A statement runs from its CREATE line to the line ending in ";".</summary>
        Private Function SchemaRead(file As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim head As New Regex("^\s*CREATE\s+TABLE\s+(IF\s+NOT\s+EXISTS\s+)?`([^`]+)`", RegexOptions.IgnoreCase)
            Dim name As String = Nothing
            Dim sb As New StringBuilder
            For Each line In IO.File.ReadAllLines(file, Encoding.UTF8)
                If name Is Nothing Then
                    Dim m = head.Match(line)
                    If Not m.Success Then Continue For
                    name = m.Groups(2).Value
                    sb.Clear()
                End If
                sb.AppendLine(line)
                If line.TrimEnd().EndsWith(";") Then
                    result(name) = sb.ToString().TrimEnd().TrimEnd(";"c)
                    name = Nothing
                End If
            Next
            Return result
        End Function

        Private Function SchemaQuote(identifier As String) As String
            Return "`" & identifier.Replace("`", "``") & "`"
        End Function

        Private Sub SchemaOpen(con As MySqlConnection)
            If con.State <> ConnectionState.Open Then con.Open()
        End Sub

        ''' <summary>True when table <paramref name="table"/> exists in database <paramref name="db"/>
        ''' (names compared as the server compares them).</summary>
        Private Function SchemaTableExists(con As MySqlConnection, db As String, table As String) As Boolean
            SchemaOpen(con)
            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = @db", con)
                cmd.Parameters.AddWithValue("@db", db)
                If Convert.ToInt64(cmd.ExecuteScalar()) = 0 Then Return False
            End Using
            ' SHOW TABLES matches names the way the server stores them; the LIKE wildcards are escaped.
            Dim pattern = table.Replace("\", "\\").Replace("_", "\_").Replace("%", "\%")
            Using cmd As New MySqlCommand("SHOW TABLES FROM " & SchemaQuote(db) & " LIKE @t", con)
                cmd.Parameters.AddWithValue("@t", pattern)
                Using dr = cmd.ExecuteReader()
                    Return dr.Read()
                End Using
            End Using
        End Function

        ''' <summary>Makes table <paramref name="table"/> in database <paramref name="db"/> (the database
        ''' too) when it is missing, from the schema named <paramref name="template"/>, or from the schema
        ''' named like the table when the template is "". True when the table exists afterwards; a
        ''' failure goes to the error log.</summary>
        Public Function TableCreate(con As MySqlConnection, template As String, db As String, table As String) As Boolean
            Try
                If String.IsNullOrEmpty(db) OrElse String.IsNullOrEmpty(table) Then Return False
                Dim schemaName = If(String.IsNullOrEmpty(template), table, template)
                If SchemaTableExists(con, db, table) Then Return True

                Dim stmt = SchemaStatement(schemaName)
                If stmt Is Nothing Then
                    ErrLog2("TableCreate: no schema named " & schemaName & " in " & SchemaFilePath, False)
                    Return False
                End If

                Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & SchemaQuote(db) & " DEFAULT CHARACTER SET utf8mb4", con)
                    cmd.ExecuteNonQuery()
                End Using

                ' The schema's own name is replaced by the qualified target name, so the connection's
                ' current database stays as it was.
                Dim head As New Regex("^(\s*CREATE\s+TABLE\s+)(IF\s+NOT\s+EXISTS\s+)?`[^`]+`", RegexOptions.IgnoreCase)
                Dim sql = head.Replace(stmt, "${1}IF NOT EXISTS " & SchemaQuote(db).Replace("$", "$$") & "." & SchemaQuote(table).Replace("$", "$$"), 1)
                Using cmd As New MySqlCommand(sql, con)
                    cmd.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                ErrLog2("TableCreate " & db & "." & table & " : " & ex.Message, False)
                Return False
            End Try
        End Function

        ''' <summary>Makes every listed table that is missing (database, table name and schema name of
        ''' each record). True when all of them exist afterwards.</summary>
        Public Function TableCreate(con As MySqlConnection, tables As List(Of pelnodexVarSetup.clsVarSetup.CreateTableRecord)) As Boolean
            Dim ok As Boolean = True
            If tables Is Nothing Then Return True
            For Each rec In tables
                If rec Is Nothing Then Continue For
                If Not TableCreate(con, rec.BaseName, rec.DBName, rec.TableName) Then ok = False
            Next
            Return ok
        End Function

        ''' <summary>True when table <paramref name="table"/> exists in database <paramref name="db"/>.
        ''' With <paramref name="create"/> a missing table is made from <paramref name="template"/> (as
        ''' TableCreate does) and True returned when that succeeds.</summary>
        Public Function TableExist(con As MySqlConnection, template As String, db As String, table As String, Optional create As Boolean = False) As Boolean
            Try
                If String.IsNullOrEmpty(db) OrElse String.IsNullOrEmpty(table) Then Return False
                If SchemaTableExists(con, db, table) Then Return True
            Catch ex As Exception
                ErrLog2("TableExist " & db & "." & table & " : " & ex.Message, False)
                Return False
            End Try
            If create Then Return TableCreate(con, template, db, table)
            Return False
        End Function

        ''' <summary>True when table <paramref name="table"/> exists in database <paramref name="db"/> of
        ''' the module's connection.</summary>
        Public Function TableExists(db As String, table As String) As Boolean
            Return TableExist(myCon, "", db, table, False)
        End Function

    End Module

End Namespace
