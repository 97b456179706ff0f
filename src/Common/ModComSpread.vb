' The hospital system's shared spread helpers (module modComSpread, spread events, spread printing).
Imports System.Runtime.CompilerServices
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModComSpread

    Public Module modComSpread

        ''' <summary>Sort state that SpreadSort keeps per sheet: the last sorted column and its direction.</summary>
        Friend Class SortState
            Public Column As Integer = -1
            Public Ascending As Boolean = True
        End Class

        Private ReadOnly _sortStates As New ConditionalWeakTable(Of SheetView, SortState)

        Friend Function GetSortState(sheet As SheetView) As SortState
            Return _sortStates.GetValue(sheet, Function(s) New SortState())
        End Function

#Region "Cursor, sort, seek"

        ''' <summary>
        ''' Gives every spread on the form the arrow cursor. Without Deep only the form's controls and
        ''' the controls of their direct containers are looked at; with Deep every nested level is.
        ''' </summary>
        Public Sub SpreadSetCursor(ByVal Owner As Control, Optional ByVal Deep As Boolean = False)
            If Owner Is Nothing Then Exit Sub
            SetCursorIn(Owner, If(Deep, Integer.MaxValue, 2))
        End Sub

        Private Sub SetCursorIn(ByVal Parent As Control, ByVal Levels As Integer)
            If Levels <= 0 Then Exit Sub
            For Each c As Control In Parent.Controls
                If TypeOf c Is FpSpread Then
                    c.Cursor = Cursors.Default
                Else
                    SetCursorIn(c, Levels - 1)
                End If
            Next
        End Sub

        ''' <summary>
        ''' A left click on a column header sorts the active sheet on that column. Clicking the same
        ''' column again reverses the order; another column starts ascending.
        ''' </summary>
        Public Sub SpreadSort(ByVal Spread As FpSpread, ByVal e As CellClickEventArgs)
            If Spread Is Nothing OrElse e Is Nothing Then Exit Sub
            If Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left Then Exit Sub
            If e.Column < 0 Then Exit Sub

            Dim sheet As SheetView = Spread.ActiveSheet
            If sheet Is Nothing OrElse sheet.RowCount = 0 Then Exit Sub

            Dim state As SortState = GetSortState(sheet)
            If state.Column = e.Column Then
                state.Ascending = Not state.Ascending
            Else
                state.Column = e.Column
                state.Ascending = True
            End If
            sheet.SortRows(e.Column, state.Ascending, True)
        End Sub

        ''' <summary>
        ''' Looks for SeekStr in column Col of the active sheet and makes the first matching visible
        ''' row active. PartMatch finds the text anywhere in the cell, otherwise the cell must start
        ''' with it; case is ignored. FromActive starts below the active row and wraps to the top.
        ''' Returns False when no row matches.
        ''' </summary>
        Public Function SpreadSeek(ByVal Spread As FpSpread, ByVal Col As Integer, ByVal SeekStr As String,
                                   Optional ByVal PartMatch As Boolean = True, Optional ByVal FromActive As Boolean = False) As Boolean
            If Spread Is Nothing Then Return False
            Return SheetSeek(Spread, Spread.ActiveSheet, Col, SeekStr, PartMatch, FromActive)
        End Function

        Friend Function SheetSeek(ByVal Spread As FpSpread, ByVal Sheet As SheetView, ByVal Col As Integer, ByVal SeekStr As String,
                                  ByVal PartMatch As Boolean, ByVal FromActive As Boolean) As Boolean
            If Sheet Is Nothing Then Return False
            Dim target As String = Trim(SeekStr & "")
            If target = "" OrElse Col < 0 OrElse Col >= Sheet.ColumnCount Then Return False

            Dim count As Integer = Sheet.RowCount
            Dim start As Integer = If(FromActive, Sheet.ActiveRowIndex + 1, 0)
            If start < 0 OrElse start >= count Then start = 0

            For n As Integer = 0 To count - 1
                Dim r As Integer = (start + n) Mod count
                If Not FromActive AndAlso r < start Then Exit For
                If Not Sheet.Rows(r).Visible Then Continue For

                Dim text As String = Trim(Sheet.GetText(r, Col) & "")
                Dim hit As Boolean
                If PartMatch Then
                    hit = InStr(1, text, target, CompareMethod.Text) > 0
                Else
                    hit = text.StartsWith(target, StringComparison.CurrentCultureIgnoreCase)
                End If

                If hit Then
                    Sheet.SetActiveCell(r, Col)
                    If Spread IsNot Nothing Then Spread.SetViewportTopRow(0, r)
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Moves the active row one place up or down by swapping its cell values and tags with the
        ''' neighbouring row. The active cell follows the moved row.
        ''' </summary>
        Public Sub SpreadRow_UPandDown(ByVal Sheet As SheetView, ByVal Up As Boolean)
            If Sheet Is Nothing Then Exit Sub
            Dim row As Integer = Sheet.ActiveRowIndex
            Dim other As Integer = If(Up, row - 1, row + 1)
            If row < 0 OrElse other < 0 OrElse row >= Sheet.RowCount OrElse other >= Sheet.RowCount Then Exit Sub

            For c As Integer = 0 To Sheet.ColumnCount - 1
                Dim a = Sheet.Cells(row, c)
                Dim b = Sheet.Cells(other, c)
                Dim v As Object = a.Value
                Dim t As Object = a.Tag
                a.Value = b.Value
                a.Tag = b.Tag
                b.Value = v
                b.Tag = t
            Next
            Dim rowTag As Object = Sheet.Rows(row).Tag
            Sheet.Rows(row).Tag = Sheet.Rows(other).Tag
            Sheet.Rows(other).Tag = rowTag

            Sheet.SetActiveCell(other, Math.Max(Sheet.ActiveColumnIndex, 0))
        End Sub

        ''' <summary>A right click on a cell makes that cell active, so a context menu works on the clicked row.</summary>
        Public Sub SetActiveCell_RClick(ByVal Spread As FpSpread, ByVal e As CellClickEventArgs)
            If Spread Is Nothing OrElse e Is Nothing Then Exit Sub
            If e.ColumnHeader OrElse e.RowHeader Then Exit Sub
            If e.Row < 0 OrElse e.Column < 0 Then Exit Sub
            Spread.ActiveSheet.SetActiveCell(e.Row, e.Column)
        End Sub

