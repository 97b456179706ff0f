' Holds the designer-managed part of the FrmEMRHtml OfficeForm: the control fields that Handles
' clauses elsewhere in the class bind to, disposal of the components container, and the instance
' state the rest of the class shares. Controls come from DotNetBar, DevExpress and pelnodex
' libraries. Dim fields are private to the class. Friend fields can be read and set by other code
' in the same assembly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call, not from finalization,
            ' and only if it was ever created, so a Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form's cleanup still runs if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach each control and lets Handles
    ''' clauses hook its events.
    ''' </summary>
    Friend WithEvents dtiWriterSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PicList As pelnodexControls.CsPictureBoxList
    Friend WithEvents ctmsForm As ContextMenuStrip
    Friend WithEvents 이미지사이즈조정 As ToolStripMenuItem
    Friend WithEvents stPnlJaewon As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbStation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents popFormList As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bChkShowAll As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents 이미지좌회전 As ToolStripMenuItem
    Friend WithEvents 이미지우회전 As ToolStripMenuItem
    Friend WithEvents chkRemoteSign As DevExpress.XtraEditors.CheckButton
    Friend WithEvents 의사서명불러오기 As ToolStripMenuItem
    Friend WithEvents pnlDoctorList As Panel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDoctorList As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmdSetup As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkEditMode As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnlSetting As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As GroupBox

    ''' <summary>
    ''' Class-level Dim is Private in VB, so these fields are visible only inside FrmEMRHtml's
    ''' partial parts.
    ''' </summary>
    Dim _remoteSign As pelnodexRemoteSign.Lib.RemoteSignCommander
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim _formLoadChk As Boolean
    Dim _imgCell As FarPoint.Win.Spread.CellType.ImageCellType
    Dim _heightManager As EMRFormHeightManager
    Dim _incompleteManagement As IncompleteManagement
    Dim _plusImage As Image
    Dim _minusImage As Image

    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Friend CareClick As Integer
    Friend LoadingHwnd As Integer
    ''' <summary>
    ''' Created by New with each form instance, so it is never Nothing after construction, unlike
    ''' the other fields here.
    ''' </summary>
    Friend ecfKey As New pelnodexModCommon.EMRChartFormsModel
    Friend EMRSignImage As Image
End Class
