' Part of a designer-generated form class that declares its fields: check boxes, two spreadsheet
' sheet views, menu button items, a button and a combo box, plus a chart form model, a user record
' and four cell type fields. The WithEvents fields tie the controls' events to handlers, and the
' plain fields hold form state.
Imports Dapper
Imports System.ComponentModel
Imports pelnodexModCommon.EMRChartFormsModel
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports DevExpress.Data.Browsing
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports DevComponents.Editors.DateTimeAdv
Imports pelnodexVarSetup.clsVarSetup
Imports System.Security.Cryptography
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports FarPoint.Win.Spread.CellType.CellTypeBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEMRFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses in any part of this partial class can
    ''' bind to them, and assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents chkAllowCellOverFlow As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprFormList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprFormList_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkNotShrinkToFit As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents mnuText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuTextArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAttrInfo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbUl As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents IncompleteFieldItem1 As IncompleteFieldItem
    Friend WithEvents mnuGcNumber As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuNumber As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnQRBarcode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAttr직인 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Friend access lets any code in the same assembly read or set these two fields, not only this
    ''' form.
    ''' </summary>
    Friend ecfkey As pelnodexModCommon.EMRChartFormsModel
    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord


    ''' <summary>
    ''' None of the four fields has an initializer, so each stays Nothing until assigned. The first
    ''' two share the TextCellType type and differ only in the instance each holds.
    ''' </summary>
    Private _textCellType As TextCellType
    Private _multiTextCellType As TextCellType
    Private _numberCellType As NumberCellType
    Private _gcNumberCellType As GcNumberCellType
End Class
