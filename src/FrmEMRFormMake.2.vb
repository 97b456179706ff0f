' Sets up the spread-based form designer: it builds cell types lazily and shares them, applies one
' from the context menu to the selected cells, wires the deficiency combo to IncompleteFieldItem1,
' and fills the form's lists on construction and Load. It also scans sprAttribute for attributes
' by position or by variable name. Load has to run its loads in order, and it sets FormloadChk
' only after FormClear has run.
Imports System.ComponentModel
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpress.Utils.Behaviors
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.Spread.InputMan.CellType


Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Becomes True only as the last setup step of Load, after every combo is filled and FormClear
    ''' has run.
    ''' </summary>
    Private FormloadChk As Boolean = False
    Private ReadOnly Property Sv As SheetView
        Get
            ' Read on each access, so callers always work on whichever sheet of sprForm is active
            ' at that moment.
            Return sprForm.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property TextCellType As TextCellType
        Get
            ' Created on first use and reused afterwards, so every cell given a text type through
            ' the menu holds this same instance.
            If _textCellType Is Nothing Then
                _textCellType = New TextCellType()
            End If
            Return _textCellType
        End Get
    End Property


    Private ReadOnly Property MultiTextCellType As TextCellType
        Get
            If _multiTextCellType Is Nothing Then
                ' Multiline with a very high MaxLength lets a cell hold long free text.
                _multiTextCellType = New TextCellType() With {
                    .Multiline = True,
                    .MaxLength = 99999
                }
            End If
            Return _multiTextCellType
        End Get
    End Property

    Private ReadOnly Property NumberCellType As NumberCellType
        Get
            If _numberCellType Is Nothing Then
                ' FixedPoint is turned off, so values are not forced to a fixed count of decimal
                ' places.
                _numberCellType = New NumberCellType() With {
                       .FixedPoint = False
                }
            End If
            Return _numberCellType
        End Get
    End Property

    Private ReadOnly Property GcNumberCellType As GcNumberCellType
        Get
            If _gcNumberCellType Is Nothing Then
                _gcNumberCellType = New GcNumberCellType() With {
                    .ClearCollection = True
                }
            End If
            Return _gcNumberCellType
        End Get
    End Property

    ''' <summary>The chosen cell type for every selected cell (the active cell when none is selected).</summary>
    Private Sub mnuCellType_Click(sender As Object, e As EventArgs) Handles mnuText.Click, mnuTextArea.Click, mnuNumber.Click, mnuGcNumber.Click
        ' Text is the default, so mnuText and any other sender fall through to it.
        Dim newType As CellTypeBase = TextCellType
        If sender Is mnuTextArea Then newType = MultiTextCellType
        If sender Is mnuNumber Then newType = NumberCellType
        If sender Is mnuGcNumber Then newType = GcNumberCellType
        Dim cells = GetSelectionCells(Sv)
        ' With nothing selected, the menu still acts on the active cell.
        If cells.Count = 0 Then cells.Add(Sv.ActiveCell)
        For Each c In cells
            c.CellType = newType
        Next
    End Sub

    Private Sub AddComboBoxIncompleteUl()
        ' The blank first item gives a "no title" choice ahead of the model's titles.
        cmbUl.AddItem("")
        IncompleteUlModel.GetTitles.ForEach(Sub(x) cmbUl.AddItem(x))
    End Sub

    Private Sub IncompleteFieldItem1_CellSelected(row As Integer, col As Integer) Handles IncompleteFieldItem1.CellSelected
        Sv.SetActiveCell(row, col)
    End Sub

    Private Sub IncompleteFieldItem1_SubmitClicked(submitAction As Action(Of Integer, Integer)) Handles IncompleteFieldItem1.SubmitClicked
        ' The control supplies the action, and the form passes the current active cell so the
        ' submit lands on it.
        submitAction.Invoke(Sv.ActiveRowIndex, Sv.ActiveColumnIndex)
    End Sub

    Private Sub cmbUl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUl.SelectedIndexChanged
        ' Runs on each index change, including changes made from code, and reloads using the
        ' chosen title and the trimmed form code.
        IncompleteFieldItem1.LoadData(cmbUl.GetValue, txtMRFCode.Text.Trim())
    End Sub

    Public Sub New()
        InitializeComponent()

        CsSpreadEvent.AddSpreadKeyDownEventOnPaste(sprForm)
        picPanel.Dock = DockStyle.Fill
        AddComboBoxIncompleteUl()
        ' The binding keeps cmbUl enabled only while chkDeficiency is checked.
        cmbUl.DataBindings.Add("Enabled", chkDeficiency, "Checked")

        cmbFormula.Items.AddRange(New String() {"", "SUM", "SUMIF", "REPLACE", "AVERAGE", "IF", "COUNT", "MAX", "SIN"})
        cmbFormula.SelectedIndex = 0

        sprFormList.ActiveSheet = sprFormList.Sheets("전체")

        dtiSetMaxYear9999(New DevComponents.Editors.DateTimeAdv.DateTimeInput() {dtpSymd, dtpEymd, dtpYmd})
    End Sub

    Private Sub FrmEMRFormMake_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim tFile As String
        tFile = Application.StartupPath & "\eSetup.ini"
        SpreadSetCursor(Me, True)

        ' The connection is reopened only when it is closed, because the list and attribute loads
        ' below need it.
        If myCon.State = ConnectionState.Closed Then
            DbConLoad(True)
        End If

        ' The Format then CDate round trip drops the time, so 2:30 PM on a day becomes midnight of
        ' that day.
        dtpYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        MakeDirectory()
        MRFormListLoad()
        MRAttrsLoad()

        ' The instance lives on through the combo events it handles.
        Dim classCombos As New clsMrfBase("서식분류", cmbLClass, cmbMClass, cmbSClass)

        '보더 목록 세팅
        BorderComboSet()

        With cmbKind.Items
            .Add("기본서식")
            .Add("SCAN")
            .Add("HTML")
            .Add("WORD")
            .Add("기타서식")
            .Add("차트서식")
            .Add("동의서")
        End With

        With cmbScanType.Items
            .Add("TIF")
            .Add("JPG")
            .Add("PNG")
        End With

        ' Each of these three combos starts with a blank entry.
        cmbPart.Items.Add("")
        cmbInscribeAuth.Items.Add("")
        cmbInquireAuth.Items.Add("")

        FieldComboSet(cmbFormGubun, 0, "")

        FormClear()

        MenuBar.SetContextMenuEx(sprForm, mnuType)

        FormloadChk = True

        ' UCase makes the check case-insensitive, so "administrator" also shows the button.
        If UCase(mUsrR.ID) = "ADMINISTRATOR" Then
            cmdServerEMRManagement.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Scans attribute rows and stops at the first one whose numeric Row and Col equal tRow and
    ''' tCol. It returns 2 if that row's Type matches attType ignoring case, 0 if the Type differs,
    ''' and 1 if no row matches. For example, sheet row 3 holding Row=5, Col=2, Type "age" gives
    ''' AttributeCheck(5, 2, "AGE") = 2 with SprRow = 3.
    ''' </summary>
    Private Function AttributeCheck(tRow As Integer, tCol As Integer, attType As String, Optional ByRef SprRow As Integer = -1) As Integer
        ' SprRow is reset first, so it stays -1 whenever 1 is returned.
        SprRow = -1

        With sprAttribute.Sheets(0)
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim cellRow As Integer = -1
                ' A blank or non-numeric Row or Col leaves -1, and the check at 184 then skips
                ' that sheet row.
                If IsNumeric(.Cells(i, .Columns("Row").Index).Value) Then
                    cellRow = CInt(Val(.Cells(i, .Columns("Row").Index).Value))
                End If

                Dim cellCol As Integer = -1
                If IsNumeric(.Cells(i, .Columns("Col").Index).Value) Then
                    cellCol = CInt(Val(.Cells(i, .Columns("Col").Index).Value))
                End If

                Dim typeText As String = Trim(CStr(.Cells(i, .Columns("Type").Index).Value))

                If Not (cellRow = -1 Or cellCol = -1) AndAlso (cellRow = tRow And cellCol = tCol) Then
                    SprRow = i
                    If LCase(attType) = LCase(typeText) Then
                        Return 2
                    End If
                    Return 0
                End If
            Next
        End With

        Return 1
    End Function

    ''' <summary>
    ''' Matches on variable name alone: the first positioned row whose Type equals attType, ignoring
    ''' case, triggers the duplicate message. It then calls AttributeDelete for tRow, tCol and
    ''' returns True. It returns False when no row matches.
    ''' </summary>
    Private Function AttributeNameCheck(tRow As Integer, tCol As Integer, attType As String) As Boolean
        With sprAttribute.Sheets(0)
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim cellRow As Integer = -1
                If IsNumeric(.Cells(i, .Columns("Row").Index).Value) Then
                    cellRow = CInt(Val(.Cells(i, .Columns("Row").Index).Value))
                End If

                Dim cellCol As Integer = -1
                If IsNumeric(.Cells(i, .Columns("Col").Index).Value) Then
                    cellCol = CInt(Val(.Cells(i, .Columns("Col").Index).Value))
                End If

                Dim typeText As String = Trim(CStr(.Cells(i, .Columns("Type").Index).Value))

                If Not (cellRow = -1 Or cellCol = -1) AndAlso LCase(attType) = LCase(typeText) Then
                    Msg("변수명: `" & attType & "`은 이미 존재합니다.", MessageBoxButtons.OK, 1, "")
                    AttributeDelete(tRow, tCol, -1)
                    Return True
                End If
            Next
        End With

        Return False
    End Function

End Class
