' The hospital system's shared custom controls (chart number box, picture list, drag-and-drop tree, button).
Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Namespace Global.pelnodexControls

    ''' <summary>Chart number lookups shared by the chart text boxes.</summary>
    Public Module modControl

        ''' <summary>Charts are eight digits; "123" becomes "00000123". Other text is returned trimmed.</summary>
        Public Function ChartFormat(ByVal Text As String) As String
            Dim t As String = Trim(Text & "")
            If t <> "" AndAlso IsNumeric(t) Then Return Format(Val(t), "00000000")
            Return t
        End Function

        ''' <summary>
        ''' Opens the patient search of the hospital system with Value as the search text. Returns the
        ''' chosen chart and name, or ("", "") when nothing was chosen.
        ''' </summary>
        Public Function ChartSearch(Optional ByVal Value As String = "") As (Chart As String, Name As String)
            Dim seek As Object = pelnodexModCommon.modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")
            If seek Is Nothing Then Return ("", "")
            Dim result As String = If(Value, "")
            seek.InjukSearch(pelnodexModCommon.modCommon.WSREC, pelnodexModCommon.modCommon.myCon, "통합", result)
            ' The answer holds the chart in its first eight characters and the name from the eleventh on.
            Dim chart As String = Trim(Mid(result & "", 1, 8))
            If chart = "" Then Return ("", "")
            Return (chart, Trim(Mid(result & "", 11)))
        End Function

        ''' <summary>
        ''' Patients whose chart (for digits) or name (otherwise) equals Search, as (chart, name)
        ''' pairs, read from the patient table wj of the hospital database.
        ''' </summary>
        Public Function ChartFind(ByVal Search As String) As List(Of (Chart As String, Name As String))
            Dim found As New List(Of (Chart As String, Name As String))
            Dim s As String = Trim(Search & "")
            If s = "" Then Return found
            Dim con As MySqlConnection = pelnodexModCommon.modCommon.myCon
            If con Is Nothing Then Return found
            Dim db As String = pelnodexModCommon.modCommon.WSREC.DBDir
            Dim byChart As Boolean = IsNumeric(s)
            Dim sql As String = "SELECT wj_chart, wj_suname FROM `" & db.Replace("`", "``") & "`.wj WHERE " &
                                If(byChart, "wj_chart = @v", "wj_suname = @v")
            If con.State <> ConnectionState.Open Then con.Open()
            Using cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@v", If(byChart, ChartFormat(s), s))
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        found.Add((Trim(rd("wj_chart") & ""), Trim(rd("wj_suname") & "")))
                    End While
                End Using
            End Using
            Return found
        End Function

        ''' <summary>
        ''' Resolves what was typed into a chart box: one patient found is taken, none or several
        ''' open the patient search (with the typed text when there are several).
        ''' </summary>
        Public Function ChartResolve(ByVal Typed As String) As (Chart As String, Name As String)
            Dim search As String = Trim(Left(Trim(Typed & ""), 8))
            If search = "" Then Return ChartSearch()
            Dim found = ChartFind(search)
            Select Case found.Count
                Case 1
                    Return found(0)
                Case 0
                    Return ChartSearch()
                Case Else
                    Return ChartSearch(search)
            End Select
        End Function

    End Module

    ''' <summary>
    ''' Chart number box: Enter looks up what was typed, the second button opens the patient search
    ''' and the first clears the box. A found patient sets the text to the chart and raises
    ''' Set_ChartLoaded with it.
    ''' </summary>
    Public Class txtChartH
        Inherits DevComponents.DotNetBar.Controls.TextBoxX

        Public Event Set_ChartLoaded(ByVal Chart As String)

        ''' <summary>The chart last loaded ("" when none).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Chart As String = ""

        ''' <summary>Name of the patient last loaded.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Suname As String = ""

        Public Sub New()
            MyBase.New()
            AddHandler Me.ButtonCustomClick, AddressOf OnClearClick
            AddHandler Me.ButtonCustom2Click, AddressOf OnSearchClick
        End Sub

        ''' <summary>Takes Chart as the loaded chart and tells the listeners.</summary>
        Public Sub LoadChart(ByVal Chart As String, Optional ByVal Name As String = "")
            Me.Chart = Trim(Chart & "")
            Me.Suname = Trim(Name & "")
            Me.Text = Me.Chart
            If Me.Chart <> "" Then RaiseEvent Set_ChartLoaded(Me.Chart)
        End Sub

        Private Sub OnClearClick(ByVal sender As Object, ByVal e As EventArgs)
            Chart = ""
            Suname = ""
            Text = ""
        End Sub

        Private Sub OnSearchClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim r = modControl.ChartSearch()
            If r.Chart <> "" Then LoadChart(r.Chart, r.Name)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso Not Me.ReadOnly Then
                e.SuppressKeyPress = True
                Dim r = modControl.ChartResolve(Text)
                If r.Chart <> "" Then LoadChart(r.Chart, r.Name)
            End If
        End Sub

    End Class

    ''' <summary>
    ''' A vertical, scrolling list of pictures, each as wide as the list. A click selects a picture
    ''' (drawn with a frame).
    ''' </summary>
    Public Class CsPictureBoxList
        Inherits UserControl

        Private ReadOnly _boxes As New List(Of PictureBox)
        Private _selectedIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AutoScroll = True
            BackColor = Color.DimGray
        End Sub

        ''' <summary>Index of the selected picture, -1 for none.</summary>
        <DefaultValue(-1)>
        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= _boxes.Count Then value = -1
                If value = _selectedIndex Then Exit Property
                _selectedIndex = value
                For i As Integer = 0 To _boxes.Count - 1
                    _boxes(i).BorderStyle = If(i = value, BorderStyle.Fixed3D, BorderStyle.None)
                Next
                If value >= 0 Then ScrollControlIntoView(_boxes(value))
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The selected picture box, Nothing for none; setting a box of the list selects it.</summary>
        <DefaultValue(GetType(PictureBox), Nothing)>
        Public Property SelectedPictureBox As PictureBox
            Get
                Return If(_selectedIndex >= 0, _boxes(_selectedIndex), Nothing)
            End Get
            Set(ByVal value As PictureBox)
                SelectedIndex = If(value Is Nothing, -1, _boxes.IndexOf(value))
            End Set
        End Property

        ''' <summary>Replaces the pictures by Images, in order, and selects the first.</summary>
        Public Sub SetImages(ByVal Images As Image())
            Clear()
            If Images Is Nothing Then Exit Sub
            SuspendLayout()
            For Each img In Images
                If img Is Nothing Then Continue For
                Dim pb As New PictureBox With {
                    .Image = img,
                    .SizeMode = PictureBoxSizeMode.Zoom,
                    .BackColor = Color.White,
                    .Margin = New Padding(0)
                }
                AddHandler pb.Click, Sub(s As Object, e As EventArgs) SelectedPictureBox = DirectCast(s, PictureBox)
                _boxes.Add(pb)
                Controls.Add(pb)
            Next
            LayoutBoxes()
            ResumeLayout()
            If _boxes.Count > 0 Then SelectedIndex = 0
        End Sub

        ''' <summary>Removes every picture.</summary>
        Public Sub Clear()
            SelectedIndex = -1
            For Each pb In _boxes
                Controls.Remove(pb)
                pb.Dispose()
            Next
            _boxes.Clear()
            AutoScrollPosition = New Point(0, 0)
        End Sub

        ''' <summary>All pictures, in order.</summary>
        Public Function GetAllBitmap() As List(Of Image)
            Return _boxes.Select(Function(b) b.Image).ToList()
        End Function

        ''' <summary>The selected picture, Nothing for none.</summary>
        Public Function GetSelectedBitmap() As Image
            Return SelectedPictureBox?.Image
        End Function

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            LayoutBoxes()
        End Sub

        Private Sub LayoutBoxes()
            Dim w As Integer = Math.Max(ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 4, 1)
            Dim y As Integer = AutoScrollPosition.Y + 2
            For Each pb In _boxes
                Dim img = pb.Image
                Dim h As Integer = If(img Is Nothing OrElse img.Width = 0, w, CInt(Math.Round(w * img.Height / img.Width)))
                pb.SetBounds(2, y, w, Math.Max(h, 1))
                y += pb.Height + 4
            Next
        End Sub

    End Class

    ''' <summary>What a drop in a DragDropTreeView moved: the node dragged and the node it was dropped on.</summary>
    Public Class TreeViewDragDropEventArgs
        Inherits EventArgs

        Public ReadOnly Property SourceNode As TreeNode
        Public ReadOnly Property TargetNode As TreeNode

        Public Sub New(ByVal SourceNode As TreeNode, ByVal TargetNode As TreeNode)
            Me.SourceNode = SourceNode
            Me.TargetNode = TargetNode
        End Sub
    End Class

    ''' <summary>
    ''' A tree whose nodes can be dragged to another place among their siblings. The dragged node
    ''' takes the place of the node it is dropped on; DragDroped tells of each move.
    ''' </summary>
    Public Class DragDropTreeView
        Inherits TreeView

        Public Event DragDroped(ByVal sender As Object, ByVal e As TreeViewDragDropEventArgs)

        Public Sub New()
            AllowDrop = True
        End Sub

        Protected Overrides Sub OnItemDrag(ByVal e As ItemDragEventArgs)
            MyBase.OnItemDrag(e)
            If TypeOf e.Item Is TreeNode Then DoDragDrop(e.Item, DragDropEffects.Move)
        End Sub

        Private Function DropTarget(ByVal e As DragEventArgs, ByRef Source As TreeNode) As TreeNode
            Source = TryCast(e.Data.GetData(GetType(TreeNode)), TreeNode)
            If Source Is Nothing OrElse Source.TreeView IsNot Me Then Return Nothing
            Dim target As TreeNode = GetNodeAt(PointToClient(New Point(e.X, e.Y)))
            If target Is Nothing OrElse target Is Source Then Return Nothing
            If target.Parent IsNot Source.Parent Then Return Nothing
            Return target
        End Function

        Protected Overrides Sub OnDragOver(ByVal e As DragEventArgs)
            MyBase.OnDragOver(e)
            Dim source As TreeNode = Nothing
            e.Effect = If(DropTarget(e, source) IsNot Nothing, DragDropEffects.Move, DragDropEffects.None)
        End Sub

        Protected Overrides Sub OnDragDrop(ByVal e As DragEventArgs)
            MyBase.OnDragDrop(e)
            Dim source As TreeNode = Nothing
            Dim target As TreeNode = DropTarget(e, source)
            If target Is Nothing Then Exit Sub
            MoveNode(source, target)
        End Sub

        ''' <summary>Puts Source where Target is (both under the same parent) and raises DragDroped.</summary>
        Public Sub MoveNode(ByVal Source As TreeNode, ByVal Target As TreeNode)
            If Source Is Nothing OrElse Target Is Nothing OrElse Source Is Target Then Exit Sub
            If Target.Parent IsNot Source.Parent Then Exit Sub
            Dim siblings As TreeNodeCollection = If(Source.Parent Is Nothing, Nodes, Source.Parent.Nodes)
            Dim newIndex As Integer = Target.Index
            Source.Remove()
            siblings.Insert(newIndex, Source)
            SelectedNode = Source
            RaiseEvent DragDroped(Me, New TreeViewDragDropEventArgs(Source, Target))
        End Sub

    End Class

    ''' <summary>A button for attribute items of the form writer.</summary>
    Public Class ButtonXP
        Inherits DevComponents.DotNetBar.ButtonX
    End Class

End Namespace

Namespace Global.cspControls

    ''' <summary>The picture list under its second namespace; it is the same control.</summary>
    Public Class CsPictureBoxList
        Inherits pelnodexControls.CsPictureBoxList
    End Class

End Namespace
