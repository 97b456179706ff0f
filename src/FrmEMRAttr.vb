' Holds part of a data-entry form, with WithEvents fields for DevComponents, DevExpress and
' FarPoint Spread controls, a MySQL connection that the form owns, and keyboard navigation. Code
' outside this class sets the connection through the Friend field, and the form closes and
' disposes it when it closes. Enter and the Down arrow move focus forward through the tab order,
' and the Up arrow moves it back.
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses anywhere in the partial class attach
    ''' to their events. Those handlers rebind automatically when a field is assigned a new control.
    ''' </summary>
    Friend WithEvents chkMultiLine As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkButton As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtBaseText As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtLength As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkTextInput4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprItems4 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprItems4_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtLength4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNegDigit As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtLength1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprItems7 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprItems7_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtSeek As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ChkMiAttrSearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl코드 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel3 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl용어코드 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents StackPanel9 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents lbl데이터형식 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl종료일자 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents lbl종료일자 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl시작일자 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents lbl시작일자 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl서식분류 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StackPanel12 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Friend scope lets code in the same assembly hand the form a connection. It may stay Nothing,
    ''' and the close handler allows for that.
    ''' </summary>
    Friend svCon As MySqlConnection

    Private Sub FrmEMRAttr_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed


        ' The guard skips cleanup when no connection was ever assigned, which avoids a
        ' NullReferenceException on close.
        If svCon IsNot Nothing Then

            ' Close runs before Dispose, so the connection is released back to the pool before the
            ' object is released.
            svCon.Close()
            svCon.Dispose()

        End If

        ' Disposes the form and its child controls once closing finishes, so this instance must
        ' not be shown again afterwards.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The form sees these keys only when KeyPreview is on or no child control handles them first.
    ''' Each case turns Enter or an arrow into a simulated Tab so users can step between fields.
    ''' </summary>
    Private Sub FrmEMRBase_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Enter

                SendKeys.Send("{TAB}")
            Case Keys.Up

                ' In SendKeys syntax the plus sign means Shift, so this sends Shift+Tab and focus
                ' moves to the previous control.
                SendKeys.Send("+{TAB}")
            Case Keys.Down

                ' Down behaves like Enter and sends a plain Tab.
                SendKeys.Send("{TAB}")

        End Select

    End Sub
End Class
