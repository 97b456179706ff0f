' Example host: the hospital system's main program is not part of this project. This host does its
' part and no more: it reads host.ini (or the file named by EMR_HOST_INI), opens the database
' connection, fills the shared records, then calls the public method of clsEMRNewViewer (or
' clsPi.PatientInfoListLoad, ImageEditor.ShowEditor) named by its first argument with the remaining
' arguments, or opens the module's form whose class name is given.
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Module Host
    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: Host <clsEMRNewViewer method | PatientInfoListLoad | ShowEditor | form class> [arguments …]")
            Return 2
        End If
        Dim ini = ReadIni(If(Environment.GetEnvironmentVariable("EMR_HOST_INI"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "host.ini")))

        myCon = New MySqlConnection($"SERVER={ini("db_host")};PORT={ini("db_port")};UID={ini("db_user")};PWD={ini("db_password")};DATABASE={ini("db_name")};ALLOW USER VARIABLES=TRUE;CHARSET=utf8mb4;")
        myCon.Open()
        WSREC.DBDir = ini("db_name")
        WSREC.DBEtc = ini("db_kind")
        WSREC.JinryoDir = ini("jinryo_dir")
        WSREC.MisDir = ini("mis_dir")
        WSREC.Setup56 = ini("image_folder")
        For i = 0 To WKSREC.Length - 1
            WKSREC(i) = New KwaSuRec
        Next
        With welneLor.My.MySettings.Default
            .ServerEMRHost = ini("library_host")
            .ServerEMRPort = CInt(ini("library_port"))
            .ServerEMRUser = ini("library_user")
            .ServerEMRPassword = ini("library_password")
        End With
        If ini("scan_folder") <> "" Then Environment.SetEnvironmentVariable("EMR_TWAIN_SCAN_FOLDER", ini("scan_folder"))

        Dim user As New userRecord With {.ID = ini("user_id")}
        Dim m = pelnodexModCommon.MemberData.GetModel(user.ID, "*", "")
        user.Name = m.name : user.Bu = m.bu : user.Part = m.part : user.Jinchal = m.jinchal
        USERNAME = user.ID
        welneLor.modEMRNewViewer.eUsrR = user

        ' A method that fills or reads the caller's own spread gets one of the host's, shown after the call.
        Dim spread As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
        spread.Sheets.Count = 1
        ' The form of a given form code goes into it as mrform stores it (as the designer opens it).
        Dim fillSpread = Sub(code As String)
                             Dim f = pelnodexModCommon.MRFormData.GetModel(code, "*", Nothing)
                             If Not f.hasData Then Console.Error.WriteLine("no form " & code)
                             pelnodexModCommon.EMRFormData.LoadFssFile(spread, pelnodexModCommon.EMRFormData.FssFileCreate(f.file, f.code, f.etc3), False)
                         End Sub
        Dim known As New Dictionary(Of Type, Object) From {{GetType(SuRec), WSREC}, {GetType(KwaSuRec()), WKSREC}, {GetType(MySqlConnection), myCon}, {GetType(userRecord), user},
            {GetType(FarPoint.Win.Spread.FpSpread), spread},
            {GetType(Action(Of IEnumerable(Of ValueTuple(Of String, String)))), New Action(Of IEnumerable(Of ValueTuple(Of String, String)))(Sub(list) list.ToList().ForEach(Sub(x) Console.WriteLine(x.Item1 & vbTab & x.Item2)))},
            {GetType([Delegate]), New Action(Of Drawing.Image)(Sub(img)
                                                                   img.Save("result.png")
                                                                   Console.WriteLine("result.png")
                                                               End Sub)}}
        Dim viewerMethod = GetType(welneLor.clsEMRNewViewer).GetMethod(args(0))
        Dim piMethod = GetType(welneLor.clsPi).GetMethod(args(0))
        Dim editorMethod = GetType(welneLor.ImageEditor).GetMethod(args(0))
        Dim target As Object = Nothing
        Dim method As MethodInfo = If(viewerMethod, If(piMethod, editorMethod))
        If method IsNot Nothing Then
            target = Activator.CreateInstance(method.DeclaringType)
            Dim rest = New Queue(Of String)(args.Skip(1))
            Dim values = method.GetParameters().Select(
                Function(p)
                    Dim t = If(p.ParameterType.IsByRef, p.ParameterType.GetElementType(), p.ParameterType)
                    If known.ContainsKey(t) Then Return known(t)
                    If p.Name = "sprObj" Then Return spread
                    ' A sheet argument is the host's sheet, holding the form named by the next argument.
                    If t Is GetType(FarPoint.Win.Spread.SheetView) Then
                        If rest.Count > 0 Then fillSpread(rest.Dequeue())
                        Return spread.Sheets(0)
                    End If
                    ' The patient, in the order of the charting call: unit, in/out, chart, type, doctor, date, admission date.
                    If t Is GetType(welneLor.InfoDto) Then
                        Dim dto As New welneLor.InfoDto
                        For Each name In {"Saup", "Weibgu", "Chart", "Yuhyung", "Jinchal", "Ymd", "IbYmd"}
                            If rest.Count > 0 Then t.GetProperty(name).SetValue(dto, rest.Dequeue())
                        Next
                        Return dto
                    End If
                    If p.Name = "mrfCode" AndAlso method.Name = "PrintInfoSetting" AndAlso rest.Count > 0 Then fillSpread(rest.Peek())
                    If t Is GetType(AxFPSpreadADO.AxfpSpread) Then
                        Dim ax As New AxFPSpreadADO.AxfpSpread
                        If rest.Count > 0 Then ax.LoadFromFile(rest.Dequeue())
                        Return ax
                    End If
                    If t Is GetType(Drawing.Image) Then Return If(rest.Count > 0, Drawing.Image.FromFile(rest.Dequeue()), Nothing)
                    If rest.Count > 0 Then Return Convert.ChangeType(rest.Dequeue(), t)
                    If p.IsOptional Then Return p.DefaultValue
                    Return If(t.IsValueType, Activator.CreateInstance(t), Nothing)
                End Function).ToArray()
            Dim result = method.Invoke(target, values)
            Dim showSpread = method.GetParameters().Any(Function(p) p.Name = "sprObj" OrElse p.ParameterType Is GetType(FarPoint.Win.Spread.FpSpread))
            If method.Name = "PrintInfoSetting" Then
                ' The call only sets the sheet's print settings: the caller prints, to the preview or the PDF file given.
                spread.SafePrint(spread, CInt(values(1)))
                showSpread = False
            End If
            If TypeOf result Is FarPoint.Win.Spread.SheetView Then
                spread.Sheets(0) = CType(result, FarPoint.Win.Spread.SheetView)
                result = Nothing
                showSpread = True
            End If
            If TypeOf result Is Drawing.Image Then
                CType(result, Drawing.Image).Save("result.png")
                result = "result.png"
            End If
            If result IsNot Nothing Then Console.WriteLine(result)
            For Each p In method.GetParameters().Where(Function(x) x.ParameterType.IsByRef AndAlso Not known.ContainsKey(x.ParameterType.GetElementType()))
                Console.WriteLine(p.Name & " = " & CStr(values(p.Position)))
            Next
            If showSpread Then
                Dim frm As New Form With {.Text = args(0), .Width = 1000, .Height = 700}
                spread.Visible = True
                frm.Controls.Add(spread)
                frm.Show()
            End If
        Else
            Dim formType = GetType(welneLor.clsEMRNewViewer).Assembly.GetType("welneLor." & args(0), False, True)
            If formType Is Nothing OrElse Not GetType(Form).IsAssignableFrom(formType) Then
                Console.Error.WriteLine("no public method or form named " & args(0))
                Return 2
            End If
            Dim frm = CType(Activator.CreateInstance(formType), Form)
            Dim userField = formType.GetField("mUsrR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If userField IsNot Nothing Then userField.SetValue(frm, user)
            frm.Show()
        End If

        ' The module's screens are modeless: keep the message loop while any of them is shown (Mono's
        ' printing leaves its hidden status window among the open forms).
        Dim anyShown = Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible)
        If anyShown() Then
            Dim ctx As New ApplicationContext
            AddHandler Application.Idle, Sub() If Not anyShown() Then ctx.ExitThread()
            Application.Run(ctx)
        End If
        Return 0
    End Function

    Private Function ReadIni(file As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line In IO.File.ReadAllLines(file)
            Dim t = line.Trim()
            If t = "" OrElse t.StartsWith(";") OrElse Not t.Contains("=") Then Continue For
            d(t.Substring(0, t.IndexOf("="c)).Trim()) = t.Substring(t.IndexOf("="c) + 1).Trim()
        Next
        Return d
    End Function
End Module
