<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComboboxSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComboboxSetting))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btn저장 = New DevComponents.DotNetBar.ButtonX()
        Me.btn종료 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk수정가능 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.ii항목너비 = New DevComponents.Editors.IntegerInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt항목추가 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbx항목추가 = New DevComponents.DotNetBar.ListBoxAdv()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.chk항상보이게 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ii항목너비, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.btn저장)
        Me.PanelEx1.Controls.Add(Me.btn종료)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(391, 29)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btn저장
        '
        Me.btn저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn저장.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn저장.Location = New System.Drawing.Point(279, 3)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(54, 23)
        Me.btn저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn저장.TabIndex = 1
        Me.btn저장.Text = "저장"
        '
        'btn종료
        '
        Me.btn종료.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn종료.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn종료.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn종료.Location = New System.Drawing.Point(334, 3)
        Me.btn종료.Name = "btn종료"
        Me.btn종료.Size = New System.Drawing.Size(54, 23)
        Me.btn종료.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn종료.TabIndex = 0
        Me.btn종료.Text = "종료"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(391, 298)
        Me.Panel1.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.chk항상보이게)
        Me.GroupBox2.Controls.Add(Me.LabelX1)
        Me.GroupBox2.Controls.Add(Me.chk수정가능)
        Me.GroupBox2.Controls.Add(Me.LabelX3)
        Me.GroupBox2.Controls.Add(Me.ii항목너비)
        Me.GroupBox2.Controls.Add(Me.LabelX2)
        Me.GroupBox2.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(209, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 284)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "기타설정"
        '
        'chk수정가능
        '
        '
        '
        '
        Me.chk수정가능.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk수정가능.Location = New System.Drawing.Point(93, 104)
        Me.chk수정가능.Name = "chk수정가능"
        Me.chk수정가능.Size = New System.Drawing.Size(60, 22)
        Me.chk수정가능.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk수정가능.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(6, 104)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(90, 22)
        Me.LabelX3.Symbol = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.LabelX3.SymbolSize = 13.0!
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "수정가능"
        '
        'ii항목너비
        '
        '
        '
        '
        Me.ii항목너비.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ii항목너비.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ii항목너비.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ii항목너비.Location = New System.Drawing.Point(93, 73)
        Me.ii항목너비.Name = "ii항목너비"
        Me.ii항목너비.ShowUpDown = True
        Me.ii항목너비.Size = New System.Drawing.Size(61, 25)
        Me.ii항목너비.TabIndex = 4
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 73)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(90, 22)
        Me.LabelX2.Symbol = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.LabelX2.SymbolSize = 13.0!
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "항목너비"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt항목추가)
        Me.GroupBox1.Controls.Add(Me.lbx항목추가)
        Me.GroupBox1.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 284)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "항목추가"
        '
        'txt항목추가
        '
        '
        '
        '
        Me.txt항목추가.Border.Class = "TextBoxBorder"
        Me.txt항목추가.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt항목추가.ButtonCustom.Symbol = Global.Microsoft.VisualBasic.ChrW(61452)
        Me.txt항목추가.ButtonCustom.Visible = True
        Me.txt항목추가.Location = New System.Drawing.Point(6, 20)
        Me.txt항목추가.Name = "txt항목추가"
        Me.txt항목추가.PreventEnterBeep = True
        Me.txt항목추가.Size = New System.Drawing.Size(188, 25)
        Me.txt항목추가.TabIndex = 2
        '
        'lbx항목추가
        '
        Me.lbx항목추가.AutoScroll = True
        '
        '
        '
        Me.lbx항목추가.BackgroundStyle.Class = "ListBoxAdv"
        Me.lbx항목추가.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbx항목추가.ContainerControlProcessDialogKey = True
        Me.lbx항목추가.DragDropSupport = True
        Me.lbx항목추가.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lbx항목추가.Location = New System.Drawing.Point(6, 47)
        Me.lbx항목추가.Name = "lbx항목추가"
        Me.lbx항목추가.Size = New System.Drawing.Size(188, 230)
        Me.lbx항목추가.TabIndex = 1
        Me.lbx항목추가.Text = "ListBoxAdv1"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(6, 27)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(136, 40)
        Me.LabelX1.Symbol = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.LabelX1.SymbolSize = 13.0!
        Me.LabelX1.TabIndex = 6
        Me.LabelX1.Text = "콤보박스 선택란" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "항상보이게 설정"
        '
        'chk항상보이게
        '
        '
        '
        '
        Me.chk항상보이게.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk항상보이게.Location = New System.Drawing.Point(141, 36)
        Me.chk항상보이게.Name = "chk항상보이게"
        Me.chk항상보이게.Size = New System.Drawing.Size(24, 22)
        Me.chk항상보이게.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk항상보이게.TabIndex = 7
        '
        'frmComboboxSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(391, 327)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmComboboxSetting"
        Me.Text = "콤보박스 설정하기"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ii항목너비, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn저장 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn종료 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk수정가능 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ii항목너비 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt항목추가 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbx항목추가 As DevComponents.DotNetBar.ListBoxAdv
    Friend WithEvents chk항상보이게 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
