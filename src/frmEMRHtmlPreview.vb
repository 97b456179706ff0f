' A print-preview dialog that shows a spreadsheet control passed in by the caller and lets the
' user set margins, orientation, zoom and page before printing it. The constructor fills the
' margin inputs from the spreadsheet's print settings. After Load, each input change writes back
' to the spreadsheet and reassigns the preview's window handle. Print applies fixed print options,
' prints the whole sheet and closes the dialog.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.Utils
Imports pelnodexControls

Public Class frmEMRHtmlPreview
    Dim axSpr As AxFPSpreadADO.AxfpSpread
    ''' <summary>
    ''' Stays False until Load, so value-change events raised while the constructor fills the inputs
    ''' do not write settings back to the spreadsheet.
    ''' </summary>
    Dim Formloadchk As Boolean = False

    Public Sub New(ByVal axSpread As AxFPSpreadADO.AxfpSpread)
        ' This call is required by Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        asprPrev.hWndSpread = axSpread.hWnd
        asprPrev.GrayAreaColor = Color.White

        axSpr = axSpread
        Me.iiLeft.Value = axSpr.PrintMarginLeft()
        Me.iiRight.Value = axSpr.PrintMarginRight()
        Me.iiTop.Value = axSpr.PrintMarginTop()
        Me.iiBottom.Value = axSpr.PrintMarginBottom()
        ' The page count is taken here. iiPage_ValueChanged takes it again and reads it back to
        ' cap the page number.
        iiPage.Tag = axSpr.PrintPageCount()
    End Sub

    Private Sub frmEMRHtmlPreview_Load(sender As Object, e As EventArgs) Handles Me.Load
        Formloadchk = True
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        With axSpr
            .PrintColHeaders = 0
            .PrintRowHeaders = 0
            .PrintBorder = 0
            .PrintColor = 1
            .PrintGrid = 0
            .PrintShadows = 0
            .PrintUseDataMax = True
            .PrintType = 0 ' PrintAll
            .PrintSheet()
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' The zoom level is parsed from the clicked button's caption with Val, e.g. "150" gives 150; a
    ''' caption with no leading digits gives 0.
    ''' </summary>
    Private Sub btnZoom100_Click(sender As Object, e As EventArgs) Handles btn200.Click, btn150.Click, btn100.Click, btn75.Click
        Me.asprPrev.PageViewType = FPSpreadADO.PVPageViewTypeConstants.PageViewPercentage
        Me.asprPrev.PageViewPercentage = Val(sender.Text())
    End Sub

    Private Sub btnZoom_Click(sender As Object, e As EventArgs) Handles btnZoom.Click
        ' Any level other than exactly 100, including 75 or 200, returns to 100.
        Select Case asprPrev.PageViewPercentage
            Case 100
                asprPrev.PageViewPercentage = 150
            Case Else
                asprPrev.PageViewPercentage = 100
        End Select
    End Sub

    Private Sub opt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optL.CheckedChanged, optP.CheckedChanged
        ' Switching options fires this for both buttons; the one being unchecked is skipped, so
        ' orientation is applied once.
        If Not sender.Checked = False Then
            If Formloadchk = True Then
                Select Case True
                    Case optP.Checked = True
                        axSpr.PrintOrientation = FPSpreadADO.PrintOrientationConstants.PrintOrientationPortrait
                    Case optL.Checked = True
                        axSpr.PrintOrientation = FPSpreadADO.PrintOrientationConstants.PrintOrientationLandscape
                End Select

                asprPrev.hWndSpread = axSpr.hWnd
            End If
        End If

    End Sub

    Private Sub ii_ValueChanged(sender As Object, e As EventArgs) Handles iiLeft.ValueChanged, iiRight.ValueChanged,
                                                                          iiTop.ValueChanged, iiBottom.ValueChanged
        If Formloadchk = True Then

            ' All four margins are written on any single change, keeping the spreadsheet in line
            ' with every input.
            axSpr.PrintMarginLeft() = iiLeft.Value
            axSpr.PrintMarginRight() = iiRight.Value
            axSpr.PrintMarginTop() = iiTop.Value
            axSpr.PrintMarginBottom() = iiBottom.Value

            asprPrev.hWndSpread = axSpr.hWnd
        End If
    End Sub

    Private Sub frmEMRHtmlPreview_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub iiPage_ValueChanged(sender As Object, e As EventArgs) Handles iiPage.ValueChanged
        If Formloadchk = True Then
            ' The count is re-read because margin and orientation changes can alter it. A page
            ' above it is clamped, e.g. 7 with 5 pages becomes 5, which raises this event again
            ' with an in-range value.
            iiPage.Tag = axSpr.PrintPageCount()
            Dim nMaxPage As Integer = Val(iiPage.Tag)
            If nMaxPage < iiPage.Value Then
                iiPage.Value = nMaxPage
            End If
            asprPrev.PageCurrent = iiPage.Value
        End If
    End Sub
End Class
