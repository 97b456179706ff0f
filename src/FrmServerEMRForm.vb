' Manages a library of forms stored in the MariaDB table svmrform, where each row is addressed by
' form name plus three class levels. Loading opens the server connection, fills the list spread
' and hands the same connection to the UserFormMake editor, and closing the form closes that
' connection. Double-clicking a row loads one form into the editor. Save, delete and move all
' address rows by the same four-column key and then refresh the list. The two sets of class combos
' refill themselves on entry and clear lower levels when a higher one changes, while FormLoadChk
' keeps some handlers inert until loading has finished.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Public Class FrmServerEMRForm
    Friend ecfkey As pelnodexModCommon.EMRChartFormsModel
    ''' <summary>
    ''' The connection is used by every query in this form and by the editor control, and it is
    ''' released when the form closes.
    ''' </summary>
    Public svCon As MySqlConnection
    ''' <summary>
    ''' Set to True only as the last step of a successful load; the name-box Enter handler and the
    ''' checkbox handler do nothing while it is False.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Private Sub FrmServerEMRForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The check covers the case where the connection was never created; when a failed load has
        ' already closed it, it is closed again here.
        If svCon IsNot Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If

    End Sub

    Private Sub FrmServerEMRForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the result "Y" counts as connected; any other value takes the failure path.
        Dim ConnectChk As String = modEMRNewViewer.ServerConnectMariaDB(svCon, "", "3106", "")
        If ConnectChk <> "Y" Then
            Msg("서식 서버가 정상적으로 연결되지 않았습니다.", MessageBoxButtons.OK, 1, "")
            If svCon IsNot Nothing Then
                svCon.Close()
                svCon.Dispose()

            End If
            ' Leaving here skips the list fill and leaves FormLoadChk False, so the name-box
            ' search and the node checkbox stay inert for the life of the form.
            Exit Sub
        End If
        ' The first fill passes True; every later refresh in this form passes False, and an empty
        ' name means no name filter.
        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", True)
        Dim sfsvSetting As New My.MySettings
        ' Setting Checked from the saved setting raises CheckedChanged, but FormLoadChk is still
        ' False here, so the handler neither writes the setting back nor reloads the list.
        If sfsvSetting.ServerEMRNode Then
            Me.ChkNodeState.Checked = True
        End If
        SpreadSetCursor(Me, True)
        ' The editor is given the shared connection before MRAttrsLoad runs, so it uses the same
        ' server session as this form.
        With UserFormMake
            .svCon = svCon
            .MRAttrsLoad()
        End With
        ' This handler is attached only after a successful connection, so it is never attached
        ' when load exits early.
        AddHandler Me.sprServerlist.ButtonClicked, AddressOf sNode_ButtonClickedEvent
        FormLoadChk = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded unfiltered after the upload dialog closes, so newly uploaded forms
    ''' appear.
    ''' </summary>
    Private Sub cmdServerLoad_Click(sender As Object, e As EventArgs) Handles cmdServerLoad.Click
        Dim frm As New FrmServerEMRUpload
        Call frm.ShowDialog()
        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)
    End Sub

    ''' <summary>
    ''' The main combos and the move-panel combos share this handler, and the sender's Name picks
    ''' which one is refilled. The large class has no parent, so ChrW(1) is passed for both parent
    ''' arguments.
    ''' </summary>
    Private Sub cmbLClass_Enter(sender As Object, e As EventArgs) Handles cmbLClass.Enter, cmbLClass2.Enter
        Dim objname As Object = sender.name
        If objname = cmbLClass.Name Then
            ServerBaseComboSet(cmbLClass, svCon, ChrW(1), ChrW(1))
        ElseIf objname = cmbLClass2.Name Then
            ServerBaseComboSet(cmbLClass2, svCon, ChrW(1), ChrW(1))
        End If
    End Sub


    ''' <summary>
    ''' The middle class list is filtered by the matching large-class text. For example, entering
    ''' cmbMClass2 uses cmbLClass2's text, not cmbLClass's.
    ''' </summary>
    Private Sub cmbMClass_Enter(sender As Object, e As EventArgs) Handles cmbMClass.Enter, cmbMClass2.Enter
        Dim objname As Object = sender.name
        If objname = cmbMClass.Name Then
            ServerBaseComboSet(cmbMClass, svCon, cmbLClass.Text.Trim(), ChrW(1))
        ElseIf objname = cmbMClass2.Name Then
            ServerBaseComboSet(cmbMClass2, svCon, cmbLClass2.Text.Trim(), ChrW(1))
        End If

    End Sub


    ''' <summary>
    ''' The small class list is filtered by both parents from the same set, for example cmbLClass
    ''' and cmbMClass for cmbSClass.
    ''' </summary>
    Private Sub cmbSClass_Enter(sender As Object, e As EventArgs) Handles cmbSClass.Enter, cmbSClass2.Enter
        Dim objname As Object = sender.name
        If objname = cmbSClass.Name Then
            ServerBaseComboSet(cmbSClass, svCon, cmbLClass.Text.Trim(), cmbMClass.Text.Trim())
        ElseIf objname = cmbSClass2.Name Then
            ServerBaseComboSet(cmbSClass2, svCon, cmbLClass2.Text.Trim(), cmbMClass2.Text.Trim())
        End If

    End Sub


    ''' <summary>
    ''' Tag holds the large-class text seen last. When the new text differs, the middle and small
    ''' combos of the same set are emptied so no stale child stays selected. On the first change Tag
    ''' is not yet a String, so nothing is cleared and the text is only recorded.
    ''' </summary>
    Private Sub cmbLClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLClass.SelectedIndexChanged, cmbLClass2.SelectedIndexChanged
        Dim objname As Object = sender.name
        Dim cmbtext As String
        If objname = cmbLClass.Name Then
            If TypeOf Me.cmbLClass.Tag Is String Then
                cmbtext = Me.cmbLClass.Tag.ToString
                If cmbtext <> Me.cmbLClass.Text Then
                    Me.cmbMClass.Items.Clear()
                    Me.cmbMClass.SelectedIndex = -1
                    Me.cmbMClass.Text = Nothing

                    Me.cmbSClass.Items.Clear()
                    Me.cmbSClass.SelectedIndex = -1
                    Me.cmbSClass.Text = Nothing
                End If
            End If

            Me.cmbLClass.Tag = Me.cmbLClass.Text
        ElseIf objname = cmbLClass2.Name Then
            If TypeOf Me.cmbLClass2.Tag Is String Then
                cmbtext = Me.cmbLClass2.Tag.ToString
                If cmbtext <> Me.cmbLClass2.Text Then
                    Me.cmbMClass2.Items.Clear()
                    Me.cmbMClass2.SelectedIndex = -1
                    Me.cmbMClass2.Text = Nothing

                    Me.cmbSClass2.Items.Clear()
                    Me.cmbSClass2.SelectedIndex = -1
                    Me.cmbSClass2.Text = Nothing
                End If
            End If
            Me.cmbLClass2.Tag = Me.cmbLClass2.Text

        End If

    End Sub

    ''' <summary>
    ''' The same Tag rule applies to the middle class and clears only the small class. Only the main
    ''' middle combo is wired here, so changing cmbMClass2 leaves cmbSClass2 as it is.
    ''' </summary>
    Private Sub cmbMClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMClass.SelectedIndexChanged
        Dim cmbtext As String
        If TypeOf Me.cmbMClass.Tag Is String Then
            cmbtext = Me.cmbMClass.Tag.ToString
            If cmbtext <> Me.cmbMClass.Text Then

                Me.cmbSClass.Items.Clear()
                Me.cmbSClass.SelectedIndex = -1
                Me.cmbSClass.Text = Nothing
            End If
        End If

        Me.cmbMClass.Tag = Me.cmbMClass.Text
    End Sub

    Private Sub sprServerlist_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprServerlist.ButtonClicked

    End Sub

    Private Sub sprServerlist_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprServerlist.CellDoubleClick
        If Me.sprServerlist.Sheets(0).RowCount >= 0 Then
            Dim mrfName As String
            With Me.sprServerlist.Sheets(0)
                ' The name comes from the cell's display text, while the three class values come
                ' from each cell's Tag, and those Tag values form the lookup key. The move
                ' handlers read .Value instead.
                mrfName = Trim(.GetText(e.Row, .Columns("서식명칭").Index))
                Me.txtMRFName.Text = mrfName
                Dim lClass As String = Trim(.Cells(e.Row, .Columns("LClass").Index).Tag & "")
                Dim MClass As String = Trim(.Cells(e.Row, .Columns("MClass").Index).Tag & "")
                Dim SClass As String = Trim(.Cells(e.Row, .Columns("SClass").Index).Tag & "")

                ' A blank name leaves the editor untouched, because FormClear runs only when there
                ' is something to load.
                If Trim(mrfName) <> "" Then
                    Me.UserFormMake.FormClear()
                    EMROneFormLoad(mrfName, lClass, MClass, SClass)

                End If

            End With
        End If

    End Sub
    ''' <summary>
    ''' Loads one form into the editor by the four-column key, with every value escaped. When no row
    ''' matches it returns after disposing the table, leaving the editor as the caller cleared it.
    ''' </summary>
    Private Sub EMROneFormLoad(mrfName As String, lClass As String, MClass As String, SClass As String)
        Dim query = String.Format(" SELECT * FROM svmrform
                 WHERE mrf_formname = '{0}' 
                 AND mrf_lclass = '{1}'
                 AND mrf_mclass = '{2}'
                 AND mrf_sclass = '{3}' ", MySqlHelper.EscapeString(mrfName), MySqlHelper.EscapeString(lClass), MySqlHelper.EscapeString(MClass), MySqlHelper.EscapeString(SClass))
        Dim dt As DataTable = My_SELECT(svCon, query, "svemrform")
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Exit Sub
        End If
        ' The temp paths are BasePath\temp\ plus "F" plus the name. For example, the name "Intake"
        ' gives FIntake.xml and FIntake.ss7, which is why Save rejects characters not allowed in
        ' Windows file names.
        Dim mrfFile As String = BasePath & "\temp\F" & mrfName & ".xml"
        Dim mrfSS As String = BasePath & "\temp\F" & mrfName & ".ss7"

        Dim mrfFileData As Object
        Dim mrfxmlStr As String
        Dim mrfEtc3 As String
        ' When several rows match, only the first is used. The stored file, XML and mrf_etc3
        ' values are passed to the editor together with the temp paths.
        mrfFileData = dt.Rows(0).Item("mrf_file")
        mrfxmlStr = dt.Rows(0).Item("mrf_xml")
        mrfEtc3 = dt.Rows(0).Item("mrf_etc3")
        Me.UserFormMake.OneFormLoad(mrfFile, mrfSS, mrfFileData, mrfxmlStr, mrfName, mrfEtc3)

        ' Attributes are reloaded after the form content, so they reflect the newly loaded form.
        Me.UserFormMake.MRAttrsLoad()

        ' The main combos take the row's stored class values, so a later Save or Delete addresses
        ' this same row unless the user edits them.
        Me.cmbLClass.Text = dt.Rows(0).Item("mrf_lclass")
        Me.cmbMClass.Text = dt.Rows(0).Item("mrf_mclass")
        Me.cmbSClass.Text = dt.Rows(0).Item("mrf_sclass")

        dt.Dispose()
        dt = Nothing

    End Sub

    Private Sub txtMRFName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMRFName.KeyDown
        ' Pressing Enter in the name box filters the list by the typed name. The same box also
        ' supplies the key for save and delete.
        If FormLoadChk Then
            If e.KeyCode = Keys.Enter Then
                Dim mrfName As String = Trim(Me.txtMRFName.Text & "")
                modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, mrfName, False)
            End If

        End If
    End Sub

    Private Sub cmdBunryu_Click(sender As Object, e As EventArgs) Handles cmdServerBunryu.Click
        Dim frm As New FrmServerEMRBases
        Call frm.ShowDialog()
        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ServerEMRFormSave()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        FormDelete()
        ' The list is reloaded even when the delete was declined or the name was blank.
        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)
    End Sub
    ''' <summary>
    ''' The key comes from the current name box and main combos, not from the row last loaded. If
    ''' the inputs were edited, a different row is removed, or none at all, and both clears still
    ''' run.
    ''' </summary>
    Private Sub FormDelete()
        Dim lClass As String = Trim(Me.cmbLClass.Text & "")
        Dim MClass As String = Trim(Me.cmbMClass.Text & "")
        Dim SClass As String = Trim(Me.cmbSClass.Text & "")
        Dim mrfName As String = Trim(Me.txtMRFName.Text)
        If Trim(mrfName) = "" Then
            Msg("서식명칭을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim delmsg = Msg("(" & mrfName & ")를(을) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
        ' Only an explicit No cancels; any other result proceeds to the DELETE.
        If delmsg = DialogResult.No Then Exit Sub
        Dim Query = String.Format(" DELETE FROM svmrform
                 WHERE mrf_formname = '{0}'
                 AND mrf_lclass = '{1}' 
                 AND mrf_mclass = '{2}'
                 AND mrf_sclass = '{3}' ", MySqlHelper.EscapeString(mrfName), MySqlHelper.EscapeString(lClass), MySqlHelper.EscapeString(MClass), MySqlHelper.EscapeString(SClass))

        My_EXECUTE(svCon, Query, "svemrform")
        ' Both the local inputs and the editor are cleared, so nothing still shows the deleted
        ' form.
        Call FormClear()
        Me.UserFormMake.FormClear()

    End Sub

    ''' <summary>
    ''' Cancel resets inputs and editor, reloads attributes and shows the full, unfiltered list
    ''' again.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Call FormClear()
        Me.UserFormMake.FormClear()
        Me.UserFormMake.MRAttrsLoad()

        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)
    End Sub

    ''' <summary>
    ''' Checks run in order: non-blank name, no forbidden characters, then the overwrite prompt for
    ''' an existing key. Only after all three pass does the editor write the row.
    ''' </summary>
    Private Sub ServerEMRFormSave()

        Dim mrfName As String = Trim(Me.txtMRFName.Text)
        If Trim(mrfName) = "" Then
            Msg("서식명칭을 입력하세요.!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A True result means the name contains one of the characters listed in the message, and
        ' the save stops.
        Dim chkstring As Boolean = CheckSpecialText(mrfName)
        If chkstring Then
            Msg("|\?*<"":>/ 의 특수문자는 제외하고 서식명칭을 지정해주세요.", MessageBoxButtons.OK, 1, "")

            Exit Sub
        End If
        Dim lClass As String = Trim(Me.cmbLClass.Text)
        Dim MClass As String = Trim(Me.cmbMClass.Text)
        Dim SClass As String = Trim(Me.cmbSClass.Text)
        ' Empty class texts are part of the key, so a row with blank classes counts as a duplicate
        ' only of another blank-class row.
        Dim dupCheck As Boolean = DupFormChk(mrfName, lClass, MClass, SClass)
        If dupCheck Then
            Dim DupFormMsg As DialogResult = Msg("기존 분류에 " & mrfName & " 서식이 있습니다. 덮어쓰겠습니까?", MessageBoxButtons.YesNo, 1, "")
            If DupFormMsg = DialogResult.No Then Exit Sub

        End If

        ' The editor performs the actual write and returns whether it succeeded; this form only
        ' validates and reports.
        Dim FormSaveChk As Boolean = Me.UserFormMake.ServerEMRFormSave(mrfName, lClass, MClass, SClass)
        If FormSaveChk Then
            Msg(mrfName & " 서식이 정상적으로 저장되었습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Msg(mrfName & " 서식이 정상적으로 저장되지 않았습니다. 확인하여 다시 저장을 진행해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        ' The editor, the name box and the list are reset only when the save reported
        ' success.
        Me.UserFormMake.FormClear()
        modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)
        Me.txtMRFName.Text = ""
    End Sub


    ''' <summary>
    ''' Returns True when at least one row already has this exact four-column key. SELECT 1 fetches
    ''' no column data, only a row per match.
    ''' </summary>
    Private Function DupFormChk(mrfName As String, lClass As String, MClass As String, SClass As String) As Boolean
        Dim Quer = String.Format(" SELECT 1 FROM svmrform 
                 WHERE mrf_formname = '{0}'
                 AND mrf_lclass = '{1}'
                 AND mrf_mclass = '{2}'
                 AND mrf_sclass = '{3}' ", MySqlHelper.EscapeString(mrfName), MySqlHelper.EscapeString(lClass), MySqlHelper.EscapeString(MClass), MySqlHelper.EscapeString(SClass))
        Dim dt As DataTable = My_SELECT(svCon, Quer, "svemrform")
        Dim rtnString As Boolean
        If dt.Rows.Count > 0 Then
            rtnString = True
        Else
            rtnString = False
        End If
        dt.Dispose()
        Return rtnString
    End Function

    ''' <summary>
    ''' Clears both combo sets, including their item lists, so the next Enter refills them from the
    ''' server. It also hides the search box and the move panel.
    ''' </summary>
    Private Sub FormClear()
        Me.txtMRFName.Text = ""
        Me.cmbLClass.Text = ""
        Me.cmbMClass.Text = ""
        Me.cmbSClass.Text = ""

        Me.cmbLClass.Items.Clear()
        Me.cmbMClass.Items.Clear()
        Me.cmbSClass.Items.Clear()

        Me.txtSearch.Visible = False
        Me.txtSearch.Text = ""


        Me.cmbLClass2.Text = ""
        Me.cmbMClass2.Text = ""
        Me.cmbSClass2.Text = ""

        Me.cmbLClass2.Items.Clear()
        Me.cmbMClass2.Items.Clear()
        Me.cmbSClass2.Items.Clear()

        Me.pnlMove.Visible = False

    End Sub


    Private Sub cmdEMRSave_Click(sender As Object, e As EventArgs) Handles cmdServerSave.Click
        ' No list refresh follows, unlike the upload and class dialogs.
        Dim frm As New FrmServerEMRDownload
        Call frm.ShowDialog()
    End Sub

    Private Sub cmdPreview_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click
        ' The flag True requests a preview; the print button passes False.
        Me.UserFormMake.Print(Me.txtMRFName.Text, True)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Me.UserFormMake.Print(Me.txtMRFName.Text, False)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Me.UserFormMake.ExcelSave(Me.txtMRFName.Text)
    End Sub


    Private Sub Attribute등록_Click(sender As Object, e As EventArgs) Handles Attribute등록.Click
        ' The attribute window opens modeless with ServerGubun set, so this form stays usable
        ' while it is open.
        Dim frm = New FrmEMRAttr
        frm.ServerGubun = True
        frm.Show()
    End Sub

    Private Sub sprServerlist_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprServerlist.CellClick
        With Me.sprServerlist.Sheets(0)
            ' A right-click on header column 3 opens the search box; a right-click on a cell
            ' selects that cell first and then shows the context menu only when the row has a form
            ' name.
            If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader Then
                If e.Column = 3 Then
                    Me.txtSearch.Text = ""
                    Me.txtSearch.Visible = True
                    Me.txtSearch.Focus()

                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right And Not e.ColumnHeader Then
                SetActiveCell_RClick(sender, e)
                Dim mrfName As String = Trim(.Cells(.ActiveRowIndex, .Columns("서식명칭").Index).Value & "")
                If Trim(mrfName) <> "" Then
                    Me.cmsList.Show(Cursor.Position)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter filters the list by the typed name and hides the box again; other keys are ignored.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim mrfName As String = Trim(Me.txtSearch.Text & "")
            modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, mrfName, False)
            Me.txtSearch.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The setting is saved at once and the view is rebuilt, clearing inputs and reloading
    ''' attributes and the list, so the new node state takes effect without reopening the form.
    ''' </summary>
    Private Sub ChkNodeState_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNodeState.CheckedChanged
        If FormLoadChk = True Then
            Dim sfsvSetting As New My.MySettings
            sfsvSetting.ServerEMRNode = Me.ChkNodeState.Checked
            sfsvSetting.Save()
            Call FormClear()
            Me.UserFormMake.MRAttrsLoad()
            modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)

        End If
    End Sub

    ''' <summary>
    ''' The move panel is prefilled with the active row's current name and classes, so the user
    ''' edits only what should change.
    ''' </summary>
    Private Sub tsmListMove_Click(sender As Object, e As EventArgs) Handles tsmListMove.Click
        With Me.sprServerlist.Sheets(0)
            Dim mrfName As String = Trim(.Cells(.ActiveRowIndex, .Columns("서식명칭").Index).Value & "")
            Dim lClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("LClass").Index).Value & "")
            Dim MClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("MClass").Index).Value & "")
            Dim SClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("SClass").Index).Value & "")
            Me.txtMRFName2.Text = mrfName
            Me.cmbLClass2.Text = lClassName
            Me.cmbMClass2.Text = MClassName
            Me.cmbSClass2.Text = SClassName
            Me.pnlMove.Visible = True
        End With
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.pnlMove.Visible = False
    End Sub

    Private Sub cmdMove_Click(sender As Object, e As EventArgs) Handles cmdMove.Click
        With Me.sprServerlist.Sheets(0)
            ' The source key is read from the active row at click time, so changing the selection
            ' while the panel is open changes which row moves.
            Dim mrfName As String = Trim(.Cells(.ActiveRowIndex, .Columns("서식명칭").Index).Value & "")
            Dim lClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("LClass").Index).Value & "")
            Dim MClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("MClass").Index).Value & "")
            Dim SClassName As String = Trim(.Cells(.ActiveRowIndex, .Columns("SClass").Index).Value & "")

            Dim mrfName2 As String = Trim(Me.txtMRFName2.Text & "")
            Dim lClassName2 As String = Trim(Me.cmbLClass2.Text & "")
            Dim MClassName2 As String = Trim(Me.cmbMClass2.Text & "")
            Dim SClassName2 As String = Trim(Me.cmbSClass2.Text & "")
            ' A blank target name aborts silently, with no message.
            If mrfName2 = "" Then Exit Sub
            Dim Query As String
            ' When the target key already exists, the target row is deleted unless it is the source
            ' row itself, and the source row is then rekeyed to the target, keeping its stored data.
            If DupFormChk(mrfName2, lClassName2, MClassName2, SClassName2) Then
                Dim DupFormMsg As DialogResult = Msg("기존 분류에 " & mrfName2 & " 서식이 있습니다. 덮어쓰겠습니까?", MessageBoxButtons.YesNo, 1, "")
                If DupFormMsg = DialogResult.No Then Exit Sub

                Query = String.Format(" DELETE FROM svmrform
                 WHERE mrf_formname = '{0}'
                 AND mrf_lclass = '{1}' 
                 AND mrf_mclass = '{2}'
                 AND mrf_sclass = '{3}'
                 AND NOT (mrf_formname = '{4}'
                 AND mrf_lclass = '{5}'
                 AND mrf_mclass = '{6}'
                 AND mrf_sclass = '{7}') ", MySqlHelper.EscapeString(mrfName2), MySqlHelper.EscapeString(lClassName2), MySqlHelper.EscapeString(MClassName2), MySqlHelper.EscapeString(SClassName2), MySqlHelper.EscapeString(mrfName), MySqlHelper.EscapeString(lClassName), MySqlHelper.EscapeString(MClassName), MySqlHelper.EscapeString(SClassName))

                ' The NOT clause protects the source row. For example, moving ("A", L1, M1, S1)
                ' onto its own key finds a duplicate (itself), deletes nothing, and the UPDATE
                ' rewrites the same values.
                My_EXECUTE(svCon, Query, "svemrform")

            Else
                ' The prompt uses OKCancel, so only Cancel stops the move.
                Dim movechkMsg As DialogResult = Msg(mrfName2 & " 서식을 이동하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")
                If movechkMsg = DialogResult.Cancel Then Exit Sub
            End If

            ' One UPDATE then rewrites all four key columns in place, so the stored file and XML
            ' stay with the row unchanged.
            Query = String.Format(" UPDATE svmrform SET
                                       mrf_formname = '{0}',
                                       mrf_lclass = '{1}', 
                                       mrf_mclass = '{2}', 
                                       mrf_sclass = '{3}' 
                                       WHERE mrf_formname = '{4}'
                                       AND mrf_lclass = '{5}'
                                       AND mrf_mclass = '{6}'
                                       AND mrf_sclass = '{7}' ", MySqlHelper.EscapeString(mrfName2), MySqlHelper.EscapeString(lClassName2), MySqlHelper.EscapeString(MClassName2), MySqlHelper.EscapeString(SClassName2), MySqlHelper.EscapeString(mrfName), MySqlHelper.EscapeString(lClassName), MySqlHelper.EscapeString(MClassName), MySqlHelper.EscapeString(SClassName))

            My_EXECUTE(svCon, Query, "svemrform")

            ' The panel closes and the list reloads unfiltered, so the row appears under its new
            ' key.
            Me.pnlMove.Visible = False
            modEMRNewViewer.ServerMRFormListLoad(sprServerlist, svCon, "", False)

        End With

    End Sub
End Class
