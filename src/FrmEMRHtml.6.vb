' Declares a nested two-direction rotation enum within this partial office-style form.
Partial Public Class FrmEMRHtml
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Enum RotateType
        ''' <summary>
        ''' Explicit values fix the integer mapping: left is 0, right is 1.
        ''' </summary>
        [left] = 0
        [right] = 1
    End Enum

End Class
