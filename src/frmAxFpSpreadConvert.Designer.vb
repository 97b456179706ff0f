<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAxFpSpreadConvert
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAxFpSpreadConvert))
        Me.aSpr = New AxFPSpreadADO.AxfpSpread()
        CType(Me.aSpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'aSpr
        '
        Me.aSpr.DataSource = Nothing
        Me.aSpr.Location = New System.Drawing.Point(12, 12)
        Me.aSpr.Name = "aSpr"
        Me.aSpr.OcxState = CType(resources.GetObject("aSpr.OcxState"), System.Windows.Forms.AxHost.State)
        Me.aSpr.Size = New System.Drawing.Size(287, 239)
        Me.aSpr.TabIndex = 0
        '
        'frmAxFpSpreadConvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 263)
        Me.Controls.Add(Me.aSpr)
        Me.DoubleBuffered = True
        Me.Name = "frmAxFpSpreadConvert"
        Me.Text = "Form1"
        CType(Me.aSpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents aSpr As AxFPSpreadADO.AxfpSpread
End Class
