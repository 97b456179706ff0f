' Designer half of the partial form class: it declares the DotNetBar, FarPoint Spread and WinForms
' controls the form hosts, plus a few Friend state fields that other code in the assembly can set.
' It also releases the designer component container when the form is disposed.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRHtmlViewer
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed resources are released only when disposing is True, not on the finalizer
            ' path; components stays Nothing if the form has no designer components, hence the
            ' check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base OfficeForm disposal still runs if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmbL As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkAllPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PicList As pelnodexControls.CsPictureBoxList
    Friend WithEvents btnPrintAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdNext As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrev As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblPrev As Label
    Friend WithEvents lblNext As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprLogList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLogList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabLog As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dtpLogEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpLogSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnLogSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtLogSuname As TextBox
    Friend WithEvents txtLogChart As TextBox
    Friend WithEvents cmsLog As ContextMenuStrip
    Friend WithEvents tsmLogView As ToolStripMenuItem

    Private FormLoadchk As Boolean
    Friend LoadingHwnd As Integer
    Friend ecfkey As pelnodexModCommon.EMRChartFormsModel
    '수정로그 확인
    Friend readLog As Boolean
    Friend clickCare As Integer
    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord

End Class