#End Region

#Region "Cells"

        ''' <summary>
        ''' The cell at Row in the column given by index or by name. A name is looked up among the
        ''' sheet's columns, then among the column header texts.
        ''' </summary>
        <Extension>
        Public Function CellX(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Object) As Cell
            Return Sheet.Cells(Row, ColumnIndexOf(Sheet, Col))
        End Function

        Friend Function ColumnIndexOf(ByVal Sheet As SheetView, ByVal Col As Object) As Integer
            If TypeOf Col Is String Then
                Dim name As String = CStr(Col)
                Dim column = Sheet.Columns(name)
                If column IsNot Nothing Then Return column.Index
                For c As Integer = 0 To Sheet.ColumnCount - 1
                    If Trim(Sheet.ColumnHeader.Cells(0, c).Text & "") = name Then Return c
                Next
                Throw New ArgumentException("No column named " & name, NameOf(Col))
            End If
            Return CInt(Col)
        End Function

        ''' <summary>
        ''' Merges the block into one span. Spans that overlap the block are removed first, so the
        ''' new span never crosses an old one.
        ''' </summary>
        Public Sub AddSpanCells(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Integer, ByVal RowCount As Integer, ByVal ColCount As Integer)
            If Sheet Is Nothing OrElse RowCount <= 0 OrElse ColCount <= 0 Then Exit Sub
            For r As Integer = Row To Row + RowCount - 1
                For c As Integer = Col To Col + ColCount - 1
                    Dim span = Sheet.GetSpanCell(r, c)
                    If span IsNot Nothing Then Sheet.RemoveSpanCell(span.Row, span.Column)
                Next
            Next
            If RowCount > 1 OrElse ColCount > 1 Then
                Sheet.AddSpanCell(Row, Col, RowCount, ColCount)
            End If
        End Sub

        ''' <summary>
        ''' Every cell of every selected range, each once, in range order. A range over whole rows or
        ''' columns covers the sheet's rows or columns. With no selection the list is empty.
        ''' </summary>
        Public Function GetSelectionCells(ByVal Sheet As SheetView) As List(Of Cell)
            Dim result As New List(Of Cell)
            If Sheet Is Nothing Then Return result
            Dim seen As New HashSet(Of Long)
            For i As Integer = 0 To Sheet.SelectionCount - 1
                Dim cr = Sheet.GetSelection(i)
                If cr Is Nothing Then Continue For
                Dim r0 As Integer = If(cr.Row < 0, 0, cr.Row)
                Dim rc As Integer = If(cr.Row < 0 OrElse cr.RowCount < 0, Sheet.RowCount, cr.RowCount)
                Dim c0 As Integer = If(cr.Column < 0, 0, cr.Column)
                Dim cc As Integer = If(cr.Column < 0 OrElse cr.ColumnCount < 0, Sheet.ColumnCount, cr.ColumnCount)
                For r As Integer = r0 To Math.Min(r0 + rc, Sheet.RowCount) - 1
                    For c As Integer = c0 To Math.Min(c0 + cc, Sheet.ColumnCount) - 1
                        If seen.Add(CLng(r) * 100000L + c) Then result.Add(Sheet.Cells(r, c))
                    Next
                Next
            Next
            Return result
        End Function

        ''' <summary>
        ''' Sets border sides on the block Row1..Row2, Col1..Col2 with the given side: Left on the
        ''' first column, Top on the first row, Right on the last column and Bottom on the last row.
        ''' Sides not asked for keep what the cell had.
        ''' </summary>
        Public Sub BorderSet(ByVal Sheet As SheetView, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer,
                             ByVal Side As FarPoint.Win.ComplexBorderSide,
                             ByVal bLeft As Boolean, ByVal bTop As Boolean, ByVal bRight As Boolean, ByVal bBottom As Boolean)
            If Sheet Is Nothing Then Exit Sub
            For r As Integer = Math.Min(Row1, Row2) To Math.Max(Row1, Row2)
                For c As Integer = Math.Min(Col1, Col2) To Math.Max(Col1, Col2)
                    Dim old As FarPoint.Win.ComplexBorder = TryCast(Sheet.Cells(r, c).Border, FarPoint.Win.ComplexBorder)
                    Dim l As FarPoint.Win.ComplexBorderSide = If(old Is Nothing, Nothing, old.Left)
                    Dim t As FarPoint.Win.ComplexBorderSide = If(old Is Nothing, Nothing, old.Top)
                    Dim rt As FarPoint.Win.ComplexBorderSide = If(old Is Nothing, Nothing, old.Right)
                    Dim b As FarPoint.Win.ComplexBorderSide = If(old Is Nothing, Nothing, old.Bottom)
                    If bLeft AndAlso c = Math.Min(Col1, Col2) Then l = Side
                    If bTop AndAlso r = Math.Min(Row1, Row2) Then t = Side
                    If bRight AndAlso c = Math.Max(Col1, Col2) Then rt = Side
                    If bBottom AndAlso r = Math.Max(Row1, Row2) Then b = Side
                    Sheet.Cells(r, c).Border = New FarPoint.Win.ComplexBorder(l, t, rt, b)
                Next
            Next
        End Sub

#End Region

#Region "Tree nodes in a sheet"

        ' A node cell is a check box cell whose Tag is the node key; True shows the collapsed
        ' picture, False the expanded one. A child row carries its parent's key as the Tag of the
        ' cell in the parent's column, with no cell type.

        ''' <summary>Makes the cell a tree node with the given key and caption, expanded.</summary>
        Public Sub sNode_Create(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Integer, ByVal NodeKey As String, ByVal Caption As String,
                                ByVal CollapsedImage As Image, ByVal ExpandedImage As Image, Optional ByVal NodeFont As Font = Nothing)
            Dim ct As New FarPoint.Win.Spread.CellType.CheckBoxCellType()
            ct.Caption = Caption
            If ct.Picture Is Nothing Then ct.Picture = New FarPoint.Win.CheckBoxPicture()
            If CollapsedImage IsNot Nothing Then
                ct.Picture.True = CollapsedImage
            End If
            If ExpandedImage IsNot Nothing Then
                ct.Picture.False = ExpandedImage
            End If
            With Sheet.Cells(Row, Col)
                .CellType = ct
                .Tag = NodeKey
                .Value = False
                If NodeFont IsNot Nothing Then .Font = NodeFont
            End With
        End Sub

        ''' <summary>Marks the row as a child of the node NodeKey in column Col; Text is shown in that cell.</summary>
        Public Sub sNode_SubCreate(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Integer, ByVal NodeKey As String, ByVal Text As String,
                                   Optional ByVal NodeFont As Font = Nothing)
            With Sheet.Cells(Row, Col)
                .Tag = NodeKey
                .Value = Text
                If NodeFont IsNot Nothing Then .Font = NodeFont
            End With
        End Sub

        ''' <summary>Collapses every node in the given columns from StartRow down, hiding all their child rows.</summary>
        Public Sub sNode_HideMode(ByVal Sheet As SheetView, ByVal StartRow As Integer, ByVal Cols As Integer())
            If Sheet Is Nothing OrElse Cols Is Nothing Then Exit Sub
            For r As Integer = Math.Max(StartRow, 0) To Sheet.RowCount - 1
                For Each c In Cols
                    If c < 0 OrElse c >= Sheet.ColumnCount Then Continue For
                    If IsNodeCell(Sheet, r, c) Then
                        Sheet.Cells(r, c).Value = True
                    ElseIf Sheet.Cells(r, c).Tag IsNot Nothing AndAlso CStr(Sheet.Cells(r, c).Tag) <> "" Then
                        Sheet.Rows(r).Visible = False
                    End If
                Next
            Next
        End Sub

        ''' <summary>
        ''' Handler for a spread's ButtonClicked: a click on a node cell hides (value True) or shows
        ''' (value False) its child rows. Hidden rows of collapsed nodes below stay hidden on expand.
        ''' </summary>
        Public Sub sNode_ButtonClickedEvent(ByVal sender As Object, ByVal e As EditorNotifyEventArgs)
            Dim spr As FpSpread = TryCast(sender, FpSpread)
            If spr Is Nothing OrElse e Is Nothing Then Exit Sub
            Dim sheet As SheetView = spr.ActiveSheet
            If sheet Is Nothing OrElse Not IsNodeCell(sheet, e.Row, e.Column) Then Exit Sub

            Dim collapsed As Boolean = CBool(If(sheet.Cells(e.Row, e.Column).Value, False))
            spr.SuspendLayout()
            Try
                SetChildrenVisible(sheet, e.Row, e.Column, Not collapsed)
            Finally
                spr.ResumeLayout()
            End Try
        End Sub

        Private Function IsNodeCell(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Integer) As Boolean
            If Row < 0 OrElse Col < 0 OrElse Row >= Sheet.RowCount OrElse Col >= Sheet.ColumnCount Then Return False
            Dim cell = Sheet.Cells(Row, Col)
            Return TypeOf cell.CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType AndAlso TypeOf cell.Tag Is String
        End Function

        Private Sub SetChildrenVisible(ByVal Sheet As SheetView, ByVal NodeRow As Integer, ByVal NodeCol As Integer, ByVal Show As Boolean)
            Dim key As String = CStr(Sheet.Cells(NodeRow, NodeCol).Tag)
            For r As Integer = 0 To Sheet.RowCount - 1
                If r = NodeRow Then Continue For
                Dim cell = Sheet.Cells(r, NodeCol)
                If TypeOf cell.CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then Continue For
                If Not (TypeOf cell.Tag Is String AndAlso CStr(cell.Tag) = key) Then Continue For

                Sheet.Rows(r).Visible = Show
                ' A child row may hold a node of its own further right.
                For c As Integer = NodeCol + 1 To Sheet.ColumnCount - 1
                    If IsNodeCell(Sheet, r, c) Then
                        Dim childCollapsed As Boolean = CBool(If(Sheet.Cells(r, c).Value, False))
                        SetChildrenVisible(Sheet, r, c, Show AndAlso Not childCollapsed)
                    End If
                Next
            Next
        End Sub

