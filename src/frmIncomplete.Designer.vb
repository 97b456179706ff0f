<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIncomplete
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
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.lblTilde = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.cmbListKind = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnPatient = New System.Windows.Forms.Button()
        Me.btnComplete = New System.Windows.Forms.Button()
        Me.btnUncomplete = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grdList = New System.Windows.Forms.DataGridView()
        Me.colChart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIbymd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeymd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.IncompleteInfo1 = New welneLor.IncompleteInfo()
        Me.lblPatient = New System.Windows.Forms.Label()
        Me.pnlTop.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblPeriod)
        Me.pnlTop.Controls.Add(Me.dtpStart)
        Me.pnlTop.Controls.Add(Me.lblTilde)
        Me.pnlTop.Controls.Add(Me.dtpEnd)
        Me.pnlTop.Controls.Add(Me.cmbListKind)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.btnPatient)
        Me.pnlTop.Controls.Add(Me.btnComplete)
        Me.pnlTop.Controls.Add(Me.btnUncomplete)
        Me.pnlTop.Controls.Add(Me.btnClear)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlTop.Size = New System.Drawing.Size(1100, 34)
        Me.pnlTop.TabIndex = 0
        '
        'lblPeriod
        '
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(55, 25)
        Me.lblPeriod.Text = "퇴원기간"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "yyyy-MM-dd"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(100, 21)
        Me.dtpStart.TabIndex = 0
        '
        'lblTilde
        '
        Me.lblTilde.Name = "lblTilde"
        Me.lblTilde.Size = New System.Drawing.Size(15, 25)
        Me.lblTilde.Text = "~"
        Me.lblTilde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "yyyy-MM-dd"
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(100, 21)
        Me.dtpEnd.TabIndex = 1
        '
        'cmbListKind
        '
        Me.cmbListKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListKind.Items.AddRange(New Object() {"전체", "미완료", "완료"})
        Me.cmbListKind.Name = "cmbListKind"
        Me.cmbListKind.Size = New System.Drawing.Size(80, 20)
        Me.cmbListKind.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 25)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "조회"
        '
        'btnPatient
        '
        Me.btnPatient.Name = "btnPatient"
        Me.btnPatient.Size = New System.Drawing.Size(75, 25)
        Me.btnPatient.TabIndex = 4
        Me.btnPatient.Text = "환자검색"
        '
        'btnComplete
        '
        Me.btnComplete.Name = "btnComplete"
        Me.btnComplete.Size = New System.Drawing.Size(75, 25)
        Me.btnComplete.TabIndex = 5
        Me.btnComplete.Text = "완료"
        '
        'btnUncomplete
        '
        Me.btnUncomplete.Name = "btnUncomplete"
        Me.btnUncomplete.Size = New System.Drawing.Size(75, 25)
        Me.btnUncomplete.TabIndex = 6
        Me.btnUncomplete.Text = "완료취소"
        '
        'btnClear
        '
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 25)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "초기화"
        '
        'btnExit
        '
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 25)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "닫기"
        '
        'grdList
        '
        Me.grdList.AllowUserToAddRows = False
        Me.grdList.AllowUserToDeleteRows = False
        Me.grdList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdList.BackgroundColor = System.Drawing.Color.White
        Me.grdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colChart, Me.colName, Me.colIbymd, Me.colTeymd, Me.colState})
        Me.grdList.Dock = System.Windows.Forms.DockStyle.Left
        Me.grdList.MultiSelect = False
        Me.grdList.Name = "grdList"
        Me.grdList.ReadOnly = True
        Me.grdList.RowHeadersVisible = False
        Me.grdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdList.Size = New System.Drawing.Size(420, 566)
        Me.grdList.TabIndex = 1
        '
        'colChart
        '
        Me.colChart.HeaderText = "차트"
        Me.colChart.Name = "colChart"
        '
        'colName
        '
        Me.colName.HeaderText = "이름"
        Me.colName.Name = "colName"
        '
        'colIbymd
        '
        Me.colIbymd.HeaderText = "입원일"
        Me.colIbymd.Name = "colIbymd"
        '
        'colTeymd
        '
        Me.colTeymd.HeaderText = "퇴원일"
        Me.colTeymd.Name = "colTeymd"
        '
        'colState
        '
        Me.colState.HeaderText = "상태"
        Me.colState.Name = "colState"
        '
        'splitter1
        '
        Me.splitter1.Location = New System.Drawing.Point(420, 34)
        Me.splitter1.Name = "splitter1"
        Me.splitter1.Size = New System.Drawing.Size(4, 566)
        Me.splitter1.TabIndex = 2
        Me.splitter1.TabStop = False
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.IncompleteInfo1)
        Me.pnlRight.Controls.Add(Me.lblPatient)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.TabIndex = 3
        '
        'IncompleteInfo1
        '
        Me.IncompleteInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IncompleteInfo1.Name = "IncompleteInfo1"
        Me.IncompleteInfo1.TabIndex = 1
        '
        'lblPatient
        '
        Me.lblPatient.BackColor = System.Drawing.Color.AliceBlue
        Me.lblPatient.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPatient.Font = New System.Drawing.Font("맑은 고딕", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPatient.Name = "lblPatient"
        Me.lblPatient.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblPatient.Size = New System.Drawing.Size(676, 30)
        Me.lblPatient.TabIndex = 0
        Me.lblPatient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmIncomplete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.grdList)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmIncomplete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "미완료 관리"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTilde As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbListKind As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnPatient As System.Windows.Forms.Button
    Friend WithEvents btnComplete As System.Windows.Forms.Button
    Friend WithEvents btnUncomplete As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents colChart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIbymd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTeymd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents IncompleteInfo1 As welneLor.IncompleteInfo
    Friend WithEvents lblPatient As System.Windows.Forms.Label
End Class
