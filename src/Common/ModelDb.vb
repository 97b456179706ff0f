' Shared data access of the models: parameterised queries on the open connection and row-to-model mapping.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexModCommon

    ''' <summary>Parameterised SQL on modCommon.myCon. Parameters are given as name/value pairs ("@code", code, …).</summary>
    Friend NotInheritable Class ModelDb

        ''' <summary>
        ''' Every helper here builds its command through this method, so all of them share
        ''' modCommon.myCon. The connection is opened when it is not open, and it is left open
        ''' afterwards. The default database is switched only when a non-empty name differs from the
        ''' current one ignoring case. The caller disposes the command.
        ''' </summary>
        Private Shared Function Command(db As String, sql As String, prms As Object()) As MySqlCommand
            Dim con = modCommon.myCon
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.IsNullOrEmpty(db) AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(db)
            Dim cmd As New MySqlCommand(sql, con)
            If prms IsNot Nothing Then
                ' The array is read as name, value pairs, so with an odd count the trailing name
                ' is skipped: 5 items give i = 0 and 2 only. A Nothing value is sent as DBNull,
                ' which the provider passes as SQL NULL.
                For i = 0 To prms.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prms(i)), If(prms(i + 1), DBNull.Value))
                Next
            End If
            Return cmd
        End Function

        Public Shared Function Query(db As String, sql As String, ParamArray prms As Object()) As DataTable
            Dim dt As New DataTable
            ' The command and adapter are disposed after Fill, but the shared connection stays
            ' open for the next call.
            Using cmd = Command(db, sql, prms), da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Shared Function Scalar(db As String, sql As String, ParamArray prms As Object()) As Object
            Using cmd = Command(db, sql, prms)
                Dim v = cmd.ExecuteScalar()
                ' A missing row (Nothing from ExecuteScalar) and a NULL column both come back as
                ' Nothing, so callers test a single case.
                Return If(IsDBNull(v), Nothing, v)
            End Using
        End Function

        ''' <summary>Runs a statement; returns the rows touched.</summary>
        Public Shared Function Execute(db As String, sql As String, ParamArray prms As Object()) As Integer
            Using cmd = Command(db, sql, prms)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Runs an INSERT; returns the new auto-increment key.</summary>
        Public Shared Function Insert(db As String, sql As String, ParamArray prms As Object()) As Long
            Using cmd = Command(db, sql, prms)
                cmd.ExecuteNonQuery()
                ' LastInsertedId is the key the server reported for this command, so it carries a
                ' meaning only for tables with an auto-increment column.
                Return cmd.LastInsertedId
            End Using
        End Function

        ''' <summary>A column list given by a caller, "*" when empty.</summary>
        Public Shared Function Cols(columns As String) As String
            ' The text goes into the SQL as is, so callers pass column names and never user input.
            Return If(String.IsNullOrWhiteSpace(columns), "*", columns)
        End Function

        ''' <summary>The rows as models (classes: a structure would be filled through a copy).</summary>
        Public Shared Function MapList(Of T As {Class, New})(dt As DataTable) As List(Of T)
            ' Each row gets a fresh T filled by name matching, and columns that match no member
            ' are ignored.
            Dim list As New List(Of T)
            For Each r As DataRow In dt.Rows
                Dim m As New T
                Fill(m, r)
                list.Add(m)
            Next
            Return list
        End Function

        ''' <summary>Copies the row into the model: column "xx_name" goes to property "name" (any case).</summary>
        Public Shared Sub Fill(target As Object, row As DataRow)
            ' Both Fill overloads funnel into SetMember, so a DataTable row and a reader's current
            ' record map to members by the same rules.
            For Each c As DataColumn In row.Table.Columns
                SetMember(target, c.ColumnName, row(c))
            Next
        End Sub

        Public Shared Sub Fill(target As Object, rec As IDataRecord)
            For i = 0 To rec.FieldCount - 1
                SetMember(target, rec.GetName(i), rec.GetValue(i))
            Next
        End Sub

        ''' <summary>
        ''' The lookup first tries the whole column name, ignoring case, and then the text after the
        ''' first underscore. For example, "it_chart" tries "it_chart" and then "chart", and "a_b_c"
        ''' tries "b_c". A missing or read-only property falls back to a public field under the last
        ''' key tried. A name that matches nothing leaves the target unchanged.
        ''' </summary>
        Private Shared Sub SetMember(target As Object, columnName As String, value As Object)
            Dim t = target.GetType()
            Dim flags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim key = columnName
            Dim p = t.GetProperty(key, flags)
            If p Is Nothing AndAlso key.Contains("_") Then
                key = key.Substring(key.IndexOf("_"c) + 1)
                p = t.GetProperty(key, flags)
            End If
            If p IsNot Nothing AndAlso p.CanWrite Then
                p.SetValue(target, ConvertTo(value, p.PropertyType))
                Return
            End If
            Dim f = t.GetField(key, flags)
            If f IsNot Nothing Then f.SetValue(target, ConvertTo(value, f.FieldType))
        End Sub

        Public Shared Function ConvertTo(value As Object, type As Type) As Object
            ' On NULL, a String becomes "", other value types get their default (0, False,
            ' Date.MinValue), and a Nullable or reference type becomes Nothing.
            If value Is Nothing OrElse IsDBNull(value) Then
                If type Is GetType(String) Then Return ""
                Return If(type.IsValueType, Activator.CreateInstance(type), Nothing)
            End If
            If type.IsInstanceOfType(value) Then
                ' Strings are trimmed even when no conversion is needed, so " A12 " becomes "A12".
                If type Is GetType(String) Then Return Trim(CStr(value))
                Return value
            End If
            If type Is GetType(String) Then
                If TypeOf value Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(value, Byte()))
                ' A date becomes 14 digits, year first, with no separators.
                If TypeOf value Is Date Then Return CDate(value).ToString("yyyyMMddHHmmss")
                Return Trim(CStr(value))
            End If
            If type Is GetType(Date) Then Return modCommon.getDate(value, Date.MinValue)
            If type Is GetType(Boolean) Then
                ' The values "1", "y" and " true " give True; anything else, such as "0", "N" or
                ' "2", gives False.
                Dim s = Trim(CStr(value)).ToUpperInvariant()
                Return s = "1" OrElse s = "Y" OrElse s = "TRUE"
            End If
            ' A byte array can only be filled from a byte array, which the earlier instance check
            ' returns; any other value gives Nothing.
            If type Is GetType(Byte()) Then Return Nothing
            Dim u = If(Nullable.GetUnderlyingType(type), type)
            ' A blank string for a number or Nullable target gives the underlying default: " " to
            ' Integer? yields 0, not Nothing.
            If TypeOf value Is String AndAlso Trim(CStr(value)) = "" Then Return Activator.CreateInstance(u)
            ' The invariant culture makes "1.5" parse as 1.5 whatever the machine's locale. Text
            ' that cannot be converted throws to the caller.
            Return Convert.ChangeType(value, u, Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace

Namespace Global.ConvenientLib.Common

    ''' <summary>SQL helpers of the shared library.</summary>
    Public Module Sqls

        ''' <summary>Fills the object's properties from the current record ("it_chart" → Chart, any case).</summary>
        <Extension>
        Public Sub SetProperties(Of T)(target As T, rec As IDataRecord)
            ' When T is a structure, the target is boxed as a copy, so only class instances keep
            ' the values set here.
            pelnodexModCommon.ModelDb.Fill(target, rec)
        End Sub

    End Module

End Namespace
