Partial Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents btBackColor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btForeColor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRowAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btColAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRowDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btColDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRowHeight As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btMaxRows As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btColWidth As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btMaxCols As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btLeftLine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRightLine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btTopLine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btBottomLine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btOutLine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbBorder As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btLeftLineDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btRightLineDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btTopLineDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btBottomLineDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btOutLineDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btTextBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btTextAreaBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btCheckBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtImage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnFormula As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAttibuteClear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnField As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlField As System.Windows.Forms.Panel
    Friend WithEvents sprFormList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFormList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnFieldDown As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFieldUp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprField2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprField2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbField As DevComponents.DotNetBar.Controls.ComboBoxEx

End Class
