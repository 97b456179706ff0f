' Declares the controls and fields of a Windows Forms window built around several FarPoint Spread
' grids separated by splitters and tabs, plus a progress bar, labels, a rich text box, two search
' boxes, a context menu, and download, delete, cancel and exit buttons. The constructor runs
' InitializeComponent, and only after that do the WithEvents control fields hold instances.
' Dispose releases the components container and then hands off to the base form. The form also
' carries a MySQL connection field and a load flag.
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Imports DevExpress.XtraEditors

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Imports welneLor.modCommon
Imports pelnodexControls.modControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmServerEMRDownload
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, so assigning a new control to a field
    ''' moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDownload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel5 As Panel
    ''' <summary>
    ''' Each FpSpread field is paired with the SheetView field that follows it.
    ''' </summary>
    Friend WithEvents sprServerlist As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprServerlist_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprLocalList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLocalList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprAttribute As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttribute_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rtxtXml As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprDownloadlist As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDownloadlist_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents Splitter1 As Splitter
    ''' <summary>
    ''' Cms carries the two menu items 선택이동 and 모두이동.
    ''' </summary>
    Friend WithEvents Cms As ContextMenuStrip
    Friend WithEvents 선택이동 As ToolStripMenuItem
    Friend WithEvents 모두이동 As ToolStripMenuItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabSvEMRList As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sprServerlistBunryu As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprServerlistBunryu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ChkNodeState As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents txtSearchBunryu As TextBox

    ''' <summary>
    ''' Friend scope lets other code in the assembly set or read this connection; it stays Nothing
    ''' until assigned.
    ''' </summary>
    Friend svCon As MySqlConnection
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' When disposing is False, managed components are skipped; components may also be
            ' Nothing if the designer never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
