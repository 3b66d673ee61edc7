Partial Class frmVBNet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVBNet))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.RadioGroup2 = New DevExpress.XtraEditors.RadioGroup
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton
        Me.btnAddToCodeList = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.btnMakeCode = New DevExpress.XtraEditors.SimpleButton
        Me.btnControl = New DevExpress.XtraEditors.SimpleButton
        Me.btnSelectAll = New DevExpress.XtraEditors.SimpleButton
        Me.btnDeselectAll = New DevExpress.XtraEditors.SimpleButton
        Me.tlCodes = New DevExpress.XtraTreeList.TreeList
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.tlColumns = New DevExpress.XtraTreeList.TreeList
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.chkNull = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.chkUse = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn10 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.btnObject = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.srcSearch = New DevExpress.XtraEditors.SearchControl
        Me.lstTables = New DevExpress.XtraEditors.ListBoxControl
        Me.fctbTransactions = New FastColoredTextBoxNS.FastColoredTextBox
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnObject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.srcSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fctbTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.RadioGroup2)
        Me.LayoutControl1.Controls.Add(Me.RadioGroup1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.tlCodes)
        Me.LayoutControl1.Controls.Add(Me.tlColumns)
        Me.LayoutControl1.Controls.Add(Me.srcSearch)
        Me.LayoutControl1.Controls.Add(Me.lstTables)
        Me.LayoutControl1.Controls.Add(Me.fctbTransactions)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(586, 277, 250, 350)
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(966, 476)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'RadioGroup2
        '
        Me.RadioGroup2.Location = New System.Drawing.Point(266, 12)
        Me.RadioGroup2.Name = "RadioGroup2"
        Me.RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Add"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Edit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Delete"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Find Duplicate"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Find Duplicates")})
        Me.RadioGroup2.Size = New System.Drawing.Size(688, 25)
        Me.RadioGroup2.StyleController = Me.LayoutControl1
        Me.RadioGroup2.TabIndex = 12
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(12, 12)
        Me.RadioGroup1.MaximumSize = New System.Drawing.Size(250, 25)
        Me.RadioGroup1.MinimumSize = New System.Drawing.Size(250, 25)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tables")})
        Me.RadioGroup1.Size = New System.Drawing.Size(250, 25)
        Me.RadioGroup1.StyleController = Me.LayoutControl1
        Me.RadioGroup1.TabIndex = 11
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.TableLayoutPanel2)
        Me.PanelControl2.Location = New System.Drawing.Point(12, 434)
        Me.PanelControl2.MaximumSize = New System.Drawing.Size(0, 30)
        Me.PanelControl2.MinimumSize = New System.Drawing.Size(0, 30)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(942, 30)
        Me.PanelControl2.TabIndex = 10
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnClose, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton6, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton7, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAddToCodeList, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(938, 26)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Location = New System.Drawing.Point(841, 0)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(97, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "إغلاق"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton5.Location = New System.Drawing.Point(741, 0)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(97, 26)
        Me.SimpleButton5.TabIndex = 0
        Me.SimpleButton5.Text = "كل ملف SQL"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton6.Location = New System.Drawing.Point(641, 0)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(97, 26)
        Me.SimpleButton6.TabIndex = 0
        Me.SimpleButton6.Text = "ملف SQL واحد"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton7.Location = New System.Drawing.Point(541, 0)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(97, 26)
        Me.SimpleButton7.TabIndex = 0
        Me.SimpleButton7.Text = "ملفات SQL"
        '
        'btnAddToCodeList
        '
        Me.btnAddToCodeList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddToCodeList.Location = New System.Drawing.Point(441, 0)
        Me.btnAddToCodeList.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnAddToCodeList.Name = "btnAddToCodeList"
        Me.btnAddToCodeList.Size = New System.Drawing.Size(97, 26)
        Me.btnAddToCodeList.TabIndex = 0
        Me.btnAddToCodeList.Text = "اضـافة لـقائمة التوليد"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelControl1.Location = New System.Drawing.Point(266, 205)
        Me.PanelControl1.MaximumSize = New System.Drawing.Size(0, 30)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(688, 30)
        Me.PanelControl1.TabIndex = 9
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckEdit1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMakeCode, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnControl, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSelectAll, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDeselectAll, 4, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(684, 26)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckEdit1.Location = New System.Drawing.Point(3, 3)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "اختيار الكل"
        Me.CheckEdit1.Size = New System.Drawing.Size(88, 19)
        Me.CheckEdit1.TabIndex = 1
        '
        'btnMakeCode
        '
        Me.btnMakeCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMakeCode.Location = New System.Drawing.Point(587, 0)
        Me.btnMakeCode.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnMakeCode.Name = "btnMakeCode"
        Me.btnMakeCode.Size = New System.Drawing.Size(97, 26)
        Me.btnMakeCode.TabIndex = 0
        Me.btnMakeCode.Text = "توليــد"
        '
        'btnControl
        '
        Me.btnControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnControl.Location = New System.Drawing.Point(487, 0)
        Me.btnControl.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnControl.Name = "btnControl"
        Me.btnControl.Size = New System.Drawing.Size(97, 26)
        Me.btnControl.TabIndex = 0
        Me.btnControl.Text = "تــحكم"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelectAll.Location = New System.Drawing.Point(287, 0)
        Me.btnSelectAll.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(97, 26)
        Me.btnSelectAll.TabIndex = 0
        Me.btnSelectAll.Text = "كل"
        '
        'btnDeselectAll
        '
        Me.btnDeselectAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeselectAll.Location = New System.Drawing.Point(387, 0)
        Me.btnDeselectAll.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.btnDeselectAll.Name = "btnDeselectAll"
        Me.btnDeselectAll.Size = New System.Drawing.Size(97, 26)
        Me.btnDeselectAll.TabIndex = 2
        Me.btnDeselectAll.Text = "لا شيء"
        '
        'tlCodes
        '
        Me.tlCodes.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn11, Me.TreeListColumn12})
        Me.tlCodes.Location = New System.Drawing.Point(12, 255)
        Me.tlCodes.MaximumSize = New System.Drawing.Size(250, 0)
        Me.tlCodes.MinimumSize = New System.Drawing.Size(250, 0)
        Me.tlCodes.Name = "tlCodes"
        Me.tlCodes.Size = New System.Drawing.Size(250, 175)
        Me.tlCodes.TabIndex = 8
        '
        'TreeListColumn11
        '
        Me.TreeListColumn11.Caption = "TABLE_NAME"
        Me.TreeListColumn11.FieldName = "TABLE_NAME"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        Me.TreeListColumn11.OptionsColumn.AllowEdit = False
        Me.TreeListColumn11.Visible = True
        Me.TreeListColumn11.VisibleIndex = 0
        '
        'TreeListColumn12
        '
        Me.TreeListColumn12.Caption = "TREEVIEW_NAME"
        Me.TreeListColumn12.FieldName = "TREEVIEW_NAME"
        Me.TreeListColumn12.Name = "TreeListColumn12"
        '
        'tlColumns
        '
        Me.tlColumns.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn2, Me.TreeListColumn3, Me.TreeListColumn4, Me.TreeListColumn7, Me.TreeListColumn5, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn10, Me.TreeListColumn6})
        Me.tlColumns.Location = New System.Drawing.Point(266, 57)
        Me.tlColumns.Name = "tlColumns"
        Me.tlColumns.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkNull, Me.chkUse, Me.btnObject})
        Me.tlColumns.Size = New System.Drawing.Size(688, 144)
        Me.tlColumns.TabIndex = 7
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "اسم الحـقل"
        Me.TreeListColumn1.FieldName = "اسم الحـقل"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.OptionsColumn.AllowEdit = False
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        Me.TreeListColumn1.Width = 171
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "نـوع الحـقل"
        Me.TreeListColumn2.FieldName = "نـوع الحـقل"
        Me.TreeListColumn2.MinWidth = 70
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.OptionsColumn.AllowEdit = False
        Me.TreeListColumn2.OptionsColumn.FixedWidth = True
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 1
        Me.TreeListColumn2.Width = 70
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.Caption = "الطول"
        Me.TreeListColumn3.FieldName = "الطول"
        Me.TreeListColumn3.MinWidth = 50
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.OptionsColumn.AllowEdit = False
        Me.TreeListColumn3.OptionsColumn.FixedWidth = True
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 2
        Me.TreeListColumn3.Width = 50
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "مطلوب"
        Me.TreeListColumn4.ColumnEdit = Me.chkNull
        Me.TreeListColumn4.FieldName = "مطلوب"
        Me.TreeListColumn4.MinWidth = 50
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.OptionsColumn.AllowEdit = False
        Me.TreeListColumn4.OptionsColumn.FixedWidth = True
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 3
        Me.TreeListColumn4.Width = 50
        '
        'chkNull
        '
        Me.chkNull.AutoHeight = False
        Me.chkNull.Name = "chkNull"
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "TREEVIEW_LABEL"
        Me.TreeListColumn7.FieldName = "TREEVIEW_LABEL"
        Me.TreeListColumn7.Name = "TreeListColumn7"
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "استخدام"
        Me.TreeListColumn5.ColumnEdit = Me.chkUse
        Me.TreeListColumn5.FieldName = "استخدام"
        Me.TreeListColumn5.MinWidth = 30
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.OptionsColumn.FixedWidth = True
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 4
        Me.TreeListColumn5.Width = 30
        '
        'chkUse
        '
        Me.chkUse.AutoHeight = False
        Me.chkUse.Name = "chkUse"
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "القيمة الافتراضية"
        Me.TreeListColumn8.FieldName = "القيمة الافتراضية"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "ترقيم تلقائي"
        Me.TreeListColumn9.FieldName = "ترقيم تلقائي"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 5
        Me.TreeListColumn9.Width = 70
        '
        'TreeListColumn10
        '
        Me.TreeListColumn10.Caption = "ملخص"
        Me.TreeListColumn10.FieldName = "ملخص"
        Me.TreeListColumn10.Name = "TreeListColumn10"
        Me.TreeListColumn10.Visible = True
        Me.TreeListColumn10.VisibleIndex = 6
        Me.TreeListColumn10.Width = 70
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "كائنات السخنة"
        Me.TreeListColumn6.ColumnEdit = Me.btnObject
        Me.TreeListColumn6.FieldName = "كائنات السخنة"
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 7
        Me.TreeListColumn6.Width = 160
        '
        'btnObject
        '
        Me.btnObject.AutoHeight = False
        Me.btnObject.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("btnObject.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.btnObject.Name = "btnObject"
        '
        'srcSearch
        '
        Me.srcSearch.Client = Me.lstTables
        Me.srcSearch.Location = New System.Drawing.Point(12, 57)
        Me.srcSearch.Name = "srcSearch"
        Me.srcSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton, New DevExpress.XtraEditors.Repository.SearchButton})
        Me.srcSearch.Properties.Client = Me.lstTables
        Me.srcSearch.Size = New System.Drawing.Size(250, 20)
        Me.srcSearch.StyleController = Me.LayoutControl1
        Me.srcSearch.TabIndex = 6
        '
        'lstTables
        '
        Me.lstTables.Appearance.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.lstTables.Appearance.Options.UseFont = True
        Me.lstTables.ItemHeight = 20
        Me.lstTables.Location = New System.Drawing.Point(12, 81)
        Me.lstTables.MaximumSize = New System.Drawing.Size(250, 0)
        Me.lstTables.MinimumSize = New System.Drawing.Size(250, 0)
        Me.lstTables.Name = "lstTables"
        Me.lstTables.Size = New System.Drawing.Size(250, 154)
        Me.lstTables.StyleController = Me.LayoutControl1
        Me.lstTables.TabIndex = 5
        '
        'fctbTransactions
        '
        Me.fctbTransactions.AutoCompleteBrackets = True
        Me.fctbTransactions.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fctbTransactions.AutoIndentCharsPatterns = "^\s*[\w\.]+(\s\w+)?\s*(?<range>=)\s*(?<range>[^;=]+);"
        Me.fctbTransactions.AutoScrollMinSize = New System.Drawing.Size(27, 15)
        Me.fctbTransactions.BackBrush = Nothing
        Me.fctbTransactions.CharHeight = 15
        Me.fctbTransactions.CharWidth = 8
        Me.fctbTransactions.CommentPrefix = "--"
        Me.fctbTransactions.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fctbTransactions.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.fctbTransactions.Font = New System.Drawing.Font("Courier New", 10.25!)
        Me.fctbTransactions.ForeColor = System.Drawing.Color.Black
        Me.fctbTransactions.IsReplaceMode = False
        Me.fctbTransactions.Language = FastColoredTextBoxNS.Language.VB
        Me.fctbTransactions.LeftBracket = Global.Microsoft.VisualBasic.ChrW(40)
        Me.fctbTransactions.LineNumberColor = System.Drawing.Color.SteelBlue
        Me.fctbTransactions.Location = New System.Drawing.Point(266, 255)
        Me.fctbTransactions.Name = "fctbTransactions"
        Me.fctbTransactions.Paddings = New System.Windows.Forms.Padding(0)
        Me.fctbTransactions.RightBracket = Global.Microsoft.VisualBasic.ChrW(41)
        Me.fctbTransactions.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fctbTransactions.Size = New System.Drawing.Size(688, 175)
        Me.fctbTransactions.TabIndex = 4
        Me.fctbTransactions.Zoom = 100
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(966, 476)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.fctbTransactions
        Me.LayoutControlItem1.CustomizationFormText = "صفحة الاستعلام"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(254, 227)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(692, 195)
        Me.LayoutControlItem1.Text = "صفحة الاستعلام"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lstTables
        Me.LayoutControlItem2.CustomizationFormText = "lstTables"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(254, 158)
        Me.LayoutControlItem2.Text = "lstTables"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.srcSearch
        Me.LayoutControlItem3.CustomizationFormText = "البـحث"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(254, 40)
        Me.LayoutControlItem3.Text = "البـحث"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tlColumns
        Me.LayoutControlItem4.CustomizationFormText = "جدول الحقول"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(254, 29)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(692, 164)
        Me.LayoutControlItem4.Text = "جدول الحقول"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tlCodes
        Me.LayoutControlItem5.CustomizationFormText = "قائمة كوديز"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 227)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(254, 195)
        Me.LayoutControlItem5.Text = "قائمة كوديز"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelControl1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(254, 193)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(692, 34)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PanelControl2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 422)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(946, 34)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RadioGroup1
        Me.LayoutControlItem8.CustomizationFormText = "RadioGroup1"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "RadioGroup1"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(254, 29)
        Me.LayoutControlItem8.Text = "RadioGroup1"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.RadioGroup2
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(254, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(692, 29)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'frmVBNet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(966, 476)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmVBNet"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "كود VB.Net"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnObject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.srcSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fctbTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
