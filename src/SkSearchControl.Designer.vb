<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SkSearchControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprDataList = New FarPoint.Win.Spread.FpSpread()
        Me.sprDataList_상병내역 = New FarPoint.Win.Spread.SheetView()
        Me.pnlSk = New DevComponents.DotNetBar.PanelEx()
        Me.txtSkSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.tabSk = New DevComponents.DotNetBar.TabStrip()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.chkChange한영 = New DevExpress.XtraEditors.CheckButton()
        CType(Me.sprDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDataList_상병내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSk.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprDataList
        '
        Me.sprDataList.AccessibleDescription = "sprDataList, 진료내역, Row 0, Column 0, "
        Me.sprDataList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprDataList.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDataList.EditModeReplace = True
        Me.sprDataList.Location = New System.Drawing.Point(0, 56)
        Me.sprDataList.Name = "sprDataList"
        Me.sprDataList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDataList_상병내역})
        Me.sprDataList.Size = New System.Drawing.Size(434, 520)
        Me.sprDataList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprDataList.TabIndex = 50
        Me.sprDataList.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprDataList.TabStripInsertTab = False
        Me.sprDataList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprDataList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprDataList_상병내역
        '
        Me.sprDataList_상병내역.Reset()
        Me.sprDataList_상병내역.SheetName = "상병내역"
        Me.sprDataList_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDataList_상병내역.ColumnCount = 3
        Me.sprDataList_상병내역.RowCount = 1
        Me.sprDataList_상병내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDataList_상병내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprDataList_상병내역.ColumnHeader.Cells.Get(0, 2).Value = "개시일자"
        Me.sprDataList_상병내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.Columns.Get(0).CellType = TextCellType1
        Me.sprDataList_상병내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_상병내역.Columns.Get(0).Label = "코드"
        Me.sprDataList_상병내역.Columns.Get(0).Locked = True
        Me.sprDataList_상병내역.Columns.Get(0).Tag = "코드"
        Me.sprDataList_상병내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDataList_상병내역.Columns.Get(1).Label = "명칭"
        Me.sprDataList_상병내역.Columns.Get(1).Locked = True
        Me.sprDataList_상병내역.Columns.Get(1).Tag = "명칭"
        Me.sprDataList_상병내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(1).Width = 260.0!
        Me.sprDataList_상병내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(2).Label = "개시일자"
        Me.sprDataList_상병내역.Columns.Get(2).Locked = True
        Me.sprDataList_상병내역.Columns.Get(2).Tag = "개시일자"
        Me.sprDataList_상병내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDataList_상병내역.Columns.Get(2).Width = 67.0!
        Me.sprDataList_상병내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.FilterBarHeaderStyle.Locked = False
        Me.sprDataList_상병내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.Protect = True
        Me.sprDataList_상병내역.RowHeader.Columns.Default.Resizable = False
        Me.sprDataList_상병내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.RowHeader.Columns.Get(0).Width = 25.0!
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.Locked = False
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.Rows.Default.Height = 18.0!
        Me.sprDataList_상병내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDataList_상병내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDataList_상병내역.SheetCornerStyle.Locked = False
        Me.sprDataList_상병내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprDataList_상병내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDataList_상병내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprDataList_상병내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Formulas and custom names must be loaded with A1 reference style
        '
        'pnlSk
        '
        Me.pnlSk.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSk.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnlSk.Controls.Add(Me.chkChange한영)
        Me.pnlSk.Controls.Add(Me.txtSkSearch)
        Me.pnlSk.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSk.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSk.Location = New System.Drawing.Point(0, 23)
        Me.pnlSk.Name = "pnlSk"
        Me.pnlSk.Size = New System.Drawing.Size(434, 33)
        Me.pnlSk.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSk.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlSk.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlSk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSk.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSk.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlSk.Style.GradientAngle = 90
        Me.pnlSk.TabIndex = 49
        '
        'txtSkSearch
        '
        Me.txtSkSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtSkSearch.Border.Class = "TextBoxBorder"
        Me.txtSkSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSkSearch.Location = New System.Drawing.Point(12, 6)
        Me.txtSkSearch.Name = "txtSkSearch"
        Me.txtSkSearch.PreventEnterBeep = True
        Me.txtSkSearch.Size = New System.Drawing.Size(337, 21)
        Me.txtSkSearch.TabIndex = 1
        Me.txtSkSearch.WatermarkText = "검색하실 상병코드 또는 명칭을 입력하세요."
        '
        'tabSk
        '
        Me.tabSk.AutoHideSystemBox = True
        Me.tabSk.AutoSelectAttachedControl = True
        Me.tabSk.CanReorderTabs = False
        Me.tabSk.CloseButtonVisible = False
        Me.tabSk.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabSk.Location = New System.Drawing.Point(0, 0)
        Me.tabSk.Name = "tabSk"
        Me.tabSk.SelectedTab = Me.TabItem1
        Me.tabSk.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSk.Size = New System.Drawing.Size(434, 23)
        Me.tabSk.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tabSk.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.tabSk.TabIndex = 48
        Me.tabSk.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabSk.Tabs.Add(Me.TabItem1)
        Me.tabSk.Tabs.Add(Me.TabItem2)
        Me.tabSk.Text = "TabStrip1"
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "진료 상병"
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "전체 상병"
        '
        'chkChange한영
        '
        Me.chkChange한영.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkChange한영.Location = New System.Drawing.Point(351, 4)
        Me.chkChange한영.Name = "chkChange한영"
        Me.chkChange한영.Size = New System.Drawing.Size(80, 26)
        Me.chkChange한영.TabIndex = 54
        Me.chkChange한영.Text = "한/영 변경"
        '
        'SkSearchControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprDataList)
        Me.Controls.Add(Me.pnlSk)
        Me.Controls.Add(Me.tabSk)
        Me.Name = "SkSearchControl"
        Me.Size = New System.Drawing.Size(434, 576)
        CType(Me.sprDataList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDataList_상병내역, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSk.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents sprDataList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDataList_상병내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSk As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtSkSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents tabSk As DevComponents.DotNetBar.TabStrip
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents chkChange한영 As DevExpress.XtraEditors.CheckButton
End Class
