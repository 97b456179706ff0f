<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSetting
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintSetting))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.grbMargin = New System.Windows.Forms.GroupBox()
        Me.iiBottom = New DevComponents.Editors.IntegerInput()
        Me.iiTop = New DevComponents.Editors.IntegerInput()
        Me.iiRight = New DevComponents.Editors.IntegerInput()
        Me.iiLeft = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.grbOrientation = New System.Windows.Forms.GroupBox()
        Me.optP = New System.Windows.Forms.RadioButton()
        Me.optL = New System.Windows.Forms.RadioButton()
        Me.PanelEx1.SuspendLayout()
        Me.grbMargin.SuspendLayout()
        CType(Me.iiBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbOrientation.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btnOk)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(246, 30)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(178, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(65, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOk.Location = New System.Drawing.Point(110, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(65, 23)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'grbMargin
        '
        Me.grbMargin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbMargin.Controls.Add(Me.iiBottom)
        Me.grbMargin.Controls.Add(Me.iiTop)
        Me.grbMargin.Controls.Add(Me.iiRight)
        Me.grbMargin.Controls.Add(Me.iiLeft)
        Me.grbMargin.Controls.Add(Me.LabelX4)
        Me.grbMargin.Controls.Add(Me.LabelX3)
        Me.grbMargin.Controls.Add(Me.LabelX2)
        Me.grbMargin.Controls.Add(Me.LabelX1)
        Me.grbMargin.Location = New System.Drawing.Point(12, 98)
        Me.grbMargin.Name = "grbMargin"
        Me.grbMargin.Size = New System.Drawing.Size(222, 82)
        Me.grbMargin.TabIndex = 4
        Me.grbMargin.TabStop = False
        Me.grbMargin.Text = "Page Orientation"
        '
        'iiBottom
        '
        Me.iiBottom.AllowEmptyState = False
        '
        '
        '
        Me.iiBottom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiBottom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiBottom.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiBottom.Location = New System.Drawing.Point(159, 42)
        Me.iiBottom.Name = "iiBottom"
        Me.iiBottom.ShowUpDown = True
        Me.iiBottom.Size = New System.Drawing.Size(51, 21)
        Me.iiBottom.TabIndex = 7
        '
        'iiTop
        '
        Me.iiTop.AllowEmptyState = False
        '
        '
        '
        Me.iiTop.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiTop.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiTop.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiTop.Location = New System.Drawing.Point(159, 15)
        Me.iiTop.Name = "iiTop"
        Me.iiTop.ShowUpDown = True
        Me.iiTop.Size = New System.Drawing.Size(51, 21)
        Me.iiTop.TabIndex = 6
        '
        'iiRight
        '
        Me.iiRight.AllowEmptyState = False
        '
        '
        '
        Me.iiRight.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiRight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiRight.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiRight.Location = New System.Drawing.Point(49, 42)
        Me.iiRight.Name = "iiRight"
        Me.iiRight.ShowUpDown = True
        Me.iiRight.Size = New System.Drawing.Size(51, 21)
        Me.iiRight.TabIndex = 5
        '
        'iiLeft
        '
        Me.iiLeft.AllowEmptyState = False
        '
        '
        '
        Me.iiLeft.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiLeft.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiLeft.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiLeft.Location = New System.Drawing.Point(49, 15)
        Me.iiLeft.Name = "iiLeft"
        Me.iiLeft.ShowUpDown = True
        Me.iiLeft.Size = New System.Drawing.Size(51, 21)
        Me.iiLeft.TabIndex = 4
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(109, 42)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(52, 16)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "Bottom:"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(109, 20)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(33, 16)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "Top:"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 42)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(40, 16)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Right:"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(6, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(32, 16)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Left:"
        '
        'grbOrientation
        '
        Me.grbOrientation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbOrientation.Controls.Add(Me.optP)
        Me.grbOrientation.Controls.Add(Me.optL)
        Me.grbOrientation.Location = New System.Drawing.Point(12, 36)
        Me.grbOrientation.Name = "grbOrientation"
        Me.grbOrientation.Size = New System.Drawing.Size(222, 56)
        Me.grbOrientation.TabIndex = 5
        Me.grbOrientation.TabStop = False
        Me.grbOrientation.Text = "Page Orientation"
        '
        'optP
        '
        Me.optP.AutoSize = True
        Me.optP.Checked = True
        Me.optP.Location = New System.Drawing.Point(113, 24)
        Me.optP.Name = "optP"
        Me.optP.Size = New System.Drawing.Size(47, 16)
        Me.optP.TabIndex = 1
        Me.optP.TabStop = True
        Me.optP.Text = "세로"
        Me.optP.UseVisualStyleBackColor = True
        '
        'optL
        '
        Me.optL.AutoSize = True
        Me.optL.Location = New System.Drawing.Point(56, 24)
        Me.optL.Name = "optL"
        Me.optL.Size = New System.Drawing.Size(47, 16)
        Me.optL.TabIndex = 0
        Me.optL.Text = "가로"
        Me.optL.UseVisualStyleBackColor = True
        '
        'frmPrintSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(246, 188)
        Me.Controls.Add(Me.grbOrientation)
        Me.Controls.Add(Me.grbMargin)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "출력설정"
        Me.PanelEx1.ResumeLayout(False)
        Me.grbMargin.ResumeLayout(False)
        Me.grbMargin.PerformLayout()
        CType(Me.iiBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbOrientation.ResumeLayout(False)
        Me.grbOrientation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grbMargin As System.Windows.Forms.GroupBox
    Friend WithEvents grbOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents optP As System.Windows.Forms.RadioButton
    Friend WithEvents optL As System.Windows.Forms.RadioButton
    Friend WithEvents iiBottom As DevComponents.Editors.IntegerInput
    Friend WithEvents iiTop As DevComponents.Editors.IntegerInput
    Friend WithEvents iiRight As DevComponents.Editors.IntegerInput
    Friend WithEvents iiLeft As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
