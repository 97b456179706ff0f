<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmInputSk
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
        Me.sprSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprSheet_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.SkSearchControl1 = New welneLor.SkSearchControl()
        Me.grpSelected = New System.Windows.Forms.GroupBox()
        Me.grdSelected = New System.Windows.Forms.DataGridView()
        Me.colCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMyung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        CType(Me.sprSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSheet_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.grpSelected.SuspendLayout()
        CType(Me.grdSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprSheet
        '
        Me.sprSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSheet.Location = New System.Drawing.Point(0, 0)
        Me.sprSheet.Name = "sprSheet"
        Me.sprSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSheet_Sheet1})
        Me.sprSheet.Size = New System.Drawing.Size(766, 681)
        Me.sprSheet.TabIndex = 0
        '
        'sprSheet_Sheet1
        '
        Me.sprSheet_Sheet1.SheetName = "Sheet1"
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.grpSelected)
        Me.pnlRight.Controls.Add(Me.SkSearchControl1)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(766, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(434, 681)
        Me.pnlRight.TabIndex = 1
        '
        'SkSearchControl1
        '
        Me.SkSearchControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SkSearchControl1.Location = New System.Drawing.Point(0, 0)
        Me.SkSearchControl1.Name = "SkSearchControl1"
        Me.SkSearchControl1.Size = New System.Drawing.Size(434, 440)
        Me.SkSearchControl1.TabIndex = 0
        '
        'grpSelected
        '
        Me.grpSelected.Controls.Add(Me.grdSelected)
        Me.grpSelected.Controls.Add(Me.pnlButtons)
        Me.grpSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSelected.Name = "grpSelected"
        Me.grpSelected.TabIndex = 1
        Me.grpSelected.TabStop = False
        Me.grpSelected.Text = "입력할 상병 (검색 목록에서 두 번 클릭)"
        '
        'grdSelected
        '
        Me.grdSelected.AllowUserToAddRows = False
        Me.grdSelected.AllowUserToDeleteRows = False
        Me.grdSelected.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdSelected.BackgroundColor = System.Drawing.Color.White
        Me.grdSelected.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCode, Me.colMyung})
        Me.grdSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSelected.Name = "grdSelected"
        Me.grdSelected.ReadOnly = True
        Me.grdSelected.RowHeadersVisible = False
        Me.grdSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSelected.TabIndex = 0
        '
        'colCode
        '
        Me.colCode.FillWeight = 30.0!
        Me.colCode.HeaderText = "코드"
        Me.colCode.Name = "colCode"
        '
        'colMyung
        '
        Me.colMyung.FillWeight = 70.0!
        Me.colMyung.HeaderText = "명칭"
        Me.colMyung.Name = "colMyung"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnInput)
        Me.pnlButtons.Controls.Add(Me.btnRemove)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(428, 33)
        Me.pnlButtons.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 26)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "닫기"
        '
        'btnInput
        '
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(70, 26)
        Me.btnInput.TabIndex = 1
        Me.btnInput.Text = "입력"
        '
        'btnRemove
        '
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(70, 26)
        Me.btnRemove.TabIndex = 0
        Me.btnRemove.Text = "삭제"
        '
        'FrmInputSk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1200, 681)
        Me.Controls.Add(Me.sprSheet)
        Me.Controls.Add(Me.pnlRight)
        Me.Name = "FrmInputSk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "상병 입력"
        CType(Me.sprSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSheet_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.grpSelected.ResumeLayout(False)
        CType(Me.grdSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprSheet As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSheet_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents SkSearchControl1 As welneLor.SkSearchControl
    Friend WithEvents grpSelected As System.Windows.Forms.GroupBox
    Friend WithEvents grdSelected As System.Windows.Forms.DataGridView
    Friend WithEvents colCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMyung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnInput As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
End Class
