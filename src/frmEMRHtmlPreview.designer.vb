<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEMRHtmlPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRHtmlPreview))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.iiBottom = New DevComponents.Editors.IntegerInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.iiTop = New DevComponents.Editors.IntegerInput()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.iiRight = New DevComponents.Editors.IntegerInput()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.iiLeft = New DevComponents.Editors.IntegerInput()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optL = New System.Windows.Forms.RadioButton()
        Me.optP = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.iiPage = New DevComponents.Editors.IntegerInput()
        Me.btnZoom = New DevComponents.DotNetBar.ButtonX()
        Me.btn75 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn100 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn150 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn200 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.asprPrev = New AxFPSpreadADO.AxfpSpreadPreview()
        Me.PanelEx1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.iiBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.iiPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asprPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.iiPage)
        Me.PanelEx1.Controls.Add(Me.btnZoom)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1084, 31)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.iiBottom)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.iiTop)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.iiRight)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.iiLeft)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(198, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 26)
        Me.Panel2.TabIndex = 14
        '
        'iiBottom
        '
        Me.iiBottom.AllowEmptyState = False
        '
        '
        '
        Me.iiBottom.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiBottom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iiBottom.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiBottom.Location = New System.Drawing.Point(279, 2)
        Me.iiBottom.Name = "iiBottom"
        Me.iiBottom.Size = New System.Drawing.Size(35, 21)
        Me.iiBottom.TabIndex = 15
        Me.iiBottom.Value = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(229, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Bottom"
        '
        'iiTop
        '
        Me.iiTop.AllowEmptyState = False
        '
        '
        '
        Me.iiTop.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiTop.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iiTop.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiTop.Location = New System.Drawing.Point(188, 2)
        Me.iiTop.Name = "iiTop"
        Me.iiTop.Size = New System.Drawing.Size(35, 21)
        Me.iiTop.TabIndex = 13
        Me.iiTop.Value = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(155, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Top"
        '
        'iiRight
        '
        Me.iiRight.AllowEmptyState = False
        '
        '
        '
        Me.iiRight.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiRight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iiRight.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiRight.Location = New System.Drawing.Point(114, 2)
        Me.iiRight.Name = "iiRight"
        Me.iiRight.Size = New System.Drawing.Size(35, 21)
        Me.iiRight.TabIndex = 11
        Me.iiRight.Value = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Right"
        '
        'iiLeft
        '
        Me.iiLeft.AllowEmptyState = False
        '
        '
        '
        Me.iiLeft.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiLeft.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iiLeft.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiLeft.Location = New System.Drawing.Point(34, 2)
        Me.iiLeft.Name = "iiLeft"
        Me.iiLeft.Size = New System.Drawing.Size(35, 21)
        Me.iiLeft.TabIndex = 9
        Me.iiLeft.Value = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Left"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.optL)
        Me.Panel1.Controls.Add(Me.optP)
        Me.Panel1.Location = New System.Drawing.Point(89, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(103, 26)
        Me.Panel1.TabIndex = 13
        '
        'optL
        '
        Me.optL.AutoSize = True
        Me.optL.Location = New System.Drawing.Point(50, 4)
        Me.optL.Name = "optL"
        Me.optL.Size = New System.Drawing.Size(47, 16)
        Me.optL.TabIndex = 14
        Me.optL.Text = "가로"
        Me.optL.UseVisualStyleBackColor = True
        '
        'optP
        '
        Me.optP.AutoSize = True
        Me.optP.Checked = True
        Me.optP.Location = New System.Drawing.Point(3, 4)
        Me.optP.Name = "optP"
        Me.optP.Size = New System.Drawing.Size(47, 16)
        Me.optP.TabIndex = 13
        Me.optP.TabStop = True
        Me.optP.Text = "세로"
        Me.optP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(979, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "페이지(P)"
        '
        'iiPage
        '
        Me.iiPage.AllowEmptyState = False
        Me.iiPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iiPage.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiPage.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iiPage.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiPage.Location = New System.Drawing.Point(1040, 4)
        Me.iiPage.MaxValue = 10000
        Me.iiPage.MinValue = 1
        Me.iiPage.Name = "iiPage"
        Me.iiPage.ShowUpDown = True
        Me.iiPage.Size = New System.Drawing.Size(41, 21)
        Me.iiPage.TabIndex = 6
        Me.iiPage.Value = 1
        '
        'btnZoom
        '
        Me.btnZoom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnZoom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnZoom.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnZoom.Location = New System.Drawing.Point(35, 0)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(48, 31)
        Me.btnZoom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnZoom.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn75, Me.btn100, Me.btn150, Me.btn200})
        Me.btnZoom.Symbol = ChrW(&HF002)
        Me.btnZoom.SymbolSize = 13.0!
        Me.btnZoom.TabIndex = 5
        '
        'btn75
        '
        Me.btn75.GlobalItem = False
        Me.btn75.Name = "btn75"
        Me.btn75.Text = "75%"
        '
        'btn100
        '
        Me.btn100.GlobalItem = False
        Me.btn100.Name = "btn100"
        Me.btn100.Text = "100%"
        '
        'btn150
        '
        Me.btn150.GlobalItem = False
        Me.btn150.Name = "btn150"
        Me.btn150.Text = "150%"
        '
        'btn200
        '
        Me.btn200.GlobalItem = False
        Me.btn200.Name = "btn200"
        Me.btn200.Text = "200%"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.Location = New System.Drawing.Point(0, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(35, 31)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = "58709"
        Me.btnPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPrint.SymbolSize = 15.0!
        Me.btnPrint.TabIndex = 0
        '
        'asprPrev
        '
        Me.asprPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.asprPrev.Location = New System.Drawing.Point(0, 31)
        Me.asprPrev.Name = "asprPrev"
        Me.asprPrev.OcxState = CType(resources.GetObject("asprPrev.OcxState"), System.Windows.Forms.AxHost.State)
        Me.asprPrev.Size = New System.Drawing.Size(1084, 830)
        Me.asprPrev.TabIndex = 4
        '
        'frmEMRHtmlPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 861)
        Me.Controls.Add(Me.asprPrev)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmEMRHtmlPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "미리보기"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.iiBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.iiPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asprPrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents asprPrev As AxFPSpreadADO.AxfpSpreadPreview
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents optL As RadioButton
    Friend WithEvents optP As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents iiPage As DevComponents.Editors.IntegerInput
    Friend WithEvents btnZoom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn75 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn100 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn150 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn200 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents iiBottom As DevComponents.Editors.IntegerInput
    Friend WithEvents Label5 As Label
    Friend WithEvents iiTop As DevComponents.Editors.IntegerInput
    Friend WithEvents Label4 As Label
    Friend WithEvents iiRight As DevComponents.Editors.IntegerInput
    Friend WithEvents Label3 As Label
    Friend WithEvents iiLeft As DevComponents.Editors.IntegerInput
    Friend WithEvents Label2 As Label
End Class
