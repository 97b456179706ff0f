<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPatientInfo_UserSetting
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grdItems = New System.Windows.Forms.DataGridView()
        Me.colGubun = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSaup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCheck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCheckColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colComeColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYCodes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.pnlTop.SuspendLayout()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnAdd)
        Me.pnlTop.Controls.Add(Me.btnDelete)
        Me.pnlTop.Controls.Add(Me.btnUp)
        Me.pnlTop.Controls.Add(Me.btnDown)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlTop.Size = New System.Drawing.Size(900, 34)
        Me.pnlTop.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 25)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "추가"
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(60, 25)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "삭제"
        '
        'btnUp
        '
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(50, 25)
        Me.btnUp.TabIndex = 2
        Me.btnUp.Text = "▲"
        '
        'btnDown
        '
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(50, 25)
        Me.btnDown.TabIndex = 3
        Me.btnDown.Text = "▼"
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 25)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "저장"
        '
        'btnExit
        '
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 25)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "닫기"
        '
        'grdItems
        '
        Me.grdItems.AllowUserToAddRows = False
        Me.grdItems.AllowUserToDeleteRows = False
        Me.grdItems.BackgroundColor = System.Drawing.Color.White
        Me.grdItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colGubun, Me.colName, Me.colSaup, Me.colCheck, Me.colCheckColor, Me.colCome, Me.colComeColor, Me.colYCodes})
        Me.grdItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdItems.MultiSelect = False
        Me.grdItems.Name = "grdItems"
        Me.grdItems.RowHeadersWidth = 24
        Me.grdItems.TabIndex = 1
        '
        'colGubun
        '
        Me.colGubun.HeaderText = "구분"
        Me.colGubun.Items.AddRange(New Object() {"공통서식", "치매검사", "전산코드", "항목코드", "바이탈", "장기요양점검표", "기타"})
        Me.colGubun.Name = "colGubun"
        Me.colGubun.Width = 110
        '
        'colName
        '
        Me.colName.HeaderText = "항목명"
        Me.colName.Name = "colName"
        Me.colName.Width = 120
        '
        'colSaup
        '
        Me.colSaup.HeaderText = "사업자"
        Me.colSaup.MaxInputLength = 2
        Me.colSaup.Name = "colSaup"
        Me.colSaup.Width = 55
        '
        'colCheck
        '
        Me.colCheck.HeaderText = "점검주기(년/월/일)"
        Me.colCheck.Name = "colCheck"
        Me.colCheck.Width = 120
        '
        'colCheckColor
        '
        Me.colCheckColor.ReadOnly = True
        Me.colCheckColor.HeaderText = "경과색"
        Me.colCheckColor.Name = "colCheckColor"
        Me.colCheckColor.Width = 55
        '
        'colCome
        '
        Me.colCome.HeaderText = "임박(년/월/일)"
        Me.colCome.Name = "colCome"
        Me.colCome.Width = 110
        '
        'colComeColor
        '
        Me.colComeColor.ReadOnly = True
        Me.colComeColor.HeaderText = "임박색"
        Me.colComeColor.Name = "colComeColor"
        Me.colComeColor.Width = 55
        '
        'colYCodes
        '
        Me.colYCodes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colYCodes.HeaderText = "코드 (쉼표로 구분, 항목코드는 외래/입원)"
        Me.colYCodes.Name = "colYCodes"
        '
        'lblHelp
        '
        Me.lblHelp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(900, 22)
        Me.lblHelp.TabIndex = 2
        Me.lblHelp.Text = "사업자 00 = 전체.  주기는 1/6/0 처럼 년/월/일로 입력합니다.  잠긴 항목은 삭제할 수 없습니다."
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPatientInfo_UserSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.grdItems)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.pnlTop)
        Me.MinimizeBox = False
        Me.Name = "frmPatientInfo_UserSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "환자 체크리스트 항목 설정"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdItems As System.Windows.Forms.DataGridView
    Friend WithEvents colGubun As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSaup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheckColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colComeColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYCodes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblHelp As System.Windows.Forms.Label
End Class
