' Maintains the mrso rows that belong to one form code and element name; the caller sets mrfCode,
' mrfName and elName, and optionally inSeek, before showing the form. Every select, save and
' delete filters on those two fields plus the entered code. Each time the form is activated it
' shows the form and element names and reloads the grid. Double-clicking a grid row does one of
' two things: in seek mode it stores the row's code and text in soCode and soText and closes the
' form, otherwise it loads the row into the edit fields.
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Public Class FrmEMRSo
    Public soCode As String
    Public soText As String
    Public mrfCode As String
    Public mrfName As String
    Public elName As String
    Public inSeek As Boolean
    Private FormLoad As Boolean = False
    ''' <summary>
    ''' Activated fires whenever the window regains focus, so the grid is re-read every time, not
    ''' just once.
    ''' </summary>
    Private Sub FrmEMRSo_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.txtForm.Text = mrfName
        Me.txtElement.Text = elName
        listLoad()
    End Sub
    Private Sub FrmEMRSo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Until this runs, tabMRSo_SelectedTabChanged ignores tab changes, so no list query runs
    ''' before Load.
    ''' </summary>
    Private Sub FrmEMRSo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoad = True
    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        clear()
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside the single-quoted literals these queries build, and turns
    ''' Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim SQL As String = ""
        ' Answering No stops here, before the public soCode field is touched.
        If Msg("코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = Windows.Forms.DialogResult.No Then Exit Sub
        ' This overwrites the public soCode field, which seek mode also uses to return its pick.
        soCode = Trim(txtCode.Text)
        If Trim(soCode) = "" Then Exit Sub
        Try
            ' Removes only the row that matches the form code, the element and the entered code.
            SQL = " DELETE FROM mrso "
            SQL = SQL & " WHERE mrs_mrfcode = '" & SqlText(Me.mrfCode) & "' "
            SQL = SQL & " AND mrs_element = '" & SqlText(Me.elName) & "' "
            SQL = SQL & " AND mrs_code= '" & SqlText(soCode) & "' "
            Call My_EXECUTE(myCon, SQL, "emr")
        Catch ex As Exception
            Call ErrLog2(SQL, True)
        End Try
        ' The edit fields are cleared after the delete whether or not it succeeded.
        clear()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim SQL As String = ""
        ' These locals hide the public soCode and soText fields, so a save never changes what seek
        ' mode returns.
        Dim soCode As String
        Dim soName As String
        Dim soText As String
        soCode = Trim(txtCode.Text)
        If Trim(soCode) = "" Then
            Msg("코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The name may be empty; only the code and the text are required.
        soName = Trim(txtName.Text)
        soText = GetStr(RTrim(txtMyung.Text), 0)
        If Trim(soText) = "" Then
            Msg("내용을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Try
            Select Case WSREC.DBEtc
                Case "3"
                    ' REPLACE INTO is MySQL's insert-or-overwrite, so saving an existing code
                    ' updates it. mrs_etc1 records the current USERNAME, and mrs_etc2 to mrs_etc5
                    ' are always blank.
                    SQL = " REPLACE INTO mrso "
                    SQL = SQL & " ( mrs_mrfcode, mrs_element, mrs_code, mrs_name, mrs_so, mrs_etc1, mrs_etc2, mrs_etc3, mrs_etc4, mrs_etc5 ) "
                    SQL = SQL & " VALUES ( "
                    SQL = SQL & " '" & SqlText(Me.mrfCode) & "', '" & SqlText(Me.elName) & "', '" & SqlText(soCode) & "', '" & SqlText(soName) & "', '" & SqlText(soText) & "', '" & SqlText(USERNAME) & "', '', '', '', '' ) "
                Case "4"
                    DuplicateStringSeek(myCon, "emr", "mrso")
                    SQL = " REPLACE INTO mrso "
                    SQL = SQL & " ( mrs_mrfcode, mrs_element, mrs_code, mrs_name, mrs_so, mrs_etc1, mrs_etc2, mrs_etc3, mrs_etc4, mrs_etc5 ) "
                    SQL = SQL & " VALUES ( "
                    SQL = SQL & " '" & SqlText(Me.mrfCode) & "', '" & SqlText(Me.elName) & "', '" & SqlText(soCode) & "', '" & SqlText(soName) & "', '" & SqlText(soText) & "', '" & SqlText(USERNAME) & "', '', '', '', '' ) "
            End Select
            Call My_EXECUTE(myCon, SQL, "emr")
        Catch ex As Exception
            Call ErrLog2(ex.Message & vbCrLf & SQL, True)
            ' On failure the fields are kept, so the user can fix the input and try again.
            Exit Sub
        End Try
        clear()
    End Sub
    ''' <summary>
    ''' Returns True only when a matching row is found. The form is cleared first and the code is
    ''' put back, so a miss leaves the typed code with an empty name and text, ready for a new
    ''' entry. A hit also reloads mrfCode and elName from the row in trimmed form.
    ''' </summary>
    Private Function MRSoLoad(sCode As String) As Boolean
        Dim dTable As DataTable = Nothing
        Dim SQL = ""
        clear()
        txtCode.Text = sCode
        Try
            SQL = " SELECT mrs_name, mrs_so, mrs_mrfcode, mrs_element FROM mrso "
            SQL = SQL & " WHERE mrs_mrfcode = '" & SqlText(mrfCode) & "' AND mrs_element = '" & SqlText(Me.elName) & "' AND mrs_code = '" & SqlText(sCode) & "' "
            dTable = My_SELECT(myCon, SQL, "emr")
            If dTable.Rows.Count = 0 Then Return False
            MRSoLoad = True
            Me.txtName.Text = Trim(dTable.Rows(0)("mrs_name") & "")
            Me.txtMyung.Text = RTrim(dTable.Rows(0)("mrs_so") & "")
            Me.mrfCode = Trim(dTable.Rows(0)("mrs_mrfcode") & "")
            Me.elName = Trim(dTable.Rows(0)("mrs_element") & "")
        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
            Return False
        End Try
        dTable = Nothing
    End Function

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        Dim sCode As String
        Dim sName As String
        Dim sText As String
        ' Clicks with a negative row index are ignored, and so are rows whose code cell is blank.
        If e.Row < 0 Then Exit Sub
        With Me.sprList.ActiveSheet
            ' Columns 0, 1 and 2 hold the code, name and text, in the order listLoad fills them.
            sCode = Trim(.GetText(e.Row, 0))
            If Trim(sCode) = "" Then Exit Sub
            sName = Trim(.GetText(e.Row, 1))
            sText = RTrim(.GetText(e.Row, 2))
        End With
        ' In seek mode the row is not edited: the choice is left in the public fields and the form
        ' is disposed.
        If Me.inSeek = True Then
            Me.soCode = sCode
            Me.soText = sText
            Me.Dispose()
            Exit Sub
        End If
        Call MRSoLoad(sCode)
        Me.tabMRSo.SelectedTabIndex = 0
    End Sub

    Private Sub tabMRSo_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles tabMRSo.SelectedTabChanged
        If FormLoad = False Then Exit Sub
        ' Tab 1 is the list and is reloaded on every visit, so saves and deletes show up; tab 0 is
        ' the edit page and needs no work.
        Select Case Me.tabMRSo.SelectedTabIndex
            Case 0
            Case 1
                Call listLoad()
        End Select
    End Sub

    Private Sub txtCode_GotFocus(sender As Object, e As EventArgs) Handles txtCode.GotFocus
        ' Highlights up to the first ten characters, so typing replaces a short existing code.
        Me.txtCode.SelectionStart = 0
        Me.txtCode.SelectionLength = 10
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim soCode As String
        Select Case e.KeyCode
            Case Keys.Enter
                soCode = Trim(txtCode.Text)
                If Trim(soCode) = "" Then Exit Sub
                ' When the code exists, focus jumps straight to the text; when it is new, focus
                ' goes to the name.
                If MRSoLoad(soCode) = True Then
                    txtMyung.Focus()
                Else
                    txtName.Focus()
                End If
        End Select
    End Sub

    Private Sub Clear()
        txtCode.Text = ""
        txtName.Text = ""
        txtMyung.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch, ordered by code. If nothing matches, the grid stays empty.
    ''' </summary>
    Private Sub listLoad()
        Dim SQL As String
        Dim dTable As DataTable = Nothing
        Dim soCode As String
        Dim soName As String
        Dim soText As String
        Me.sprList.ActiveSheet.RowCount = 0
        Try
            SQL = " SELECT mrs_code, mrs_name, mrs_so FROM mrso "
            SQL = SQL & " WHERE mrs_mrfcode = '" & SqlText(mrfCode) & "' "
            SQL = SQL & " AND mrs_element = '" & SqlText(Me.elName) & "' "
            SQL = SQL & " ORDER BY mrs_code ASC "
            dTable = My_SELECT(myCon, SQL, "emr")
            If dTable.Rows.Count = 0 Then dTable = Nothing : Exit Sub
            Dim iRow As Integer = -1
            With Me.sprList.ActiveSheet
                For Each Row As DataRow In dTable.Rows
                    soCode = Trim(Row("mrs_code") & "")
                    soName = Trim(Row("mrs_name") & "")
                    soText = RTrim(Row("mrs_so") & "")
                    ' The grid grows one row at a time, so the first record sets RowCount to 1 at
                    ' index 0 and the second sets it to 2 at index 1.
                    iRow = iRow + 1
                    .RowCount = iRow + 1
                    .Cells(iRow, 0).Value = soCode
                    .Cells(iRow, 1).Value = soName
                    .Cells(iRow, 2).Value = soText
                    ' The row height is fitted to its content, so multi-line text shows in full.
                    .Rows(iRow).Height = .GetPreferredRowHeight(iRow)
                Next
            End With
        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
        End Try
        dTable = Nothing
    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        Me.txtName.SelectionStart = 0
        Me.txtName.SelectionLength = 10
    End Sub

    ''' <summary>
    ''' Enter moves on to the text box and Up goes back to the code; other keys do nothing here.
    ''' </summary>
    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txtMyung.Focus()
            Case Keys.Up
                txtCode.Focus()
            Case Else

        End Select
    End Sub
End Class
