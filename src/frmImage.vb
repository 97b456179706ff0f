' Designer-side part of a DevComponents Office-style form that disposes its component container
' and declares the buttons, label and integer input it handles through WithEvents, along with a
' bitmap and integer state fields.
Imports pelnodexModCommon.CommonVar
Imports FarPoint.Win.Spread
Imports System.Drawing.Imaging
Imports DevComponents.AdvTree

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImage
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base form's Dispose run even if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnRight As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLeft As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnScaleDown As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnScaleUp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblPercent As Label
    Friend WithEvents iiScale As DevComponents.Editors.IntegerInput

    Private myBmp As Bitmap
    Private ScaleIdx As Integer = 100

    Private svX As Integer = 0
    Private svY As Integer = 0

    ''' <summary>
    ''' Field initializers run before this body, so ScaleIdx is already 100 and svX and svY are
    ''' already 0 when InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
