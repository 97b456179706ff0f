Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEMRUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 덮어써서 구성 요소 목록을 정리합니다.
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

    Friend WithEvents cmdAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents sprUsers As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUsers_등록사용자 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprUsers_사용자별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprUsers_부서별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprUsers_서식조회 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabUser As DevComponents.DotNetBar.TabStrip
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabList As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprUserList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUserList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Panel2 As Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents btn부서별서식기초 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn부서별서식불러오기 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbBuCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ctms As ContextMenuStrip
    Friend WithEvents 일괄추가 As ToolStripMenuItem
    Friend WithEvents btnDown As Button
    Friend WithEvents btnUp As Button
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtId As DevComponents.DotNetBar.Controls.TextBoxX

End Class
