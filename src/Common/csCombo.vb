' The hospital system's shared combo box helpers, and the spread/combo parts of modCommon.
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModCommon

    ''' <summary>
    ''' Combo box items that carry, besides their text, a row of values (codes). SelectedValue(cmb, i)
    ''' reads value i of the selected item.
    ''' </summary>
    Public Module csCombo

        ''' <summary>An item with display text and values; the text is what the combo shows.</summary>
        Public Class CSComboItem
            Public Property Text As String
            Public Property Values As String()

            Public Sub New(ByVal Text As String, ByVal Values As String())
                Me.Text = Text
                Me.Values = Values
            End Sub

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub ItemsClear(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub

        ''' <summary>
        ''' Adds an item showing Text. Values may be one value or a list of values; without any, the
        ''' text itself is the only value. Returns the index of the new item.
        ''' </summary>
        Public Function ItemsAdd(ByVal cmb As ComboBox, ByVal Text As String, Optional ByVal Values As Object = Nothing) As Integer
            Return cmb.Items.Add(New CSComboItem(Text, ToValues(Text, Values)))
        End Function

        Private Function ToValues(ByVal Text As String, ByVal Values As Object) As String()
            If Values Is Nothing Then Return {Text}
            If TypeOf Values Is String Then Return {CStr(Values)}
            If TypeOf Values Is IEnumerable Then
                Dim list As New List(Of String)
                For Each v In DirectCast(Values, IEnumerable)
                    list.Add(If(v Is Nothing, "", v.ToString()))
                Next
                Return list.ToArray()
            End If
            Return {Values.ToString()}
        End Function

        ''' <summary>The values of an item; a plain item (added as text) has its text as value 0.</summary>
        Private Function ItemValues(ByVal Item As Object) As String()
            If Item Is Nothing Then Return New String() {}
            Dim ci = TryCast(Item, CSComboItem)
            If ci IsNot Nothing Then Return ci.Values
            Return {Item.ToString()}
        End Function

        ''' <summary>
        ''' Value Index of the selected item ("" when nothing is selected or the item has no such
        ''' value). Setting it selects the first item whose value Index equals the given value;
        ''' Nothing, or a value no item has, clears the selection.
        ''' </summary>
        Public Property SelectedValue(ByVal cmb As ComboBox, Optional ByVal Index As Integer = 0) As Object
            Get
                If cmb Is Nothing OrElse cmb.SelectedIndex < 0 Then Return ""
                Dim v = ItemValues(cmb.SelectedItem)
                If Index < 0 OrElse Index >= v.Length Then Return ""
                Return v(Index)
            End Get
            Set(ByVal value As Object)
                If cmb Is Nothing Then Exit Property
                If value Is Nothing Then
                    cmb.SelectedIndex = -1
                    Exit Property
                End If
                Dim wanted As String = value.ToString()
                For i As Integer = 0 To cmb.Items.Count - 1
                    Dim v = ItemValues(cmb.Items(i))
                    If Index >= 0 AndAlso Index < v.Length AndAlso v(Index) = wanted Then
                        cmb.SelectedIndex = i
                        Exit Property
                    End If
                Next
                cmb.SelectedIndex = -1
            End Set
        End Property


    End Module

    Partial Public Module modCommon

        ''' <summary>Alignment choices of the form editor: horizontal left/centre/right, vertical top/middle/bottom.</summary>
        Public Enum eHA_HorizalAlign
            HLeft = 1
            HCenter = 2
            HRight = 3
            VCenter = 4
            VMiddle = 5
            VBottom = 6
        End Enum

        ''' <summary>Sets value Index of a combo's selection, as csCombo.SelectedValue(cmb, Index) = Value does.</summary>
        Public Sub set_SelectedValue(ByVal cmb As ComboBox, ByVal Index As Integer, ByVal Value As Object)
            csCombo.SelectedValue(cmb, Index) = Value
        End Sub

        ''' <summary>
        ''' Opens a small search box titled with the column's name beside the mouse. Each Enter
        ''' finds the next row below the active one whose cell in column Col contains the typed
        ''' text (wrapping to the top); Escape or leaving the box closes it.
        ''' </summary>
        Public Sub SprSearchShow(ByVal Spread As FpSpread, ByVal nSheet As Integer, ByVal Col As Integer, ByVal Title As Object)
            If Spread Is Nothing OrElse nSheet < 0 OrElse nSheet >= Spread.Sheets.Count Then Exit Sub
            Dim sheet As SheetView = Spread.Sheets(nSheet)
            If Col < 0 OrElse Col >= sheet.ColumnCount Then Exit Sub

            Dim frm As New Form With {
                .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                .ShowInTaskbar = False,
                .StartPosition = FormStartPosition.Manual,
                .Location = Control.MousePosition,
                .ClientSize = New Size(220, 24),
                .Text = "검색 : " & Trim(If(Title, "").ToString()),
                .KeyPreview = True
            }
            Dim txt As New TextBox With {.Dock = DockStyle.Fill}
            frm.Controls.Add(txt)

            AddHandler txt.KeyDown,
                Sub(s As Object, ke As KeyEventArgs)
                    Select Case ke.KeyCode
                        Case Keys.Enter
                            ke.SuppressKeyPress = True
                            If Spread.ActiveSheetIndex <> nSheet Then Spread.ActiveSheetIndex = nSheet
                            pelnodexModComSpread.modComSpread.SheetSeek(Spread, sheet, Col, txt.Text, True, True)
                        Case Keys.Escape
                            ke.SuppressKeyPress = True
                            frm.Close()
                    End Select
                End Sub
            AddHandler frm.Deactivate, Sub() frm.Close()
            AddHandler frm.FormClosed, Sub() frm.Dispose()

            frm.Show(Spread.FindForm())
            txt.Focus()
        End Sub


        ''' <summary>Makes the text box select all its text whenever it gets the focus.</summary>
        Public Sub TxtSelectALL(ByVal txt As TextBox)
            If txt Is Nothing Then Exit Sub
            RemoveHandler txt.Enter, AddressOf SelectAllOnEnter
            AddHandler txt.Enter, AddressOf SelectAllOnEnter
            RemoveHandler txt.MouseUp, AddressOf SelectAllOnClick
            AddHandler txt.MouseUp, AddressOf SelectAllOnClick
        End Sub

        Private ReadOnly _selectAllPending As New HashSet(Of TextBox)

        Private Sub SelectAllOnEnter(ByVal sender As Object, ByVal e As EventArgs)
            Dim txt = DirectCast(sender, TextBox)
            txt.SelectAll()
            _selectAllPending.Add(txt)
        End Sub

        Private Sub SelectAllOnClick(ByVal sender As Object, ByVal e As MouseEventArgs)
            ' The click that gave the focus would otherwise put the caret where the mouse is.
            Dim txt = DirectCast(sender, TextBox)
            If _selectAllPending.Remove(txt) AndAlso txt.SelectionLength = 0 Then txt.SelectAll()
        End Sub

        ''' <summary>
        ''' Sets up a chart search box: Enter looks up what was typed (one patient is taken, none or
        ''' several open the patient search), the search button opens the patient search and the
        ''' first button clears. The chosen chart goes to the box's Tag and shows as "chart (name)".
        ''' </summary>
        Public Sub txtChartEvent_Setting(ByVal txtChart As DevComponents.DotNetBar.Controls.TextBoxX)
            If txtChart Is Nothing Then Exit Sub
            AddHandler txtChart.ButtonCustomClick,
                Sub(s As Object, e As EventArgs)
                    txtChart.Tag = ""
                    txtChart.Text = ""
                End Sub
            AddHandler txtChart.ButtonCustom2Click,
                Sub(s As Object, e As EventArgs)
                    SetChartBox(txtChart, pelnodexControls.modControl.ChartSearch())
                End Sub
            AddHandler txtChart.KeyDown,
                Sub(s As Object, e As KeyEventArgs)
                    If e.KeyCode <> Keys.Enter Then Exit Sub
                    e.SuppressKeyPress = True
                    If Trim(txtChart.Text) = "" Then
                        txtChart.Tag = ""
                        Exit Sub
                    End If
                    SetChartBox(txtChart, pelnodexControls.modControl.ChartResolve(txtChart.Text))
                End Sub
        End Sub

        Private Sub SetChartBox(ByVal txtChart As Control, ByVal found As (Chart As String, Name As String))
            If found.Chart = "" Then Exit Sub
            txtChart.Tag = found.Chart
            txtChart.Text = found.Chart & " (" & found.Name & ")"
        End Sub





    End Module

End Namespace
