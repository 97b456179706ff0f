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
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        CType(Me.sprSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSheet_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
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
        Me.pnlRight.Controls.Add(Me.SkSearchControl1)
        Me.pnlRight.Controls.Add(Me.pnlButtons)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(766, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(434, 681)
        Me.pnlRight.TabIndex = 1
        '
        'SkSearchControl1
        '
        Me.SkSearchControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SkSearchControl1.Location = New System.Drawing.Point(0, 0)
        Me.SkSearchControl1.Name = "SkSearchControl1"
        Me.SkSearchControl1.Size = New System.Drawing.Size(434, 440)
        Me.SkSearchControl1.TabIndex = 0
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnInput)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(434, 33)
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
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprSheet As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSheet_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents SkSearchControl1 As welneLor.SkSearchControl
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnInput As System.Windows.Forms.Button
End Class
