<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEMRAttr
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer17 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim EnhancedRowHeaderRenderer15 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim EnhancedRowHeaderRenderer16 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer7 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer13 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer8 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer14 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRAttr))
        Me.sprMRAttr = New FarPoint.Win.Spread.FpSpread()
        Me.sprMRAttr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmdMRDicSeek = New DevComponents.DotNetBar.ButtonX()
        Me.lblCode = New DevComponents.DotNetBar.LabelX()
        Me.lblMrdCode = New DevComponents.DotNetBar.LabelX()
        Me.txtMrdName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmblClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbmClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbsClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkEssentiality = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkFidelity = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInquire = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDeficiency = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkSaving = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tabAttr = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprItems = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkMultiLine = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkButton = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtBaseText = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtLength = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtNegDigit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtLength1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprItems6 = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems6_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtHeight = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.txtWidth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprItems7 = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems7_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkTextInput5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.sprItems5 = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems5_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtLength5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.chkTextInput4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.sprItems4 = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems4_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtLength4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.sprItems3 = New FarPoint.Win.Spread.FpSpread()
        Me.sprItems3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtLength3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.cmbDateFormat = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtLength2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.txtSeek = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ChkMiAttrSearch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl코드 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl용어코드 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl서식분류 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl시작일자 = New DevExpress.Utils.Layout.StackPanel()
        Me.lbl시작일자 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl종료일자 = New DevExpress.Utils.Layout.StackPanel()
        Me.lbl종료일자 = New DevExpress.XtraEditors.LabelControl()
        Me.StackPanel9 = New DevExpress.Utils.Layout.StackPanel()
        Me.lbl데이터형식 = New DevExpress.XtraEditors.LabelControl()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel12 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.sprMRAttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMRAttr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAttr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttr.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.sprItems6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems6_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.sprItems7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems7_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.sprItems5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems5_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sprItems4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems4_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.sprItems3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprItems3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.pnl코드, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl코드.SuspendLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        CType(Me.pnl용어코드, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl용어코드.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.pnl서식분류, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl서식분류.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.pnl시작일자, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl시작일자.SuspendLayout()
        CType(Me.pnl종료일자, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl종료일자.SuspendLayout()
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel9.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel12.SuspendLayout()
        Me.SuspendLayout()
        'sprMRAttr
        Me.sprMRAttr.AccessibleDescription = ""
        Me.sprMRAttr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprMRAttr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.sprMRAttr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprMRAttr.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprMRAttr.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprMRAttr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprMRAttr.HorizontalScrollBar.Name = ""
        Me.sprMRAttr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprMRAttr.Location = New System.Drawing.Point(2, 26)
        Me.sprMRAttr.Name = "sprMRAttr"
        Me.sprMRAttr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMRAttr_Sheet1})
        Me.sprMRAttr.Size = New System.Drawing.Size(506, 523)
        Me.sprMRAttr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprMRAttr.TabIndex = 3
        'sprMRAttr_Sheet1
        Me.sprMRAttr_Sheet1.Reset()
        Me.sprMRAttr_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprMRAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMRAttr_Sheet1.ColumnCount = 5
        Me.sprMRAttr_Sheet1.RowCount = 0
        Me.sprMRAttr_Sheet1.ActiveColumnIndex = -1
        Me.sprMRAttr_Sheet1.ActiveRowIndex = -1
        Me.sprMRAttr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprMRAttr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Attribute"
        Me.sprMRAttr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "용어명칭"
        Me.sprMRAttr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "데이터형식"
        Me.sprMRAttr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "시작일자"
        Me.sprMRAttr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.sprMRAttr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprMRAttr_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 11.0!)
        Me.sprMRAttr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMRAttr_Sheet1.Columns.Get(0).Label = "Attribute"
        Me.sprMRAttr_Sheet1.Columns.Get(0).Tag = "Attribute"
        Me.sprMRAttr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(0).Width = 120.0!
        Me.sprMRAttr_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 11.0!)
        Me.sprMRAttr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMRAttr_Sheet1.Columns.Get(1).Label = "용어명칭"
        Me.sprMRAttr_Sheet1.Columns.Get(1).Tag = "용어명칭"
        Me.sprMRAttr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprMRAttr_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 11.0!)
        Me.sprMRAttr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMRAttr_Sheet1.Columns.Get(2).Label = "데이터형식"
        Me.sprMRAttr_Sheet1.Columns.Get(2).Tag = "데이터형식"
        Me.sprMRAttr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprMRAttr_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 11.0!)
        Me.sprMRAttr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(3).Label = "시작일자"
        Me.sprMRAttr_Sheet1.Columns.Get(3).Tag = "시작일자"
        Me.sprMRAttr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(3).Width = 90.0!
        Me.sprMRAttr_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("돋움", 11.0!)
        Me.sprMRAttr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMRAttr_Sheet1.Columns.Get(4).Label = "코드"
        Me.sprMRAttr_Sheet1.Columns.Get(4).Tag = "코드"
        Me.sprMRAttr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprMRAttr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.DefaultStyle.Locked = False
        Me.sprMRAttr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer17.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer17.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer17
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMRAttr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprMRAttr_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprMRAttr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMRAttr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprMRAttr_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprMRAttr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMRAttr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMRAttr_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMRAttr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprMRAttr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprMRAttr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprMRAttr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'cmdMRDicSeek
        Me.cmdMRDicSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMRDicSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdMRDicSeek.Location = New System.Drawing.Point(86, 2)
        Me.cmdMRDicSeek.Name = "cmdMRDicSeek"
        Me.cmdMRDicSeek.Size = New System.Drawing.Size(77, 20)
        Me.cmdMRDicSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdMRDicSeek.TabIndex = 6
        Me.cmdMRDicSeek.Text = "용어명칭"
        'lblCode
        Me.lblCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Location = New System.Drawing.Point(86, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(331, 18)
        Me.pnl코드.SetStretched(Me.lblCode, True)
        Me.lblCode.TabIndex = 7
        'lblMrdCode
        Me.lblMrdCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMrdCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMrdCode.Location = New System.Drawing.Point(86, 3)
        Me.lblMrdCode.Name = "lblMrdCode"
        Me.lblMrdCode.Size = New System.Drawing.Size(331, 18)
        Me.pnl용어코드.SetStretched(Me.lblMrdCode, True)
        Me.lblMrdCode.TabIndex = 8
        'txtMrdName
        Me.txtMrdName.Border.Class = "TextBoxBorder"
        Me.txtMrdName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMrdName.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMrdName.Location = New System.Drawing.Point(169, 1)
        Me.txtMrdName.Name = "txtMrdName"
        Me.txtMrdName.PreventEnterBeep = True
        Me.txtMrdName.Size = New System.Drawing.Size(248, 22)
        Me.StackPanel5.SetStretched(Me.txtMrdName, True)
        Me.txtMrdName.TabIndex = 9
        'txtName
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.Location = New System.Drawing.Point(86, 1)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(331, 22)
        Me.StackPanel3.SetStretched(Me.txtName, True)
        Me.txtName.TabIndex = 10
        'cmblClass
        Me.cmblClass.DisplayMember = "Text"
        Me.cmblClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmblClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmblClass.FormattingEnabled = True
        Me.cmblClass.ItemHeight = 17
        Me.cmblClass.Location = New System.Drawing.Point(86, 0)
        Me.cmblClass.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.cmblClass.Name = "cmblClass"
        Me.cmblClass.Size = New System.Drawing.Size(108, 23)
        Me.cmblClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmblClass.TabIndex = 13
        'cmbmClass
        Me.cmbmClass.DisplayMember = "Text"
        Me.cmbmClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbmClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbmClass.FormattingEnabled = True
        Me.cmbmClass.ItemHeight = 17
        Me.cmbmClass.Location = New System.Drawing.Point(196, 0)
        Me.cmbmClass.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmbmClass.Name = "cmbmClass"
        Me.cmbmClass.Size = New System.Drawing.Size(108, 23)
        Me.cmbmClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbmClass.TabIndex = 14
        'cmbsClass
        Me.cmbsClass.DisplayMember = "Text"
        Me.cmbsClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbsClass.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbsClass.FormattingEnabled = True
        Me.cmbsClass.ItemHeight = 17
        Me.cmbsClass.Location = New System.Drawing.Point(306, 0)
        Me.cmbsClass.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmbsClass.Name = "cmbsClass"
        Me.cmbsClass.Size = New System.Drawing.Size(108, 23)
        Me.cmbsClass.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbsClass.TabIndex = 15
        'chkEssentiality
        Me.chkEssentiality.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEssentiality.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkEssentiality.Location = New System.Drawing.Point(3, 3)
        Me.chkEssentiality.Name = "chkEssentiality"
        Me.chkEssentiality.Size = New System.Drawing.Size(90, 20)
        Me.chkEssentiality.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkEssentiality.TabIndex = 16
        Me.chkEssentiality.Text = "필수입력"
        'chkFidelity
        Me.chkFidelity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFidelity.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkFidelity.Location = New System.Drawing.Point(3, 55)
        Me.chkFidelity.Name = "chkFidelity"
        Me.chkFidelity.Size = New System.Drawing.Size(124, 20)
        Me.chkFidelity.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFidelity.TabIndex = 17
        Me.chkFidelity.Text = "충실도관리여부"
        'chkInquire
        Me.chkInquire.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInquire.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkInquire.Location = New System.Drawing.Point(3, 107)
        Me.chkInquire.Name = "chkInquire"
        Me.chkInquire.Size = New System.Drawing.Size(92, 20)
        Me.chkInquire.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkInquire.TabIndex = 18
        Me.chkInquire.Text = "조회여부"
        'chkDeficiency
        Me.chkDeficiency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDeficiency.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkDeficiency.Location = New System.Drawing.Point(3, 29)
        Me.chkDeficiency.Name = "chkDeficiency"
        Me.chkDeficiency.Size = New System.Drawing.Size(135, 20)
        Me.chkDeficiency.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDeficiency.TabIndex = 19
        Me.chkDeficiency.Text = "미비기록관리여부"
        'chkSaving
        Me.chkSaving.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSaving.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkSaving.Location = New System.Drawing.Point(3, 81)
        Me.chkSaving.Name = "chkSaving"
        Me.chkSaving.Size = New System.Drawing.Size(143, 20)
        Me.chkSaving.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSaving.TabIndex = 20
        Me.chkSaving.Text = "진료정보저장여부"
        'dtpSymd
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(86, 1)
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(154, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 22
        Me.dtpSymd.Value = New Date(2017, 12, 31, 0, 0, 0, 0)
        'dtpEymd
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(86, 1)
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(154, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 23
        Me.dtpEymd.Value = New Date(2017, 12, 31, 0, 0, 0, 0)
        'cmbType
        Me.cmbType.DisplayMember = "Text"
        Me.cmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.ItemHeight = 17
        Me.cmbType.Location = New System.Drawing.Point(86, 0)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(153, 23)
        Me.cmbType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbType.TabIndex = 26
        'tabAttr
        Me.tabAttr.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.tabAttr.CanReorderTabs = True
        Me.tabAttr.Controls.Add(Me.TabControlPanel1)
        Me.tabAttr.Controls.Add(Me.TabControlPanel2)
        Me.tabAttr.Controls.Add(Me.TabControlPanel7)
        Me.tabAttr.Controls.Add(Me.TabControlPanel8)
        Me.tabAttr.Controls.Add(Me.TabControlPanel6)
        Me.tabAttr.Controls.Add(Me.TabControlPanel5)
        Me.tabAttr.Controls.Add(Me.TabControlPanel4)
        Me.tabAttr.Controls.Add(Me.TabControlPanel3)
        Me.tabAttr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAttr.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabAttr.Location = New System.Drawing.Point(2, 290)
        Me.tabAttr.Name = "tabAttr"
        Me.tabAttr.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabAttr.SelectedTabIndex = 0
        Me.tabAttr.Size = New System.Drawing.Size(485, 259)
        Me.tabAttr.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tabAttr.TabIndex = 27
        Me.tabAttr.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabAttr.Tabs.Add(Me.TabItem1)
        Me.tabAttr.Tabs.Add(Me.TabItem2)
        Me.tabAttr.Tabs.Add(Me.TabItem3)
        Me.tabAttr.Tabs.Add(Me.TabItem4)
        Me.tabAttr.Tabs.Add(Me.TabItem5)
        Me.tabAttr.Tabs.Add(Me.TabItem6)
        Me.tabAttr.Tabs.Add(Me.TabItem7)
        Me.tabAttr.Tabs.Add(Me.TabItem8)
        Me.tabAttr.Text = "TabControl1"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.sprItems)
        Me.TabControlPanel1.Controls.Add(Me.chkMultiLine)
        Me.TabControlPanel1.Controls.Add(Me.chkButton)
        Me.TabControlPanel1.Controls.Add(Me.txtBaseText)
        Me.TabControlPanel1.Controls.Add(Me.txtLength)
        Me.TabControlPanel1.Controls.Add(Me.LabelX12)
        Me.TabControlPanel1.Controls.Add(Me.LabelX11)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        'sprItems
        Me.sprItems.AccessibleDescription = ""
        Me.sprItems.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems.EditModeReplace = True
        Me.sprItems.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems.HorizontalScrollBar.Name = ""
        Me.sprItems.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprItems.Location = New System.Drawing.Point(245, 77)
        Me.sprItems.Name = "sprItems"
        Me.sprItems.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems_Sheet1})
        Me.sprItems.Size = New System.Drawing.Size(217, 114)
        Me.sprItems.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems.TabIndex = 19
        'sprItems_Sheet1
        Me.sprItems_Sheet1.Reset()
        Me.sprItems_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems_Sheet1.ColumnCount = 2
        Me.sprItems_Sheet1.RowCount = 1
        Me.sprItems_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Items = New String() {"상병조회", "약속코드조회", "약속코드등록", "용도조회", "용도등록", "약수가코드조회", "연번호조회", "증상조회", "증상등록", "PT약속조회", "PT약속등록"}
        Me.sprItems_Sheet1.Columns.Get(0).CellType = ComboBoxCellType1
        Me.sprItems_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprItems_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.DefaultStyle.Locked = False
        Me.sprItems_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer15.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer15.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer15.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer15.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer15.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer15.Name = "EnhancedRowHeaderRenderer15"
        EnhancedRowHeaderRenderer15.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer15.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer15
        Me.sprItems_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'chkMultiLine
        Me.chkMultiLine.BackColor = System.Drawing.Color.Transparent
        Me.chkMultiLine.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkMultiLine.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkMultiLine.Location = New System.Drawing.Point(89, 109)
        Me.chkMultiLine.Name = "chkMultiLine"
        Me.chkMultiLine.Size = New System.Drawing.Size(150, 26)
        Me.chkMultiLine.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkMultiLine.TabIndex = 18
        Me.chkMultiLine.Text = "MultiLine여부"
        'chkButton
        Me.chkButton.BackColor = System.Drawing.Color.Transparent
        Me.chkButton.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkButton.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkButton.Location = New System.Drawing.Point(89, 77)
        Me.chkButton.Name = "chkButton"
        Me.chkButton.Size = New System.Drawing.Size(150, 26)
        Me.chkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkButton.TabIndex = 17
        Me.chkButton.Text = "기능버튼사용여부"
        'txtBaseText
        Me.txtBaseText.Border.Class = "TextBoxBorder"
        Me.txtBaseText.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBaseText.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBaseText.Location = New System.Drawing.Point(89, 35)
        Me.txtBaseText.Multiline = True
        Me.txtBaseText.Name = "txtBaseText"
        Me.txtBaseText.PreventEnterBeep = True
        Me.txtBaseText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBaseText.Size = New System.Drawing.Size(373, 36)
        Me.txtBaseText.TabIndex = 8
        'txtLength
        Me.txtLength.Border.Class = "TextBoxBorder"
        Me.txtLength.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength.Location = New System.Drawing.Point(89, 4)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.PreventEnterBeep = True
        Me.txtLength.Size = New System.Drawing.Size(54, 22)
        Me.txtLength.TabIndex = 7
        'LabelX12
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(4, 35)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(79, 25)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 12.0!
        Me.LabelX12.TabIndex = 6
        Me.LabelX12.Text = "기본값"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX11
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(3, 4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(80, 25)
        Me.LabelX11.Symbol = ChrW(&HF0DA)
        Me.LabelX11.SymbolSize = 12.0!
        Me.LabelX11.TabIndex = 5
        Me.LabelX11.Text = "크기"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem1
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Text"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.txtNegDigit)
        Me.TabControlPanel2.Controls.Add(Me.txtLength1)
        Me.TabControlPanel2.Controls.Add(Me.LabelX13)
        Me.TabControlPanel2.Controls.Add(Me.LabelX14)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        'txtNegDigit
        Me.txtNegDigit.Border.Class = "TextBoxBorder"
        Me.txtNegDigit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNegDigit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNegDigit.Location = New System.Drawing.Point(108, 36)
        Me.txtNegDigit.Name = "txtNegDigit"
        Me.txtNegDigit.PreventEnterBeep = True
        Me.txtNegDigit.Size = New System.Drawing.Size(54, 22)
        Me.txtNegDigit.TabIndex = 11
        'txtLength1
        Me.txtLength1.Border.Class = "TextBoxBorder"
        Me.txtLength1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength1.Location = New System.Drawing.Point(108, 5)
        Me.txtLength1.Name = "txtLength1"
        Me.txtLength1.PreventEnterBeep = True
        Me.txtLength1.Size = New System.Drawing.Size(54, 22)
        Me.txtLength1.TabIndex = 10
        'LabelX13
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(4, 35)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(96, 25)
        Me.LabelX13.Symbol = ChrW(&HF0DA)
        Me.LabelX13.SymbolSize = 12.0!
        Me.LabelX13.TabIndex = 9
        Me.LabelX13.Text = "소수이하"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX14
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(4, 4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(96, 25)
        Me.LabelX14.Symbol = ChrW(&HF0DA)
        Me.LabelX14.SymbolSize = 12.0!
        Me.LabelX14.TabIndex = 8
        Me.LabelX14.Text = "크기"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem2
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Numeric"
        'TabControlPanel7
        Me.TabControlPanel7.Controls.Add(Me.sprItems6)
        Me.TabControlPanel7.Controls.Add(Me.txtHeight)
        Me.TabControlPanel7.Controls.Add(Me.LabelX24)
        Me.TabControlPanel7.Controls.Add(Me.txtWidth)
        Me.TabControlPanel7.Controls.Add(Me.LabelX23)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 25
        Me.TabControlPanel7.TabItem = Me.TabItem7
        'sprItems6
        Me.sprItems6.AccessibleDescription = ""
        Me.sprItems6.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems6.EditModeReplace = True
        Me.sprItems6.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems6.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems6.HorizontalScrollBar.Name = ""
        Me.sprItems6.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprItems6.Location = New System.Drawing.Point(156, 4)
        Me.sprItems6.Name = "sprItems6"
        Me.sprItems6.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems6_Sheet1})
        Me.sprItems6.Size = New System.Drawing.Size(217, 190)
        Me.sprItems6.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems6.TabIndex = 51
        'sprItems6_Sheet1
        Me.sprItems6_Sheet1.Reset()
        Me.sprItems6_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems6_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems6_Sheet1.ColumnCount = 2
        Me.sprItems6_Sheet1.RowCount = 1
        Me.sprItems6_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems6_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems6_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType3.Items = New String() {"이미지추가", "이미지삭제", "서명요청", "서명초기화", "사인패드설정", "사용자사인"}
        Me.sprItems6_Sheet1.Columns.Get(0).CellType = ComboBoxCellType3
        Me.sprItems6_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems6_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems6_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems6_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprItems6_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems6_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems6_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.DefaultStyle.Locked = False
        Me.sprItems6_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer16.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer16.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer16.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer16.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer16.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer16.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer16.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer16.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer16
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems6_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems6_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems6_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems6_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems6_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems6_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems6_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems6_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems6_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'txtHeight
        Me.txtHeight.Border.Class = "TextBoxBorder"
        Me.txtHeight.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHeight.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHeight.Location = New System.Drawing.Point(96, 35)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.PreventEnterBeep = True
        Me.txtHeight.Size = New System.Drawing.Size(54, 22)
        Me.txtHeight.TabIndex = 50
        'LabelX24
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(4, 35)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(86, 25)
        Me.LabelX24.Symbol = ChrW(&HF0DA)
        Me.LabelX24.SymbolSize = 12.0!
        Me.LabelX24.TabIndex = 49
        Me.LabelX24.Text = "높이"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        'txtWidth
        Me.txtWidth.Border.Class = "TextBoxBorder"
        Me.txtWidth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWidth.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWidth.Location = New System.Drawing.Point(96, 4)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.PreventEnterBeep = True
        Me.txtWidth.Size = New System.Drawing.Size(54, 22)
        Me.txtWidth.TabIndex = 48
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(4, 4)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(86, 25)
        Me.LabelX23.Symbol = ChrW(&HF0DA)
        Me.LabelX23.SymbolSize = 12.0!
        Me.LabelX23.TabIndex = 47
        Me.LabelX23.Text = "넓이"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem7
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Image"
        'TabControlPanel8
        Me.TabControlPanel8.Controls.Add(Me.sprItems7)
        Me.TabControlPanel8.Controls.Add(Me.LabelX25)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 29
        Me.TabControlPanel8.TabItem = Me.TabItem8
        'sprItems7
        Me.sprItems7.AccessibleDescription = ""
        Me.sprItems7.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems7.EditModeReplace = True
        Me.sprItems7.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems7.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems7.HorizontalScrollBar.Name = ""
        Me.sprItems7.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprItems7.Location = New System.Drawing.Point(96, 4)
        Me.sprItems7.Name = "sprItems7"
        Me.sprItems7.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems7_Sheet1})
        Me.sprItems7.Size = New System.Drawing.Size(277, 190)
        Me.sprItems7.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems7.TabIndex = 53
        'sprItems7_Sheet1
        Me.sprItems7_Sheet1.Reset()
        Me.sprItems7_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems7_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems7_Sheet1.ColumnCount = 2
        Me.sprItems7_Sheet1.RowCount = 1
        Me.sprItems7_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems7_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems7_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems7_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems7_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems7_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprItems7_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems7_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems7_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.DefaultStyle.Locked = False
        Me.sprItems7_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer10.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer10.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer10
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems7_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems7_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems7_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems7_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems7_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems7_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems7_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems7_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems7_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'LabelX25
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(4, 4)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(86, 25)
        Me.LabelX25.Symbol = ChrW(&HF0DA)
        Me.LabelX25.SymbolSize = 12.0!
        Me.LabelX25.TabIndex = 52
        Me.LabelX25.Text = "높이"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem8
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Grid"
        'TabControlPanel6
        Me.TabControlPanel6.Controls.Add(Me.chkTextInput5)
        Me.TabControlPanel6.Controls.Add(Me.sprItems5)
        Me.TabControlPanel6.Controls.Add(Me.txtLength5)
        Me.TabControlPanel6.Controls.Add(Me.LabelX21)
        Me.TabControlPanel6.Controls.Add(Me.LabelX22)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 21
        Me.TabControlPanel6.TabItem = Me.TabItem6
        'chkTextInput5
        Me.chkTextInput5.BackColor = System.Drawing.Color.Transparent
        Me.chkTextInput5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTextInput5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTextInput5.Location = New System.Drawing.Point(156, 4)
        Me.chkTextInput5.Name = "chkTextInput5"
        Me.chkTextInput5.Size = New System.Drawing.Size(135, 25)
        Me.chkTextInput5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTextInput5.TabIndex = 48
        Me.chkTextInput5.Text = "텍스트추가여부"
        'sprItems5
        Me.sprItems5.AccessibleDescription = ""
        Me.sprItems5.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems5.EditModeReplace = True
        Me.sprItems5.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems5.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems5.HorizontalScrollBar.Name = ""
        Me.sprItems5.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.sprItems5.Location = New System.Drawing.Point(96, 35)
        Me.sprItems5.Name = "sprItems5"
        Me.sprItems5.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems5_Sheet1})
        Me.sprItems5.Size = New System.Drawing.Size(277, 159)
        Me.sprItems5.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems5.TabIndex = 47
        'sprItems5_Sheet1
        Me.sprItems5_Sheet1.Reset()
        Me.sprItems5_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems5_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems5_Sheet1.ColumnCount = 2
        Me.sprItems5_Sheet1.RowCount = 1
        Me.sprItems5_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems5_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems5_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems5_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems5_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems5_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprItems5_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems5_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems5_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.DefaultStyle.Locked = False
        Me.sprItems5_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer12.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer12.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer12
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems5_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems5_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems5_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems5_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems5_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems5_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems5_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems5_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems5_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'txtLength5
        Me.txtLength5.Border.Class = "TextBoxBorder"
        Me.txtLength5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength5.Location = New System.Drawing.Point(96, 4)
        Me.txtLength5.Name = "txtLength5"
        Me.txtLength5.PreventEnterBeep = True
        Me.txtLength5.Size = New System.Drawing.Size(54, 22)
        Me.txtLength5.TabIndex = 46
        'LabelX21
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(4, 35)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(86, 25)
        Me.LabelX21.Symbol = ChrW(&HF0DA)
        Me.LabelX21.SymbolSize = 12.0!
        Me.LabelX21.TabIndex = 45
        Me.LabelX21.Text = "Item"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX22
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(4, 4)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(86, 25)
        Me.LabelX22.Symbol = ChrW(&HF0DA)
        Me.LabelX22.SymbolSize = 12.0!
        Me.LabelX22.TabIndex = 44
        Me.LabelX22.Text = "크기"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem6
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Check"
        'TabControlPanel5
        Me.TabControlPanel5.Controls.Add(Me.LabelX2)
        Me.TabControlPanel5.Controls.Add(Me.LabelX3)
        Me.TabControlPanel5.Controls.Add(Me.chkTextInput4)
        Me.TabControlPanel5.Controls.Add(Me.sprItems4)
        Me.TabControlPanel5.Controls.Add(Me.txtLength4)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 17
        Me.TabControlPanel5.TabItem = Me.TabItem5
        'LabelX2
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(4, 36)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(86, 25)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 12.0!
        Me.LabelX2.TabIndex = 47
        Me.LabelX2.Text = "Item"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX3
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(4, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(86, 25)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 12.0!
        Me.LabelX3.TabIndex = 46
        Me.LabelX3.Text = "크기"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'chkTextInput4
        Me.chkTextInput4.BackColor = System.Drawing.Color.Transparent
        Me.chkTextInput4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTextInput4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTextInput4.Location = New System.Drawing.Point(156, 4)
        Me.chkTextInput4.Name = "chkTextInput4"
        Me.chkTextInput4.Size = New System.Drawing.Size(135, 25)
        Me.chkTextInput4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTextInput4.TabIndex = 43
        Me.chkTextInput4.Text = "텍스트추가여부"
        'sprItems4
        Me.sprItems4.AccessibleDescription = ""
        Me.sprItems4.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems4.EditModeReplace = True
        Me.sprItems4.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems4.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems4.HorizontalScrollBar.Name = ""
        Me.sprItems4.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer7
        Me.sprItems4.Location = New System.Drawing.Point(96, 35)
        Me.sprItems4.Name = "sprItems4"
        Me.sprItems4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems4_Sheet1})
        Me.sprItems4.Size = New System.Drawing.Size(277, 159)
        Me.sprItems4.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems4.TabIndex = 42
        'sprItems4_Sheet1
        Me.sprItems4_Sheet1.Reset()
        Me.sprItems4_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems4_Sheet1.ColumnCount = 2
        Me.sprItems4_Sheet1.RowCount = 1
        Me.sprItems4_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems4_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems4_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems4_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems4_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems4_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprItems4_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems4_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems4_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.DefaultStyle.Locked = False
        Me.sprItems4_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer13.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer13.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer13.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer13.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer13.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer13
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems4_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems4_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems4_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems4_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems4_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems4_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems4_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems4_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems4_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'txtLength4
        Me.txtLength4.Border.Class = "TextBoxBorder"
        Me.txtLength4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength4.Location = New System.Drawing.Point(96, 4)
        Me.txtLength4.Name = "txtLength4"
        Me.txtLength4.PreventEnterBeep = True
        Me.txtLength4.Size = New System.Drawing.Size(54, 22)
        Me.txtLength4.TabIndex = 41
        'TabItem5
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Radio"
        'TabControlPanel4
        Me.TabControlPanel4.Controls.Add(Me.LabelX4)
        Me.TabControlPanel4.Controls.Add(Me.LabelX5)
        Me.TabControlPanel4.Controls.Add(Me.sprItems3)
        Me.TabControlPanel4.Controls.Add(Me.txtLength3)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 13
        Me.TabControlPanel4.TabItem = Me.TabItem4
        'LabelX4
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(4, 35)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(86, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 12.0!
        Me.LabelX4.TabIndex = 49
        Me.LabelX4.Text = "Item"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX5
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(4, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(86, 25)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 12.0!
        Me.LabelX5.TabIndex = 48
        Me.LabelX5.Text = "크기"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'sprItems3
        Me.sprItems3.AccessibleDescription = ""
        Me.sprItems3.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprItems3.EditModeReplace = True
        Me.sprItems3.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprItems3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprItems3.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprItems3.HorizontalScrollBar.Name = ""
        Me.sprItems3.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer8
        Me.sprItems3.Location = New System.Drawing.Point(96, 35)
        Me.sprItems3.Name = "sprItems3"
        Me.sprItems3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItems3_Sheet1})
        Me.sprItems3.Size = New System.Drawing.Size(277, 159)
        Me.sprItems3.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprItems3.TabIndex = 38
        'sprItems3_Sheet1
        Me.sprItems3_Sheet1.Reset()
        Me.sprItems3_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprItems3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprItems3_Sheet1.ColumnCount = 2
        Me.sprItems3_Sheet1.RowCount = 1
        Me.sprItems3_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprItems3_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Item"
        Me.sprItems3_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems3_Sheet1.Columns.Get(0).Label = "Item"
        Me.sprItems3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems3_Sheet1.Columns.Get(0).Width = 220.0!
        Me.sprItems3_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprItems3_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems3_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.DefaultStyle.Locked = False
        Me.sprItems3_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer14.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer14.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer14.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer14.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer14.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer14.Name = "EnhancedRowHeaderRenderer14"
        EnhancedRowHeaderRenderer14.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer14.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer14
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprItems3_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprItems3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprItems3_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprItems3_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprItems3_Sheet1.SheetCornerStyle.Locked = False
        Me.sprItems3_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprItems3_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprItems3_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprItems3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'txtLength3
        Me.txtLength3.Border.Class = "TextBoxBorder"
        Me.txtLength3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength3.Location = New System.Drawing.Point(96, 4)
        Me.txtLength3.Name = "txtLength3"
        Me.txtLength3.PreventEnterBeep = True
        Me.txtLength3.Size = New System.Drawing.Size(54, 22)
        Me.txtLength3.TabIndex = 37
        'TabItem4
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Combo"
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.cmbDateFormat)
        Me.TabControlPanel3.Controls.Add(Me.txtLength2)
        Me.TabControlPanel3.Controls.Add(Me.LabelX15)
        Me.TabControlPanel3.Controls.Add(Me.LabelX16)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 24)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(485, 235)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 9
        Me.TabControlPanel3.TabItem = Me.TabItem3
        'cmbDateFormat
        Me.cmbDateFormat.DisplayMember = "Text"
        Me.cmbDateFormat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDateFormat.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDateFormat.FormattingEnabled = True
        Me.cmbDateFormat.ItemHeight = 17
        Me.cmbDateFormat.Location = New System.Drawing.Point(106, 37)
        Me.cmbDateFormat.Name = "cmbDateFormat"
        Me.cmbDateFormat.Size = New System.Drawing.Size(205, 23)
        Me.cmbDateFormat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDateFormat.TabIndex = 35
        'txtLength2
        Me.txtLength2.Border.Class = "TextBoxBorder"
        Me.txtLength2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLength2.Location = New System.Drawing.Point(106, 6)
        Me.txtLength2.Name = "txtLength2"
        Me.txtLength2.PreventEnterBeep = True
        Me.txtLength2.Size = New System.Drawing.Size(54, 22)
        Me.txtLength2.TabIndex = 34
        'LabelX15
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(4, 35)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(96, 25)
        Me.LabelX15.Symbol = ChrW(&HF0DA)
        Me.LabelX15.SymbolSize = 12.0!
        Me.LabelX15.TabIndex = 33
        Me.LabelX15.Text = "소수이하"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX16
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(4, 4)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(96, 25)
        Me.LabelX16.Symbol = ChrW(&HF0DA)
        Me.LabelX16.SymbolSize = 12.0!
        Me.LabelX16.TabIndex = 32
        Me.LabelX16.Text = "크기"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem3
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Date/Time"
        'txtSeek
        Me.txtSeek.Border.Class = "TextBoxBorder"
        Me.txtSeek.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSeek.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSeek.Location = New System.Drawing.Point(54, 1)
        Me.txtSeek.Name = "txtSeek"
        Me.txtSeek.PreventEnterBeep = True
        Me.txtSeek.Size = New System.Drawing.Size(286, 22)
        Me.StackPanel12.SetStretched(Me.txtSeek, True)
        Me.txtSeek.TabIndex = 33
        'ChkMiAttrSearch
        Me.ChkMiAttrSearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkMiAttrSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChkMiAttrSearch.Location = New System.Drawing.Point(346, 2)
        Me.ChkMiAttrSearch.Name = "ChkMiAttrSearch"
        Me.ChkMiAttrSearch.Size = New System.Drawing.Size(157, 20)
        Me.ChkMiAttrSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChkMiAttrSearch.TabIndex = 36
        Me.ChkMiAttrSearch.Text = "용어 미지정 Attribute"
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.StackPanel2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1002, 33)
        Me.PanelControl1.TabIndex = 38
        'StackPanel2
        Me.StackPanel2.Controls.Add(Me.btnExit)
        Me.StackPanel2.Controls.Add(Me.btnCancel)
        Me.StackPanel2.Controls.Add(Me.btnDelete)
        Me.StackPanel2.Controls.Add(Me.btnSave)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel2.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel2.Location = New System.Drawing.Point(678, 2)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(322, 29)
        Me.StackPanel2.TabIndex = 43
        'btnExit
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(246, 1)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 27)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료&X"
        'btnCancel
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(169, 1)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 27)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "취소&C"
        'btnDelete
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(92, 1)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 27)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "삭제&D"
        'btnSave
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(15, 1)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 27)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "저장&S"
        'Splitter1
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Enabled = False
        Me.Splitter1.Location = New System.Drawing.Point(0, 33)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1002, 3)
        Me.Splitter1.TabIndex = 39
        Me.Splitter1.TabStop = False
        'PanelControl2
        Me.PanelControl2.Controls.Add(Me.tabAttr)
        Me.PanelControl2.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(513, 36)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(489, 551)
        Me.PanelControl2.TabIndex = 40
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl코드)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl용어코드)
        Me.FlowLayoutPanel1.Controls.Add(Me.StackPanel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl서식분류)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(485, 288)
        Me.FlowLayoutPanel1.TabIndex = 41
        'pnl코드
        Me.pnl코드.Controls.Add(Me.LabelControl1)
        Me.pnl코드.Controls.Add(Me.lblCode)
        Me.pnl코드.Location = New System.Drawing.Point(1, 1)
        Me.pnl코드.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl코드.Name = "pnl코드"
        Me.pnl코드.Size = New System.Drawing.Size(420, 24)
        Me.pnl코드.TabIndex = 1
        'LabelControl1
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl1.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl1.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 12)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "코드"
        'StackPanel3
        Me.StackPanel3.Controls.Add(Me.LabelControl2)
        Me.StackPanel3.Controls.Add(Me.txtName)
        Me.StackPanel3.Location = New System.Drawing.Point(1, 27)
        Me.StackPanel3.Margin = New System.Windows.Forms.Padding(1)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(420, 24)
        Me.StackPanel3.TabIndex = 2
        'LabelControl2
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 12)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "구분명칭"
        'pnl용어코드
        Me.pnl용어코드.Controls.Add(Me.LabelControl3)
        Me.pnl용어코드.Controls.Add(Me.lblMrdCode)
        Me.pnl용어코드.Location = New System.Drawing.Point(1, 53)
        Me.pnl용어코드.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl용어코드.Name = "pnl용어코드"
        Me.pnl용어코드.Size = New System.Drawing.Size(420, 24)
        Me.pnl용어코드.TabIndex = 3
        'LabelControl3
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl3.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl3.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(77, 12)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "용어코드"
        'StackPanel5
        Me.StackPanel5.Controls.Add(Me.LabelControl11)
        Me.StackPanel5.Controls.Add(Me.cmdMRDicSeek)
        Me.StackPanel5.Controls.Add(Me.txtMrdName)
        Me.StackPanel5.Location = New System.Drawing.Point(1, 79)
        Me.StackPanel5.Margin = New System.Windows.Forms.Padding(1)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(420, 24)
        Me.StackPanel5.TabIndex = 4
        'LabelControl11
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl11.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl11.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl11.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl11.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 12)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "용어명칭"
        'pnl서식분류
        Me.pnl서식분류.Controls.Add(Me.LabelControl4)
        Me.pnl서식분류.Controls.Add(Me.cmblClass)
        Me.pnl서식분류.Controls.Add(Me.cmbmClass)
        Me.pnl서식분류.Controls.Add(Me.cmbsClass)
        Me.pnl서식분류.Location = New System.Drawing.Point(1, 105)
        Me.pnl서식분류.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl서식분류.Name = "pnl서식분류"
        Me.pnl서식분류.Size = New System.Drawing.Size(420, 24)
        Me.pnl서식분류.TabIndex = 5
        'LabelControl4
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl4.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl4.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(77, 12)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "서식분류"
        'Panel1
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel3)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 130)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(421, 149)
        Me.Panel1.TabIndex = 6
        'FlowLayoutPanel3
        Me.FlowLayoutPanel3.Controls.Add(Me.chkEssentiality)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkDeficiency)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkFidelity)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkSaving)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkInquire)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(253, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(168, 149)
        Me.FlowLayoutPanel3.TabIndex = 38
        'FlowLayoutPanel2
        Me.FlowLayoutPanel2.Controls.Add(Me.pnl시작일자)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnl종료일자)
        Me.FlowLayoutPanel2.Controls.Add(Me.StackPanel9)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(253, 149)
        Me.FlowLayoutPanel2.TabIndex = 21
        'pnl시작일자
        Me.pnl시작일자.Controls.Add(Me.lbl시작일자)
        Me.pnl시작일자.Controls.Add(Me.dtpSymd)
        Me.pnl시작일자.Location = New System.Drawing.Point(1, 1)
        Me.pnl시작일자.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl시작일자.Name = "pnl시작일자"
        Me.pnl시작일자.Size = New System.Drawing.Size(241, 24)
        Me.pnl시작일자.TabIndex = 6
        'lbl시작일자
        Me.lbl시작일자.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl시작일자.Appearance.Options.UseFont = True
        Me.lbl시작일자.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl시작일자.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lbl시작일자.ImageOptions.SvgImage = CType(resources.GetObject("lbl시작일자.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lbl시작일자.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.lbl시작일자.Location = New System.Drawing.Point(3, 6)
        Me.lbl시작일자.Name = "lbl시작일자"
        Me.lbl시작일자.Size = New System.Drawing.Size(77, 12)
        Me.lbl시작일자.TabIndex = 10
        Me.lbl시작일자.Text = "시작일자"
        'pnl종료일자
        Me.pnl종료일자.Controls.Add(Me.lbl종료일자)
        Me.pnl종료일자.Controls.Add(Me.dtpEymd)
        Me.pnl종료일자.Location = New System.Drawing.Point(1, 27)
        Me.pnl종료일자.Margin = New System.Windows.Forms.Padding(1)
        Me.pnl종료일자.Name = "pnl종료일자"
        Me.pnl종료일자.Size = New System.Drawing.Size(241, 24)
        Me.pnl종료일자.TabIndex = 7
        'lbl종료일자
        Me.lbl종료일자.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl종료일자.Appearance.Options.UseFont = True
        Me.lbl종료일자.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl종료일자.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lbl종료일자.ImageOptions.SvgImage = CType(resources.GetObject("lbl종료일자.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lbl종료일자.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.lbl종료일자.Location = New System.Drawing.Point(3, 6)
        Me.lbl종료일자.Name = "lbl종료일자"
        Me.lbl종료일자.Size = New System.Drawing.Size(77, 12)
        Me.lbl종료일자.TabIndex = 10
        Me.lbl종료일자.Text = "종료일자"
        'StackPanel9
        Me.StackPanel9.Controls.Add(Me.lbl데이터형식)
        Me.StackPanel9.Controls.Add(Me.cmbType)
        Me.StackPanel9.Location = New System.Drawing.Point(1, 53)
        Me.StackPanel9.Margin = New System.Windows.Forms.Padding(1)
        Me.StackPanel9.Name = "StackPanel9"
        Me.StackPanel9.Size = New System.Drawing.Size(241, 24)
        Me.StackPanel9.TabIndex = 8
        'lbl데이터형식
        Me.lbl데이터형식.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl데이터형식.Appearance.Options.UseFont = True
        Me.lbl데이터형식.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl데이터형식.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lbl데이터형식.ImageOptions.SvgImage = CType(resources.GetObject("lbl데이터형식.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.lbl데이터형식.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.lbl데이터형식.Location = New System.Drawing.Point(3, 6)
        Me.lbl데이터형식.Name = "lbl데이터형식"
        Me.lbl데이터형식.Size = New System.Drawing.Size(77, 12)
        Me.lbl데이터형식.TabIndex = 10
        Me.lbl데이터형식.Text = "데이터형식"
        'Splitter2
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(510, 36)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 551)
        Me.Splitter2.TabIndex = 41
        Me.Splitter2.TabStop = False
        'PanelControl3
        Me.PanelControl3.Controls.Add(Me.sprMRAttr)
        Me.PanelControl3.Controls.Add(Me.StackPanel12)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 36)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(510, 551)
        Me.PanelControl3.TabIndex = 42
        'StackPanel12
        Me.StackPanel12.Controls.Add(Me.LabelControl10)
        Me.StackPanel12.Controls.Add(Me.txtSeek)
        Me.StackPanel12.Controls.Add(Me.ChkMiAttrSearch)
        Me.StackPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel12.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel12.Margin = New System.Windows.Forms.Padding(1)
        Me.StackPanel12.Name = "StackPanel12"
        Me.StackPanel12.Size = New System.Drawing.Size(506, 24)
        Me.StackPanel12.TabIndex = 37
        'LabelControl10
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl10.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl10.ImageOptions.SvgImageSize = New System.Drawing.Size(5, 5)
        Me.LabelControl10.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(45, 12)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "조회"
        'FrmEMRAttr
        Me.ClientSize = New System.Drawing.Size(1002, 587)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmEMRAttr.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.welneLor.My.Resources.Resources._48x48
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2506, 1506)
        Me.Name = "FrmEMRAttr"
        Me.Text = "Attribute등록"
        CType(Me.sprMRAttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMRAttr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAttr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAttr.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.sprItems6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems6_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.sprItems7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems7_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.sprItems5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems5_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.sprItems4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems4_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.sprItems3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprItems3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.pnl코드, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl코드.ResumeLayout(False)
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        CType(Me.pnl용어코드, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl용어코드.ResumeLayout(False)
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.pnl서식분류, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl서식분류.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        CType(Me.pnl시작일자, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl시작일자.ResumeLayout(False)
        CType(Me.pnl종료일자, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl종료일자.ResumeLayout(False)
        CType(Me.StackPanel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel9.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.StackPanel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
