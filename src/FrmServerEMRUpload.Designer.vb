<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmServerEMRUpload
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Style1")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim FlatFocusIndicatorRenderer2 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim FlatFocusIndicatorRenderer3 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServerEMRUpload))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdUpload = New DevComponents.DotNetBar.ButtonX()
        Me.sprAttribute = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttribute_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.rtxtXml = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.sprServerlist = New FarPoint.Win.Spread.FpSpread()
        Me.sprServerlist_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sprUploadlist = New FarPoint.Win.Spread.FpSpread()
        Me.sprUploadlist_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.sprLocalList = New FarPoint.Win.Spread.FpSpread()
        Me.sprLocalList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.Cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.모두이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUploadlist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUploadlist_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.sprLocalList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLocalList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Cms.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.sprAttribute)
        Me.Panel1.Controls.Add(Me.rtxtXml)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1834, 58)
        Me.Panel1.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdCancel)
        Me.Panel3.Controls.Add(Me.BtnSetting)
        Me.Panel3.Controls.Add(Me.cmdExit)
        Me.Panel3.Controls.Add(Me.cmdDelete)
        Me.Panel3.Controls.Add(Me.cmdUpload)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(1334, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 58)
        Me.Panel3.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Location = New System.Drawing.Point(341, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(70, 35)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "취소"
        '
        'BtnSetting
        '
        Me.BtnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSetting.Location = New System.Drawing.Point(14, 10)
        Me.BtnSetting.Name = "BtnSetting"
        Me.BtnSetting.Size = New System.Drawing.Size(128, 35)
        Me.BtnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnSetting.TabIndex = 16
        Me.BtnSetting.Text = "서버 서식분류 설정"
        Me.BtnSetting.Tooltip = "서버의 서식의 대,중,소분류를 설정할 수 있습니다."
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Location = New System.Drawing.Point(417, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(70, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.TabIndex = 13
        Me.cmdExit.Text = "종료"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Location = New System.Drawing.Point(265, 10)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(70, 35)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.TabIndex = 12
        Me.cmdDelete.Text = "삭제"
        Me.cmdDelete.Tooltip = "선택한 서버DB의 서식을 삭제합니다"
        '
        'cmdUpload
        '
        Me.cmdUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdUpload.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdUpload.Location = New System.Drawing.Point(189, 10)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(70, 35)
        Me.cmdUpload.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdUpload.TabIndex = 11
        Me.cmdUpload.Text = "업로드"
        '
        'sprAttribute
        '
        Me.sprAttribute.AccessibleDescription = "sprAttribute, Sheet1, Row 0, Column 0, "
        Me.sprAttribute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttribute.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprAttribute.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAttribute.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttribute.HorizontalScrollBar.Name = ""
        Me.sprAttribute.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprAttribute.HorizontalScrollBar.TabIndex = 204
        Me.sprAttribute.Location = New System.Drawing.Point(87, 10)
        Me.sprAttribute.Name = "sprAttribute"
        Me.sprAttribute.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttribute_Sheet1})
        Me.sprAttribute.Size = New System.Drawing.Size(53, 44)
        Me.sprAttribute.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprAttribute.TabIndex = 469
        Me.sprAttribute.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttribute.VerticalScrollBar.Name = ""
        Me.sprAttribute.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprAttribute.VerticalScrollBar.TabIndex = 205
        Me.sprAttribute.Visible = False
        '
        'sprAttribute_Sheet1
        '
        Me.sprAttribute_Sheet1.Reset()
        Me.sprAttribute_Sheet1.SheetName = "Sheet1"
        '데이터 모델을 설정합니다.
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttribute_Sheet1.ColumnCount = 8
        Me.sprAttribute_Sheet1.RowCount = 999
        Me.sprAttribute_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Input Type"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Row"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Col"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "크기"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "코드"
        Me.sprAttribute_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Items"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprAttribute_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).Tag = "항목"
        Me.sprAttribute_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprAttribute_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(1).Label = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).Tag = "Type"
        Me.sprAttribute_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(2).Label = "Input Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).Tag = "Input Type"
        Me.sprAttribute_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprAttribute_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Label = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(3).Tag = "Row"
        Me.sprAttribute_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(4).Label = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(4).Tag = "Col"
        Me.sprAttribute_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprAttribute_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(5).Label = "크기"
        Me.sprAttribute_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(5).Width = 45.0!
        Me.sprAttribute_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(6).Label = "코드"
        Me.sprAttribute_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.Columns.Get(6).Width = 85.0!
        Me.sprAttribute_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprAttribute_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttribute_Sheet1.Columns.Get(7).Label = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(7).Tag = "Items"
        Me.sprAttribute_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprAttribute_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttribute_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprAttribute_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprAttribute_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprAttribute_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprAttribute_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprAttribute_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttribute_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttribute_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprAttribute_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttribute_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'rtxtXml
        '
        Me.rtxtXml.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtXml.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtXml.Location = New System.Drawing.Point(12, 10)
        Me.rtxtXml.Name = "rtxtXml"
        Me.rtxtXml.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset12" &
    "9 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtXml.Size = New System.Drawing.Size(69, 17)
        Me.rtxtXml.TabIndex = 470
        Me.rtxtXml.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1834, 746)
        Me.Panel2.TabIndex = 5
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.sprList)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.LabelX1)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Splitter1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1834, 746)
        Me.Panel5.TabIndex = 467
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.sprServerlist)
        Me.Panel7.Controls.Add(Me.Splitter2)
        Me.Panel7.Controls.Add(Me.sprUploadlist)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(456, 21)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(506, 725)
        Me.Panel7.TabIndex = 1
        '
        'sprServerlist
        '
        Me.sprServerlist.AccessibleDescription = "sprServerlist, Sheet1, Row 0, Column 0, "
        Me.sprServerlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprServerlist.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprServerlist.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.HorizontalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprServerlist.HorizontalScrollBar.TabIndex = 90
        Me.sprServerlist.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprServerlist.Location = New System.Drawing.Point(0, 276)
        Me.sprServerlist.Name = "sprServerlist"
        NamedStyle1.BackColor = System.Drawing.SystemColors.Window
        NamedStyle1.CellType = GeneralCellType1
        NamedStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.LockBackColor = System.Drawing.Color.White
        NamedStyle1.Locked = False
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.NoteStyle = FarPoint.Win.Spread.NoteStyle.PopupNote
        NamedStyle1.Renderer = GeneralCellType1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprServerlist.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1})
        Me.sprServerlist.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprServerlist_Sheet1})
        Me.sprServerlist.Size = New System.Drawing.Size(506, 446)
        Me.sprServerlist.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprServerlist.TabIndex = 0
        Me.sprServerlist.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprServerlist.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprServerlist.VerticalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprServerlist.VerticalScrollBar.TabIndex = 91
        Me.sprServerlist.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprServerlist_Sheet1
        '
        Me.sprServerlist_Sheet1.Reset()
        Me.sprServerlist_Sheet1.SheetName = "Sheet1"
        '데이터 모델을 설정합니다.
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprServerlist_Sheet1.ColumnCount = 7
        Me.sprServerlist_Sheet1.RowCount = 0
        Me.sprServerlist_Sheet1.ActiveColumnIndex = -1
        Me.sprServerlist_Sheet1.ActiveRowIndex = -1
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "대분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "중분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "소분류"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "서식명칭"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "LClass"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "MClass"
        Me.sprServerlist_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "SClass"
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.Columns.Get(0).Label = "대분류"
        Me.sprServerlist_Sheet1.Columns.Get(0).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(0).Tag = "대분류"
        Me.sprServerlist_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprServerlist_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.Columns.Get(1).Label = "중분류"
        Me.sprServerlist_Sheet1.Columns.Get(1).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(1).Tag = "중분류"
        Me.sprServerlist_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprServerlist_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.Columns.Get(2).Label = "소분류"
        Me.sprServerlist_Sheet1.Columns.Get(2).Locked = False
        Me.sprServerlist_Sheet1.Columns.Get(2).Tag = "소분류"
        Me.sprServerlist_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprServerlist_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprServerlist_Sheet1.Columns.Get(3).Label = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(3).Locked = True
        Me.sprServerlist_Sheet1.Columns.Get(3).Tag = "서식명칭"
        Me.sprServerlist_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprServerlist_Sheet1.Columns.Get(3).Width = 200.0!
        Me.sprServerlist_Sheet1.Columns.Get(4).Label = "LClass"
        Me.sprServerlist_Sheet1.Columns.Get(4).Tag = "LClass"
        Me.sprServerlist_Sheet1.Columns.Get(4).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprServerlist_Sheet1.Columns.Get(5).Label = "MClass"
        Me.sprServerlist_Sheet1.Columns.Get(5).Tag = "MClass"
        Me.sprServerlist_Sheet1.Columns.Get(5).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprServerlist_Sheet1.Columns.Get(6).Label = "SClass"
        Me.sprServerlist_Sheet1.Columns.Get(6).Tag = "SClass"
        Me.sprServerlist_Sheet1.Columns.Get(6).Visible = False
        Me.sprServerlist_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprServerlist_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.RowHeader.Visible = False
        Me.sprServerlist_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprServerlist_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprServerlist_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprServerlist_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprServerlist_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprServerlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 722)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(506, 3)
        Me.Splitter2.TabIndex = 25
        Me.Splitter2.TabStop = False
        '
        'sprUploadlist
        '
        Me.sprUploadlist.AccessibleDescription = ""
        Me.sprUploadlist.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprUploadlist.FocusRenderer = FlatFocusIndicatorRenderer3
        Me.sprUploadlist.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUploadlist.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprUploadlist.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprUploadlist.HorizontalScrollBar.TabIndex = 23
        Me.sprUploadlist.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprUploadlist.Location = New System.Drawing.Point(0, 0)
        Me.sprUploadlist.Name = "sprUploadlist"
        Me.sprUploadlist.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUploadlist_Sheet1})
        Me.sprUploadlist.Size = New System.Drawing.Size(506, 276)
        Me.sprUploadlist.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprUploadlist.TabIndex = 1
        Me.sprUploadlist.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUploadlist.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprUploadlist.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprUploadlist.VerticalScrollBar.TabIndex = 24
        '
        'sprUploadlist_Sheet1
        '
        Me.sprUploadlist_Sheet1.Reset()
        Me.sprUploadlist_Sheet1.SheetName = "Sheet1"
        '데이터 모델을 설정합니다.
        Me.sprUploadlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUploadlist_Sheet1.ColumnCount = 6
        Me.sprUploadlist_Sheet1.RowCount = 0
        Me.sprUploadlist_Sheet1.ActiveColumnIndex = -1
        Me.sprUploadlist_Sheet1.ActiveRowIndex = -1
        Me.sprUploadlist_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprUploadlist_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprUploadlist_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "서식명칭"
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "대분류"
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "중분류"
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "소분류"
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "기존서식명칭"
        Me.sprUploadlist_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "서식코드"
        Me.sprUploadlist_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprUploadlist_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.Columns.Get(0).Label = "서식명칭"
        Me.sprUploadlist_Sheet1.Columns.Get(0).Locked = False
        Me.sprUploadlist_Sheet1.Columns.Get(0).Tag = "서식명칭"
        Me.sprUploadlist_Sheet1.Columns.Get(0).Width = 180.0!
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprUploadlist_Sheet1.Columns.Get(1).CellType = ComboBoxCellType1
        Me.sprUploadlist_Sheet1.Columns.Get(1).Label = "대분류"
        Me.sprUploadlist_Sheet1.Columns.Get(1).Tag = "대분류"
        Me.sprUploadlist_Sheet1.Columns.Get(1).Width = 100.0!
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprUploadlist_Sheet1.Columns.Get(2).CellType = ComboBoxCellType2
        Me.sprUploadlist_Sheet1.Columns.Get(2).Label = "중분류"
        Me.sprUploadlist_Sheet1.Columns.Get(2).Tag = "중분류"
        Me.sprUploadlist_Sheet1.Columns.Get(2).Width = 100.0!
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprUploadlist_Sheet1.Columns.Get(3).CellType = ComboBoxCellType3
        Me.sprUploadlist_Sheet1.Columns.Get(3).Label = "소분류"
        Me.sprUploadlist_Sheet1.Columns.Get(3).Tag = "소분류"
        Me.sprUploadlist_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprUploadlist_Sheet1.Columns.Get(4).Label = "기존서식명칭"
        Me.sprUploadlist_Sheet1.Columns.Get(4).Tag = "기존서식명칭"
        Me.sprUploadlist_Sheet1.Columns.Get(4).Visible = False
        Me.sprUploadlist_Sheet1.Columns.Get(4).Width = 79.0!
        Me.sprUploadlist_Sheet1.Columns.Get(5).Label = "서식코드"
        Me.sprUploadlist_Sheet1.Columns.Get(5).Tag = "서식코드"
        Me.sprUploadlist_Sheet1.Columns.Get(5).Visible = False
        Me.sprUploadlist_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprUploadlist_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprUploadlist_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprUploadlist_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprUploadlist_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.RowHeader.Visible = False
        Me.sprUploadlist_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUploadlist_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUploadlist_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprUploadlist_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUploadlist_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(456, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(1378, 21)
        Me.LabelX1.TabIndex = 468
        Me.LabelX1.Text = " 업로드할 서식리스트"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.sprLocalList)
        Me.Panel6.Controls.Add(Me.LabelX2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(3, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(453, 746)
        Me.Panel6.TabIndex = 470
        '
        'sprLocalList
        '
        Me.sprLocalList.AccessibleDescription = "sprFormList, Sheet1, Row 0, Column 0, "
        Me.sprLocalList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLocalList.FocusRenderer = FlatFocusIndicatorRenderer2
        Me.sprLocalList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprLocalList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLocalList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprLocalList.HorizontalScrollBar.TabIndex = 88
        Me.sprLocalList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprLocalList.Location = New System.Drawing.Point(0, 21)
        Me.sprLocalList.Name = "sprLocalList"
        Me.sprLocalList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLocalList_Sheet1})
        Me.sprLocalList.Size = New System.Drawing.Size(453, 725)
        Me.sprLocalList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprLocalList.TabIndex = 466
        Me.sprLocalList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLocalList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLocalList.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprLocalList.VerticalScrollBar.TabIndex = 89
        '
        'sprLocalList_Sheet1
        '
        Me.sprLocalList_Sheet1.Reset()
        Me.sprLocalList_Sheet1.SheetName = "Sheet1"
        '데이터 모델을 설정합니다.
        Me.sprLocalList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLocalList_Sheet1.ColumnCount = 4
        Me.sprLocalList_Sheet1.RowCount = 0
        Me.sprLocalList_Sheet1.ActiveColumnIndex = -1
        Me.sprLocalList_Sheet1.ActiveRowIndex = -1
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Chk"
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "서식명칭"
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "서식코드"
        Me.sprLocalList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = " "
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprLocalList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(0).Label = "Chk"
        Me.sprLocalList_Sheet1.Columns.Get(0).Locked = False
        Me.sprLocalList_Sheet1.Columns.Get(0).Tag = "0"
        Me.sprLocalList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprLocalList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprLocalList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLocalList_Sheet1.Columns.Get(1).Label = "서식명칭"
        Me.sprLocalList_Sheet1.Columns.Get(1).Locked = True
        Me.sprLocalList_Sheet1.Columns.Get(1).Tag = "서식명칭"
        Me.sprLocalList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(1).Width = 200.0!
        Me.sprLocalList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprLocalList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(2).Label = "서식코드"
        Me.sprLocalList_Sheet1.Columns.Get(2).Tag = "서식코드"
        Me.sprLocalList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(2).Width = 100.0!
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Text = "미리보기"
        Me.sprLocalList_Sheet1.Columns.Get(3).CellType = ButtonCellType1
        Me.sprLocalList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprLocalList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.Columns.Get(3).Label = " "
        Me.sprLocalList_Sheet1.Columns.Get(3).Locked = True
        Me.sprLocalList_Sheet1.Columns.Get(3).Tag = "미리보기"
        Me.sprLocalList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLocalList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprLocalList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLocalList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLocalList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprLocalList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLocalList_Sheet1.RowHeader.Columns.Get(0).Width = 33.0!
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprLocalList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLocalList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLocalList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprLocalList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLocalList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(453, 21)
        Me.LabelX2.TabIndex = 469
        Me.LabelX2.Text = " 병원 서식리스트"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 746)
        Me.Splitter1.TabIndex = 467
        Me.Splitter1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Bar)
        Me.Panel4.Controls.Add(Me.lblInfo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 804)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1834, 57)
        Me.Panel4.TabIndex = 6
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar.Location = New System.Drawing.Point(0, 29)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1834, 28)
        Me.Bar.TabIndex = 26
        Me.Bar.Text = "ProgressBarX1"
        '
        'lblInfo
        '
        Me.lblInfo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblInfo.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblInfo.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderLeftWidth = 1
        Me.lblInfo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderRightWidth = 1
        Me.lblInfo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderTopWidth = 1
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.SingleLineColor = System.Drawing.Color.Black
        Me.lblInfo.Size = New System.Drawing.Size(1834, 29)
        Me.lblInfo.TabIndex = 27
        Me.lblInfo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Cms
        '
        Me.Cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택이동, Me.모두이동})
        Me.Cms.Name = "Cms"
        Me.Cms.Size = New System.Drawing.Size(123, 48)
        '
        '선택이동
        '
        Me.선택이동.Name = "선택이동"
        Me.선택이동.Size = New System.Drawing.Size(122, 22)
        Me.선택이동.Text = "선택이동"
        '
        '모두이동
        '
        Me.모두이동.Name = "모두이동"
        Me.모두이동.Size = New System.Drawing.Size(122, 22)
        Me.모두이동.Text = "모두이동"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.BackColor = System.Drawing.Color.Transparent
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer3
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprList.HorizontalScrollBar.TabIndex = 195
        Me.sprList.Location = New System.Drawing.Point(962, 21)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(872, 725)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 473
        Me.sprList.TabStripInsertTab = False
        Me.sprList.TabStripRatio = 0R
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprList.VerticalScrollBar.TabIndex = 196
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '데이터 모델을 설정합니다.
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 50
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Numbers
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Visible = False
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(26).Locked = True
        Me.sprList_Sheet1.Columns.Get(26).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(27).Locked = True
        Me.sprList_Sheet1.Columns.Get(27).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(28).Locked = True
        Me.sprList_Sheet1.Columns.Get(28).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(29).Locked = True
        Me.sprList_Sheet1.Columns.Get(29).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(30).Locked = True
        Me.sprList_Sheet1.Columns.Get(30).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(31).Locked = True
        Me.sprList_Sheet1.Columns.Get(31).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(32).Locked = True
        Me.sprList_Sheet1.Columns.Get(32).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(33).Locked = True
        Me.sprList_Sheet1.Columns.Get(33).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(34).Locked = True
        Me.sprList_Sheet1.Columns.Get(34).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(35).Locked = True
        Me.sprList_Sheet1.Columns.Get(35).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(36).Locked = True
        Me.sprList_Sheet1.Columns.Get(36).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(37).Locked = True
        Me.sprList_Sheet1.Columns.Get(37).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(38).Locked = True
        Me.sprList_Sheet1.Columns.Get(38).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(39).Locked = True
        Me.sprList_Sheet1.Columns.Get(39).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(40).Locked = True
        Me.sprList_Sheet1.Columns.Get(40).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(41).Locked = True
        Me.sprList_Sheet1.Columns.Get(41).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(42).Locked = True
        Me.sprList_Sheet1.Columns.Get(42).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(43).Locked = True
        Me.sprList_Sheet1.Columns.Get(43).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(44).Locked = True
        Me.sprList_Sheet1.Columns.Get(44).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(45).Locked = True
        Me.sprList_Sheet1.Columns.Get(45).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(46).Locked = True
        Me.sprList_Sheet1.Columns.Get(46).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(47).Locked = True
        Me.sprList_Sheet1.Columns.Get(47).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(48).Locked = True
        Me.sprList_Sheet1.Columns.Get(48).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(49).Locked = True
        Me.sprList_Sheet1.Columns.Get(49).Width = 20.0!
        Me.sprList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.Visible = False
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmServerEMRUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1834, 861)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmServerEMRUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "병원서식 불러오기"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttribute_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.sprServerlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprServerlist_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUploadlist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUploadlist_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.sprLocalList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLocalList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Cms.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdUpload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprLocalList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLocalList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents sprServerlist As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprServerlist_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents BtnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprAttribute As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttribute_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rtxtXml As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprUploadlist As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUploadlist_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents Cms As ContextMenuStrip
    Friend WithEvents 선택이동 As ToolStripMenuItem
    Friend WithEvents 모두이동 As ToolStripMenuItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