#End Region

#Region "Excel"

        ''' <summary>
        ''' Saves the cell texts of the active sheet (with its column headers) as an Excel XML
        ''' workbook, asking where with FileTitle as the proposed name. OpenAfter opens the saved
        ''' file. Returns the path, or "" when cancelled.
        ''' </summary>
        Public Function SaveExcel(ByVal FileTitle As String, ByVal Spread As FpSpread, Optional ByVal OpenAfter As Boolean = False) As String
            If Spread Is Nothing OrElse Spread.ActiveSheet Is Nothing Then Return ""
            Dim path As String
            Using dlg As New SaveFileDialog With {
                .Filter = "Excel (*.xml)|*.xml",
                .FileName = MakeFileName(FileTitle) & ".xml",
                .OverwritePrompt = True
            }
                If dlg.ShowDialog() <> DialogResult.OK Then Return ""
                path = dlg.FileName
            End Using
            WriteExcelXml(Spread.ActiveSheet, path)
            If OpenAfter Then
                ' The file is saved either way; a machine with no program for it only leaves it unopened.
                Try
                    Process.Start(New ProcessStartInfo(path) With {.UseShellExecute = True})
                Catch ex As System.ComponentModel.Win32Exception
                End Try
            End If
            Return path
        End Function

        Private Function MakeFileName(ByVal Title As String) As String
            Dim name As String = Trim(Title & "")
            For Each ch In IO.Path.GetInvalidFileNameChars()
                name = name.Replace(ch, "_"c)
            Next
            Return If(name = "", "Sheet", name)
        End Function

        ''' <summary>Writes the sheet as an Excel 2003 XML workbook: a header row, then every row's cell texts.</summary>
        Friend Sub WriteExcelXml(ByVal Sheet As SheetView, ByVal Path As String)
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim table As New XElement(ss + "Table")
            Dim head As New XElement(ss + "Row")
            For c As Integer = 0 To Sheet.ColumnCount - 1
                head.Add(New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", "String"), Sheet.ColumnHeader.Cells(0, c).Text & "")))
            Next
            table.Add(head)
            For r As Integer = 0 To Sheet.RowCount - 1
                Dim row As New XElement(ss + "Row")
                For c As Integer = 0 To Sheet.ColumnCount - 1
                    Dim text As String = Sheet.GetText(r, c) & ""
                    Dim num As Double
                    Dim isNum As Boolean = text <> "" AndAlso Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, num)
                    row.Add(New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", If(isNum, "Number", "String")), text)))
                Next
                table.Add(row)
            Next
            Dim name As String = Trim(Sheet.SheetName & "")
            Dim doc As New XDocument(
                New XProcessingInstruction("mso-application", "progid=""Excel.Sheet"""),
                New XElement(ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ss.NamespaceName),
                    New XElement(ss + "Worksheet", New XAttribute(ss + "Name", If(name = "", "Sheet1", name)), table)))
            doc.Save(Path)
        End Sub

