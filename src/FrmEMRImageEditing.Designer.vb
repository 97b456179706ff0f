<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEMRImageEditing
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
        Me.pnlTool = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.nudWidth = New System.Windows.Forms.NumericUpDown()
        Me.chkEraser = New System.Windows.Forms.CheckBox()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlCanvas = New System.Windows.Forms.Panel()
        Me.DrawCtr = New welneLor.FrmEMRImageEditing.DrawCanvas()
        Me.pnlTool.SuspendLayout()
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCanvas.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTool
        '
        Me.pnlTool.Controls.Add(Me.btnColor)
        Me.pnlTool.Controls.Add(Me.lblWidth)
        Me.pnlTool.Controls.Add(Me.nudWidth)
        Me.pnlTool.Controls.Add(Me.chkEraser)
        Me.pnlTool.Controls.Add(Me.btnUndo)
        Me.pnlTool.Controls.Add(Me.btnReset)
        Me.pnlTool.Controls.Add(Me.btnApply)
        Me.pnlTool.Controls.Add(Me.btnCancel)
        Me.pnlTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTool.Location = New System.Drawing.Point(0, 0)
        Me.pnlTool.Name = "pnlTool"
        Me.pnlTool.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlTool.Size = New System.Drawing.Size(584, 34)
        Me.pnlTool.TabIndex = 0
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Red
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(50, 25)
        Me.btnColor.TabIndex = 0
        Me.btnColor.Text = "색상"
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'lblWidth
        '
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(40, 25)
        Me.lblWidth.Text = "굵기"
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudWidth
        '
        Me.nudWidth.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWidth.Name = "nudWidth"
        Me.nudWidth.Size = New System.Drawing.Size(45, 21)
        Me.nudWidth.TabIndex = 1
        Me.nudWidth.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chkEraser
        '
        Me.chkEraser.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkEraser.Name = "chkEraser"
        Me.chkEraser.Size = New System.Drawing.Size(60, 25)
        Me.chkEraser.TabIndex = 2
        Me.chkEraser.Text = "지우개"
        Me.chkEraser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUndo
        '
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(70, 25)
        Me.btnUndo.TabIndex = 3
        Me.btnUndo.Text = "되돌리기"
        '
        'btnReset
        '
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(70, 25)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "처음으로"
        '
        'btnApply
        '
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(60, 25)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "적용"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(60, 25)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "취소"
        '
        'pnlCanvas
        '
        Me.pnlCanvas.AutoScroll = True
        Me.pnlCanvas.BackColor = System.Drawing.Color.DimGray
        Me.pnlCanvas.Controls.Add(Me.DrawCtr)
        Me.pnlCanvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCanvas.Location = New System.Drawing.Point(0, 34)
        Me.pnlCanvas.Name = "pnlCanvas"
        Me.pnlCanvas.Size = New System.Drawing.Size(584, 327)
        Me.pnlCanvas.TabIndex = 1
        '
        'DrawCtr
        '
        Me.DrawCtr.Location = New System.Drawing.Point(0, 0)
        Me.DrawCtr.Name = "DrawCtr"
        Me.DrawCtr.Size = New System.Drawing.Size(100, 100)
        Me.DrawCtr.TabIndex = 0
        '
        'FrmEMRImageEditing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.pnlCanvas)
        Me.Controls.Add(Me.pnlTool)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmEMRImageEditing"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "이미지 편집"
        Me.pnlTool.ResumeLayout(False)
        CType(Me.nudWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCanvas.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTool As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents nudWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEraser As System.Windows.Forms.CheckBox
    Friend WithEvents btnUndo As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlCanvas As System.Windows.Forms.Panel
    Friend WithEvents DrawCtr As welneLor.FrmEMRImageEditing.DrawCanvas
End Class
