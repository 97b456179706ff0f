' The hospital system's shared module: database access, messages, logs, client settings, files and bytes.
Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup

Namespace Global.pelnodexModCommon

    Partial Public Module modCommon

        ''' <summary>The open connection to the hospital's database server (set by the host).</summary>
        Public myCon As MySqlConnection
        ''' <summary>Environment record of the module (database names, folders, setup values).</summary>
        Public WSREC As SuRec
        ''' <summary>Per-business-unit (사업장) records, indexed by unit number.</summary>
        Public WKSREC(9) As KwaSuRec
        ''' <summary>Name of the user working through the host (set on a load call).</summary>
        Public USERNAME As String = ""

        Private _basePath As String

        ''' <summary>Folder of the module, without a trailing separator.</summary>
        Public Property BasePath As String
            Get
                If String.IsNullOrEmpty(_basePath) Then
                    Dim loc = GetType(modCommon).Assembly.Location
                    _basePath = If(String.IsNullOrEmpty(loc), AppDomain.CurrentDomain.BaseDirectory, Path.GetDirectoryName(loc))
                    _basePath = _basePath.TrimEnd("\"c, "/"c)
                End If
                Return _basePath
            End Get
            Set(value As String)
                _basePath = If(value, "").TrimEnd("\"c, "/"c)
            End Set
        End Property

#Region " Database "

        Private Sub UseDatabase(con As MySqlConnection, db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.IsNullOrEmpty(db) AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then
                con.ChangeDatabase(db)
            End If
        End Sub

        ''' <summary>Runs a query on database <paramref name="db"/> of the connection and returns its rows
        ''' (an empty table when the query fails; the failure goes to the error log).</summary>
        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String) As DataTable
            Dim dt As New DataTable
            Try
                UseDatabase(con, db)
                Using da As New MySqlDataAdapter(sql, con)
                    da.Fill(dt)
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & " : " & sql, False)
            End Try
            Return dt
        End Function

        ''' <summary>Runs a statement on database <paramref name="db"/> and returns the rows it touched
        ''' (-1 when it fails; the failure goes to the error log).</summary>
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, db As String) As Integer
            Try
                UseDatabase(con, db)
                Using cmd As New MySqlCommand(sql, con)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & " : " & sql, False)
                Return -1
            End Try
        End Function

        ''' <summary>Opens a reader on database <paramref name="db"/>; the caller closes it.</summary>
        Public Function MyReader(con As MySqlConnection, sql As String, db As String) As MySqlDataReader
            UseDatabase(con, db)
            Using cmd As New MySqlCommand(sql, con)
                Return cmd.ExecuteReader()
            End Using
        End Function

        ''' <summary>Runs an INSERT/UPDATE whose only placeholder "?" (or @blob) stands for <paramref name="data"/>.</summary>
        Public Function byteToBlobField(con As MySqlConnection, sql As String, data As Byte(), db As String) As Integer
            UseDatabase(con, db)
            Dim text = sql
            If Not text.Contains("@blob") Then
                Dim i = text.IndexOf("?"c)
                If i >= 0 Then text = text.Substring(0, i) & "@blob" & text.Substring(i + 1)
            End If
            Using cmd As New MySqlCommand(text, con)
                cmd.Parameters.Add("@blob", MySqlDbType.LongBlob).Value = If(data, New Byte() {})
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>A MySQL hex literal for a blob value (NULL when there are no bytes).</summary>
        Public Function Blob_To_Str(data As Object) As String
            Dim b As Byte() = TryCast(data, Byte())
            If b Is Nothing OrElse b.Length = 0 Then Return "NULL"
            Return "0x" & BitConverter.ToString(b).Replace("-", "")
        End Function

#End Region

#Region " Messages and logs "

        ''' <summary>Shows a message box and returns the answer. <paramref name="defaultButton"/> is 1-based.</summary>
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                            Optional defaultButton As Integer = 1, Optional title As String = "") As DialogResult
            Dim icon = If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question)
            Dim def = MessageBoxDefaultButton.Button1
            If defaultButton = 2 Then def = MessageBoxDefaultButton.Button2
            If defaultButton = 3 Then def = MessageBoxDefaultButton.Button3
            If String.IsNullOrEmpty(title) Then title = "알림"
            Return MessageBox.Show(text, title, buttons, icon, def)
        End Function

        ''' <summary>Asks with up to three buttons captioned by the caller; returns the 1-based number of
        ''' the button pressed (0 when the dialog is closed otherwise).</summary>
        Public Function MyMsg(text As String, button1 As String, Optional button2 As String = "", Optional button3 As String = "",
                              Optional defaultButton As Integer = 1, Optional title As String = "") As Integer
            Dim captions = New String() {button1, button2, button3}.Where(Function(c) Not String.IsNullOrEmpty(c)).ToArray()
            Using frm As New Form With {.Text = If(String.IsNullOrEmpty(title), "알림", title), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                        .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False,
                                        .ShowInTaskbar = False, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                Dim lbl As New Label With {.Text = text, .AutoSize = True, .Location = New Point(12, 12), .MaximumSize = New Size(600, 0)}
                frm.Controls.Add(lbl)
                Dim answer As Integer = 0
                Dim top = lbl.PreferredHeight + 24
                For i = 0 To captions.Length - 1
                    Dim n = i + 1
                    Dim btn As New Button With {.Text = captions(i), .Location = New Point(12 + i * 96, top), .Size = New Size(88, 28)}
                    AddHandler btn.Click, Sub()
                                              answer = n
                                              frm.Close()
                                          End Sub
                    frm.Controls.Add(btn)
                    If n = defaultButton Then frm.AcceptButton = btn
                Next
                frm.ShowDialog()
                Return answer
            End Using
        End Function

        Private ReadOnly Property LogFolder As String
            Get
                Return Path.Combine(BasePath, "log")
            End Get
        End Property

        Private Sub WriteLog(fileName As String, text As String)
            Try
                Directory.CreateDirectory(LogFolder)
                File.AppendAllText(Path.Combine(LogFolder, fileName), Format(Now, "yyyy-MM-dd HH:mm:ss") & vbTab & text & vbCrLf)
            Catch
            End Try
        End Sub

        ''' <summary>Writes an error of a module/procedure to the error log; shows it when asked.</summary>
        Public Sub ErrLog(moduleName As String, procName As String, text As String, Optional show As Boolean = False)
            WriteLog("Err" & Format(Now, "yyyyMMdd") & ".log", moduleName & vbTab & procName & vbTab & text)
            If show Then Msg(text, MessageBoxButtons.OK, 1, "")
        End Sub

        ''' <summary>Writes a line (a failed statement or a message) to the error log; shows it when asked.</summary>
        Public Sub ErrLog2(text As String, Optional show As Boolean = False)
            WriteLog("Err" & Format(Now, "yyyyMMdd") & ".log", text)
            If show Then Msg(text, MessageBoxButtons.OK, 1, "")
        End Sub

#End Region

#Region " Client settings (an ini file beside the module) "

        Public ReadOnly Property ClientSetupFile As String
            Get
                Return Path.Combine(BasePath, "clientsetup.ini")
            End Get
        End Property

        Public Function IniFile_Read(fileName As String, section As String, key As String, Optional defaultValue As String = "") As String
            If Not File.Exists(fileName) Then Return defaultValue
            Dim cur As String = Nothing
            For Each raw In File.ReadAllLines(fileName)
                Dim line = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    cur = line.Substring(1, line.Length - 2)
                ElseIf cur IsNot Nothing AndAlso String.Equals(cur, section, StringComparison.OrdinalIgnoreCase) Then
                    Dim eq = line.IndexOf("="c)
                    If eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                        Return line.Substring(eq + 1).Trim()
                    End If
                End If
            Next
            Return defaultValue
        End Function

        Public Sub IniFile_Write(fileName As String, section As String, key As String, value As String)
            Dim lines As New List(Of String)
            If File.Exists(fileName) Then lines.AddRange(File.ReadAllLines(fileName))
            Dim secStart = -1, secEnd = lines.Count
            For i = 0 To lines.Count - 1
                Dim line = lines(i).Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    If secStart >= 0 Then secEnd = i : Exit For
                    If String.Equals(line.Substring(1, line.Length - 2), section, StringComparison.OrdinalIgnoreCase) Then secStart = i
                End If
            Next
            If secStart < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            Else
                Dim found = False
                For i = secStart + 1 To secEnd - 1
                    Dim eq = lines(i).IndexOf("="c)
                    If eq > 0 AndAlso String.Equals(lines(i).Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                        lines(i) = key & "=" & value
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then lines.Insert(secEnd, key & "=" & value)
            End If
            Dim dir = Path.GetDirectoryName(fileName)
            If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
            File.WriteAllLines(fileName, lines)
        End Sub

        Public Function clientSetupRead(section As String, key As String) As String
            Return IniFile_Read(ClientSetupFile, section, key, "")
        End Function

        Public Sub clientSetupSave(section As String, key As String, value As String)
            IniFile_Write(ClientSetupFile, section, key, If(value, ""))
        End Sub

#End Region

#Region " Forms and outside modules "

        ''' <summary>True when a form of that name is open; with <paramref name="activate"/> it is brought to the front.</summary>
        Public Function FormActing(formName As String, Optional activate As Boolean = False) As Boolean
            For Each f As Form In Application.OpenForms
                If String.Equals(f.Name, formName, StringComparison.OrdinalIgnoreCase) OrElse
                   String.Equals(f.GetType().Name, formName, StringComparison.OrdinalIgnoreCase) Then
                    If activate Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                        f.Activate()
                        f.BringToFront()
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        Private Function FindModuleType(fileName As String, className As String) As Type
            Dim full = If(Path.IsPathRooted(fileName), fileName, Path.Combine(BasePath, fileName))
            Dim asm = Assembly.LoadFrom(full)
            Dim t = asm.GetTypes().FirstOrDefault(Function(x) String.Equals(x.Name, className, StringComparison.OrdinalIgnoreCase) OrElse
                                                               String.Equals(x.FullName, className, StringComparison.OrdinalIgnoreCase))
            If t Is Nothing Then Throw New TypeLoadException(className & " (" & fileName & ")")
            Return t
        End Function

        ''' <summary>Creates an instance of class <paramref name="className"/> of the module file (beside this module).</summary>
        Public Function DllReflection(fileName As String, className As String, ParamArray args As Object()) As Object
            Return Activator.CreateInstance(FindModuleType(fileName, className), args)
        End Function

        ''' <summary>Creates a form or class of a module file, with constructor arguments.</summary>
        Public Function DllRef(fileName As String, className As String, ParamArray args As Object()) As Object
            Return DllReflection(fileName, className, args)
        End Function

#End Region

#Region " Images and bytes "

        Public Function ImgLoad(data As Byte()) As Image
            If data Is Nothing OrElse data.Length = 0 Then Return Nothing
            Using ms As New MemoryStream(data)
                Using img = Image.FromStream(ms)
                    Return New Bitmap(img)
                End Using
            End Using
        End Function

        Public Function Image2Byte(img As Image, format As Imaging.ImageFormat) As Byte()
            If img Is Nothing Then Return Nothing
            If format Is Nothing Then format = Imaging.ImageFormat.Png
            Using ms As New MemoryStream
                Using copy As New Bitmap(img)
                    copy.Save(ms, format)
                End Using
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>Bytes of a hexadecimal text (two digits a byte).</summary>
        Public Function Hex_To_Bytes(hex As String) As Byte()
            hex = If(hex, "").Trim()
            Dim b(hex.Length \ 2 - 1) As Byte
            For i = 0 To b.Length - 1
                b(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Return b
        End Function

        ''' <summary>GZip of a file (given by path) or of bytes.</summary>
        Public Function CompressByte(fileName As String) As Byte()
            Return CompressByte(File.ReadAllBytes(fileName))
        End Function

        Public Function CompressByte(data As Byte()) As Byte()
            If data Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                Using gz As New GZipStream(ms, CompressionMode.Compress, True)
                    gz.Write(data, 0, data.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Function

        Public Function DecompressByte_FromByte(data As Object) As Byte()
            Dim b As Byte() = TryCast(data, Byte())
            If b Is Nothing OrElse b.Length = 0 Then Return b
            Using src As New MemoryStream(b), gz As New GZipStream(src, CompressionMode.Decompress), dst As New MemoryStream
                gz.CopyTo(dst)
                Return dst.ToArray()
            End Using
        End Function

        ''' <summary>A colour from its stored ARGB number text (empty gives Color.Empty).</summary>
        Public Function ColorFromArgb_Str(argb As String) As Color
            Dim v As Long
            If Not Long.TryParse(Trim(argb), v) Then Return Color.Empty
            Return Color.FromArgb(CInt(If(v > Integer.MaxValue, v - 4294967296L, v)))
        End Function

#End Region

#Region " Values and text "

        ''' <summary>A date from a yyyyMMdd / yyyy-MM-dd (with time) text or a Date; the default otherwise.</summary>
        Public Function getDate(value As Object, defaultValue As Date) As Date
            If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
            If TypeOf value Is Date Then Return CDate(value)
            Dim s = Trim(CStr(value))
            If s = "" Then Return defaultValue
            Dim d As Date
            If Date.TryParseExact(s, New String() {"yyyyMMdd", "yyyyMMddHHmmss", "yyyyMMddHHmm"}, Globalization.CultureInfo.InvariantCulture,
                                  Globalization.DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, d) Then Return d
            Return defaultValue
        End Function

        Public Function Clamp(value As Double, min As Double, max As Double) As Double
            If value < min Then Return min
            If value > max Then Return max
            Return value
        End Function

        ''' <summary>A digits text shown through a numeric pattern, e.g. "20240105" with "0000-00-00".</summary>
        Public Function sFormat(value As Object, pattern As String) As String
            Dim s = Trim(If(value Is Nothing OrElse IsDBNull(value), "", CStr(value)))
            If s = "" Then Return ""
            Return Format(Val(s), pattern)
        End Function

        ''' <summary>A ward/room code shown without its leading station part: <paramref name="mode"/> 1 drops the
        ''' first character of a four-or-more character code (e.g. "1101" → "101").</summary>
        Public Function Bstrim(bsCode As String, mode As Integer) As String
            Dim s = Trim(bsCode)
            If mode = 1 AndAlso s.Length >= 4 Then Return s.Substring(1)
            Return s
        End Function

        ''' <summary>Text with quotes doubled and, with mode 0, trailing blanks cut.</summary>
        Public Function GetStr(text As String, mode As Integer) As String
            Dim s = If(text, "")
            If mode = 0 Then s = s.TrimEnd()
            Return s
        End Function

        ''' <summary>Age text ("NN세" or "NN개월" under two) on a date for a birthday (yyyyMMdd).</summary>
        Public Function AgeCalculate(ymd As String, birthday As String) As String
            Dim y = AgeCalculate2(ymd, birthday)
            If y < 0 Then Return ""
            If y >= 2 Then Return Format(y, "000") & "세"
            Dim b = getDate(birthday, Date.MinValue), d = getDate(ymd, Date.Today)
            Dim months = (d.Year - b.Year) * 12 + d.Month - b.Month - If(d.Day < b.Day, 1, 0)
            Return Format(0, "000") & " " & months & "개월"
        End Function

        ''' <summary>Full years on <paramref name="ymd"/> for a birthday (yyyyMMdd); -1 when unknown.</summary>
        Public Function AgeCalculate2(ymd As String, birthday As String) As Integer
            Dim b = getDate(birthday, Date.MinValue)
            If b = Date.MinValue Then Return -1
            Dim d = getDate(ymd, Date.Today)
            Dim age = d.Year - b.Year
            If d.Month < b.Month OrElse (d.Month = b.Month AndAlso d.Day < b.Day) Then age -= 1
            Return Math.Max(age, 0)
        End Function

#End Region

    End Module

End Namespace
