<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IncompleteFieldItem
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.grdItems = New System.Windows.Forms.DataGridView()
        Me.colKind = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCell = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnRelease = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(250, 22)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "미완료 항목"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdItems
        '
        Me.grdItems.AllowUserToAddRows = False
        Me.grdItems.AllowUserToDeleteRows = False
        Me.grdItems.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdItems.BackgroundColor = System.Drawing.Color.White
        Me.grdItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colKind, Me.colCell})
        Me.grdItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdItems.MultiSelect = False
        Me.grdItems.Name = "grdItems"
        Me.grdItems.ReadOnly = True
        Me.grdItems.RowHeadersVisible = False
        Me.grdItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdItems.TabIndex = 1
        '
        'colKind
        '
        Me.colKind.FillWeight = 65.0!
        Me.colKind.HeaderText = "세부항목"
        Me.colKind.Name = "colKind"
        '
        'colCell
        '
        Me.colCell.FillWeight = 35.0!
        Me.colCell.HeaderText = "셀(행,열)"
        Me.colCell.Name = "colCell"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnRelease)
        Me.pnlButtons.Controls.Add(Me.btnSubmit)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(250, 31)
        Me.pnlButtons.TabIndex = 2
        '
        'btnRelease
        '
        Me.btnRelease.Name = "btnRelease"
        Me.btnRelease.Size = New System.Drawing.Size(60, 24)
        Me.btnRelease.TabIndex = 1
        Me.btnRelease.Text = "해제"
        '
        'btnSubmit
        '
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(90, 24)
        Me.btnSubmit.TabIndex = 0
        Me.btnSubmit.Text = "현재 셀 지정"
        '
        'IncompleteFieldItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdItems)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "IncompleteFieldItem"
        Me.Size = New System.Drawing.Size(250, 260)
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents grdItems As System.Windows.Forms.DataGridView
    Friend WithEvents colKind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCell As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnRelease As System.Windows.Forms.Button
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
End Class