#End Region

#Region "Print preview"

        ''' <summary>
        ''' Arranges for the print preview window that the spread opens next to come up maximized
        ''' with automatic zoom. The window is looked for while it opens, for at most ten seconds.
        ''' </summary>
        Public Sub SetPreviewMaximizeAndZoomAuto(ByVal Spread As FpSpread)
            Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
            Dim ticks As Integer = 0
            Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ticks += 1
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If known.Contains(f) Then Continue For
                        Dim ppc As PrintPreviewControl = FindPreviewControl(f)
                        If ppc Is Nothing Then Continue For
                        f.WindowState = FormWindowState.Maximized
                        ppc.AutoZoom = True
                        ticks = Integer.MaxValue
                        Exit For
                    Next
                    If ticks >= 100 Then
                        timer.Stop()
                        timer.Dispose()
                    End If
                End Sub
            timer.Start()
        End Sub

        Private Function FindPreviewControl(ByVal Parent As Control) As PrintPreviewControl
            For Each c As Control In Parent.Controls
                If TypeOf c Is PrintPreviewControl Then Return DirectCast(c, PrintPreviewControl)
                Dim inner = FindPreviewControl(c)
                If inner IsNot Nothing Then Return inner
            Next
            Return Nothing
        End Function

#End Region

    End Module

    ''' <summary>Shared key handling added to spreads.</summary>
    Public Class CsSpreadEvent

        ''' <summary>
        ''' Stops the spread's own paste (Ctrl+V, Shift+Insert) so cells copied elsewhere cannot
        ''' bring their cell types and styles into the sheet. Typing into a cell editor is not
        ''' affected.
        ''' </summary>
        Public Shared Sub AddSpreadKeyDownEventOnPaste(ByVal Spread As FpSpread)
            If Spread Is Nothing Then Exit Sub
            RemoveHandler Spread.KeyDown, AddressOf Spread_KeyDownOnPaste
            AddHandler Spread.KeyDown, AddressOf Spread_KeyDownOnPaste
        End Sub

        Private Shared Sub Spread_KeyDownOnPaste(ByVal sender As Object, ByVal e As KeyEventArgs)
            If (e.Control AndAlso e.KeyCode = Keys.V) OrElse (e.Shift AndAlso e.KeyCode = Keys.Insert) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

    End Class

    ''' <summary>Printing a sheet with a title, header lines and a footer.</summary>
    Public Class clsSpreadPrint

        ''' <summary>Header codes for the title line and for the smaller header lines.</summary>
        Public Shared TitleFont As String = "/fn""맑은 고딕"" /fz""16"" /fb1 "
        Public Shared HeaderFont As String = "/fn""맑은 고딕"" /fz""9"" /fb0 "

        ''' <summary>
        ''' Prints sheet nSheet with Header and Header2 as the page header (header codes as written),
        ''' fitted to one page wide. Preview shows the preview window first.
        ''' </summary>
        Public Shared Sub SpreadPrint(ByVal Spread As FpSpread, ByVal nSheet As Integer, ByVal Header As String, ByVal Header2 As String,
                                      Optional ByVal Preview As Boolean = True,
                                      Optional ByVal ShowColumnHeader As PrintHeader = PrintHeader.Show,
                                      Optional ByVal ShowRowHeader As PrintHeader = PrintHeader.Hide,
                                      Optional ByVal Orientation As PrintOrientation = PrintOrientation.Auto)
            Dim pi As PrintInfo = Spread.Sheets(nSheet).PrintInfo
            With pi
                .Header = Header & Header2
                .ShowColumnHeader = ShowColumnHeader
                .ShowRowHeader = ShowRowHeader
                .Orientation = Orientation
                .ShowColor = True
                .UseSmartPrint = True
                .SmartPrintPagesWide = 1
                .Preview = Preview
            End With
            If Preview Then modComSpread.SetPreviewMaximizeAndZoomAuto(Spread)
            Spread.PrintSheet(nSheet)
        End Sub

        ''' <summary>
        ''' Prints a list sheet: Title centred on the first header line, HeaderLeft and HeaderRight on
        ''' the second, Footer centred at the bottom ("/p" is the page number).
        ''' </summary>
        Public Shared Sub EasyPrint(ByVal Spread As FpSpread, ByVal nSheet As Integer, ByVal Title As String,
                                    ByVal HeaderLeft As String, ByVal HeaderRight As String, ByVal Footer As String,
                                    Optional ByVal Orientation As PrintOrientation = PrintOrientation.Auto,
                                    Optional ByVal ShowColumnHeader As PrintHeader = PrintHeader.Show,
                                    Optional ByVal ShowRowHeader As PrintHeader = PrintHeader.Hide,
                                    Optional ByVal ShowBorder As Boolean = True,
                                    Optional ByVal Preview As Boolean = True)
            Dim header As String = "/c" & TitleFont & Title & "/n /n "
            Dim header2 As String = "/l" & HeaderFont & HeaderLeft & "/r" & HeaderFont & HeaderRight & "/n "
            Dim pi As PrintInfo = Spread.Sheets(nSheet).PrintInfo
            pi.Footer = "/c" & HeaderFont & Footer
            pi.ShowBorder = ShowBorder
            SpreadPrint(Spread, nSheet, header, header2, Preview, ShowColumnHeader, ShowRowHeader, Orientation)
        End Sub

        ''' <summary>
        ''' Before printing, gives the check box cells of the sheet plain drawn pictures (empty box,
        ''' ticked box) that print clearly. The drawn button face, ticked box and half-ticked box are
        ''' handed back.
        ''' </summary>
        Public Shared Sub Change_CheckCellImage(ByVal Spread As FpSpread, ByVal nSheet As Integer,
                                                ByRef ButtonImage As Image, ByRef CheckImage As Image, ByRef HalfCheckImage As Image)
            Dim emptyBox As Image = DrawBox(0)
            CheckImage = DrawBox(1)
            HalfCheckImage = DrawBox(2)
            ButtonImage = DrawButtonFace()

            Dim sheet As SheetView = Spread.Sheets(nSheet)
            Dim done As New HashSet(Of Object)
            For r As Integer = 0 To sheet.RowCount - 1
                For c As Integer = 0 To sheet.ColumnCount - 1
                    Dim ct = TryCast(sheet.Cells(r, c).CellType, FarPoint.Win.Spread.CellType.CheckBoxCellType)
                    If ct Is Nothing OrElse Not done.Add(ct) Then Continue For
                    If ct.Picture Is Nothing Then ct.Picture = New FarPoint.Win.CheckBoxPicture()
                    ct.Picture.True = CheckImage
                    ct.Picture.False = emptyBox
                Next
            Next
        End Sub

        ''' <summary>A 13 x 13 box: 0 empty, 1 ticked, 2 half ticked (filled square).</summary>
        Private Shared Function DrawBox(ByVal Kind As Integer) As Image
            Dim bmp As New Bitmap(13, 13)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.DrawRectangle(Pens.Black, 0, 0, 12, 12)
                Select Case Kind
                    Case 1
                        Using p As New Pen(Color.Black, 2)
                            g.DrawLines(p, {New Point(3, 6), New Point(5, 9), New Point(10, 3)})
                        End Using
                    Case 2
                        g.FillRectangle(Brushes.Black, 3, 3, 7, 7)
                End Select
            End Using
            Return bmp
        End Function

        Private Shared Function DrawButtonFace() As Image
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.DrawRectangle(Pens.Gray, 0, 0, 15, 15)
            End Using
            Return bmp
        End Function

    End Class

End Namespace

Namespace Global.cspModComSpread

    ''' <summary>The same spread helpers under their second namespace; each member hands over to pelnodexModComSpread.modComSpread.</summary>
    Public Module modComSpread

        Public Function CellX(ByVal Sheet As SheetView, ByVal Row As Integer, ByVal Col As Object) As Cell
            Return pelnodexModComSpread.modComSpread.CellX(Sheet, Row, Col)
        End Function

        Public Sub SetActiveCell_RClick(ByVal Spread As FpSpread, ByVal e As CellClickEventArgs)
            pelnodexModComSpread.modComSpread.SetActiveCell_RClick(Spread, e)
        End Sub

        Public Function SpreadSeek(ByVal Spread As FpSpread, ByVal Col As Integer, ByVal SeekStr As String,
                                   Optional ByVal PartMatch As Boolean = True, Optional ByVal FromActive As Boolean = False) As Boolean
            Return pelnodexModComSpread.modComSpread.SpreadSeek(Spread, Col, SeekStr, PartMatch, FromActive)
        End Function

        Public Sub SpreadSort(ByVal Spread As FpSpread, ByVal e As CellClickEventArgs)
            pelnodexModComSpread.modComSpread.SpreadSort(Spread, e)
        End Sub

        Public Sub SpreadSetCursor(ByVal Owner As Control, Optional ByVal Deep As Boolean = False)
            pelnodexModComSpread.modComSpread.SpreadSetCursor(Owner, Deep)
        End Sub

        Public Sub sNode_ButtonClickedEvent(ByVal sender As Object, ByVal e As EditorNotifyEventArgs)
            pelnodexModComSpread.modComSpread.sNode_ButtonClickedEvent(sender, e)
        End Sub

    End Module

End Namespace
