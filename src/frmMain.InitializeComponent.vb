Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' The popup menus, the look-and-feel component, the image collection and the timer are
        ' created with this container as their owner.
        Me.components = New System.ComponentModel.Container
        ' The splash manager is created with WaitForm1 as its form type and kept only in this
        ' local variable. No other line in this method refers to it.
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.MZEasyDataBaseSchema.WaitForm1), True, True)
        ' Every resources.GetObject and GetString call below reads the frmMain resource file by
        ' key, such as "btnNew.Glyph". A renamed control keeps its old key here until the resource
        ' entries are renamed too.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.rbMain = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.btnNew = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
        Me.btnOpen = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem
        Me.bbiAbout = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
        Me.btnExit = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
        Me.bbiNewProject = New DevExpress.XtraBars.BarButtonItem
        Me.bbiOpen = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSaveProject = New DevExpress.XtraBars.BarButtonItem
        Me.pupSave = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bbiSavePup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSaveAsPup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiInfo = New DevExpress.XtraBars.BarButtonItem
        Me.bbiNewTable = New DevExpress.XtraBars.BarButtonItem
        Me.pupNewTable = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bbiNewTablePup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiInsertTable = New DevExpress.XtraBars.BarButtonItem
        Me.bbiEditTable = New DevExpress.XtraBars.BarButtonItem
        Me.bbiImport = New DevExpress.XtraBars.BarButtonItem
        Me.bbiDeleteTable = New DevExpress.XtraBars.BarButtonItem
        Me.bbiAddColumn = New DevExpress.XtraBars.BarButtonItem
        Me.pupNewColumn = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bbiNewColumnPup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiInsertColumnPup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiEditColumn = New DevExpress.XtraBars.BarButtonItem
        Me.bbiDeleteColumn = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSortTable = New DevExpress.XtraBars.BarButtonItem
        Me.bbiReportAll = New DevExpress.XtraBars.BarButtonItem
        Me.bbiReportSelected = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiCodesVB = New DevExpress.XtraBars.BarButtonItem
        Me.bbiHelpModule = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiDrop = New DevExpress.XtraBars.BarButtonItem
        Me.bbiDropAndCreate = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem
        Me.beiProgressAction = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Me.bbiProjectPath = New DevExpress.XtraBars.BarButtonItem
        Me.rgbiSkins = New DevExpress.XtraBars.SkinRibbonGalleryBarItem
        Me.bbiDetails = New DevExpress.XtraBars.BarButtonItem
        Me.bbiColumnDetails = New DevExpress.XtraBars.BarButtonItem
        Me.bbiReloadObjects = New DevExpress.XtraBars.BarButtonItem
        Me.bbiScheme = New DevExpress.XtraBars.BarButtonItem
        Me.bbiCreateSql = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgDetails = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgTables = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgColumns = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgVBNet = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgSQL = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgReport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.pupSQL = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.dlfSkin = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnMoveDown = New DevExpress.XtraEditors.SimpleButton
        Me.btnPaste = New DevExpress.XtraEditors.SimpleButton
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton
        Me.btnInsert = New DevExpress.XtraEditors.SimpleButton
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton
        Me.btnMoveUp = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.pnlShortCuts = New DevExpress.XtraEditors.PanelControl
        Me.gbColumn = New DevExpress.XtraEditors.GroupControl
        Me.chkNullable = New DevExpress.XtraEditors.CheckEdit
        Me.btnColumnApply = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtColumnDescription = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtColumnName = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtDataLength = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtDataType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.gbTable = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnTableApply = New DevExpress.XtraEditors.SimpleButton
        Me.txtIdentityColumn = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtTableDescription = New DevExpress.XtraEditors.TextEdit
        Me.txtTableName = New DevExpress.XtraEditors.TextEdit
        Me.tlScheme = New DevExpress.XtraTreeList.TreeList
        Me.TreeListBand1 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListBand2 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.chkPrimery = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.TreeListBand3 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListBand4 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListBand5 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListBand6 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListBand7 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListBand8 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.chkNull = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.TreeListBand9 = New DevExpress.XtraTreeList.Columns.TreeListBand
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        ' The timer is owned by components. Its Enabled property is set to True further down and
        ' no Interval is set, so it ticks at the WinForms default of 100 ms once the message loop
        ' runs.
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        ' Each BeginInit and SuspendLayout here is matched by an EndInit or ResumeLayout near the
        ' end of this method. Between the two, property changes are held back, so the order in
        ' which properties are set does not trigger a layout pass or validation. A control added
        ' without both calls is initialised one property at a time instead.
        CType(Me.rbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout is suspended on each container that gets children in this method, so adding the
        ' children does not re-arrange the container after every Add.
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupNewTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupNewColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pupSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pnlShortCuts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShortCuts.SuspendLayout()
        CType(Me.gbColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbColumn.SuspendLayout()
        CType(Me.chkNullable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumnDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumnName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTable.SuspendLayout()
        CType(Me.txtIdentityColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTableDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlScheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbMain
        '
        Me.rbMain.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        ' The Id of the built-in expand/collapse item is 0, so the ribbon's own items start
        ' numbering at 1 (bbiNewProject).
        Me.rbMain.ExpandCollapseItem.Id = 0
        ' Every bar item linked anywhere on this ribbon must be in this collection. That includes
        ' items that appear only in the pupSave, pupNewTable, pupNewColumn and pupSQL popups, and
        ' the status bar items. A link to an item missing from this list has no manager to draw
        ' it. The order here does not affect where items appear.
        Me.rbMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbMain.ExpandCollapseItem, Me.bbiNewProject, Me.bbiOpen, Me.bbiSaveProject, Me.bbiSavePup, Me.bbiSaveAsPup, Me.bbiInfo, Me.bbiNewTable, Me.bbiEditTable, Me.bbiImport, Me.bbiDeleteTable, Me.bbiAddColumn, Me.bbiEditColumn, Me.bbiDeleteColumn, Me.bbiSortTable, Me.bbiReportAll, Me.bbiReportSelected, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.bbiCodesVB, Me.bbiHelpModule, Me.BarButtonItem20, Me.bbiDrop, Me.bbiDropAndCreate, Me.bbiNewTablePup, Me.bbiInsertTable, Me.bbiNewColumnPup, Me.bbiInsertColumnPup, Me.BarButtonItem31, Me.BarButtonItem32, Me.beiProgressAction, Me.bbiProjectPath, Me.rgbiSkins, Me.bbiDetails, Me.bbiColumnDetails, Me.bbiReloadObjects, Me.bbiScheme, Me.bbiCreateSql, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.bbiClose})
        Me.rbMain.Location = New System.Drawing.Point(0, 0)
        ' MaxItemId must stay above every Id given to a bar item in this ribbon. The largest in
        ' use is 52, on bbiClose, so the next new item gets 53. Ids need not be contiguous, and
        ' gaps such as 4, 7 and 19 are allowed. Two items with the same Id confuse how the ribbon
        ' saves and restores its layout.
        Me.rbMain.MaxItemId = 53
        Me.rbMain.Name = "rbMain"
        ' The order of this array is the order of the ribbon tabs, left to right in a
        ' left-to-right layout.
        Me.rbMain.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage5, Me.RibbonPage4, Me.RibbonPage6})
        ' The progress bar editor is registered with the ribbon so that beiProgressAction can use
        ' it as its Edit.
        Me.rbMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
        ' The MacOffice style changes the look of the application button and page headers, and
        ' affects how the quick access toolbar is placed.
        Me.rbMain.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.rbMain.Size = New System.Drawing.Size(959, 147)
        ' The link between ribbon and status bar is set from both sides: here, in
        ' RibbonStatusBar.Ribbon, and in the form's StatusBar property. The status bar items draw
        ' with the ribbon's look only when all three agree.
        Me.rbMain.StatusBar = Me.RibbonStatusBar
        ' The quick access toolbar links bbiSavePup, not bbiSaveProject. One click saves directly
        ' instead of opening the pupSave drop-down first.
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiNewProject)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiOpen)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiSavePup)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiCodesVB)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiReportAll)
        Me.rbMain.Toolbar.ItemLinks.Add(Me.bbiCreateSql)
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Yellow
        ' The client control must be a child of the backstage view and also be
        ' BackstageViewTabItem1.ContentControl. If either is missing, the tab opens with no
        ' content.
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Items.Add(Me.btnNew)
        Me.BackstageViewControl1.Items.Add(Me.btnOpen)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Items.Add(Me.bbiAbout)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.btnExit)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(261, 66)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        ' The backstage view has to name its ribbon, and the ribbon names this control as its
        ' ApplicationButtonDropDownControl. The application button opens this view only when both
        ' sides are set.
        Me.BackstageViewControl1.Ribbon = Me.rbMain
        ' SelectedTab and SelectedTabIndex must name the same item, and BackstageViewTabItem1 also
        ' sets Selected = True.
        Me.BackstageViewControl1.SelectedTab = Me.BackstageViewTabItem1
        ' SelectedTabIndex counts every entry in Items, separators included. The entries are 0
        ' btnNew, 1 btnOpen, 2 BackstageViewItemSeparator1 and 3 BackstageViewTabItem1. Reordering
        ' the Items.Add calls above changes this index, and it must keep pointing at the same item
        ' as SelectedTab.
        Me.BackstageViewControl1.SelectedTabIndex = 3
        Me.BackstageViewControl1.Size = New System.Drawing.Size(569, 341)
        Me.BackstageViewControl1.TabIndex = 10
        Me.BackstageViewControl1.Text = "BackstageViewControl1"
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.LayoutControl2)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(161, 63)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(407, 277)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl2.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl2.Controls.Add(Me.SimpleButton1)
        ' LayoutControl2 fills the backstage client control. Its 407 x 277 size matches that
        ' control's size.
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        ' OptionsPrint appearances apply only when the layout is printed or exported, not to how
        ' it looks on screen.
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(407, 277)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = resources.GetString("MemoEdit1.EditValue")
        ' The memo's starting text comes from the resource file under "MemoEdit1.EditValue", not
        ' from a literal in this method.
        Me.MemoEdit1.Location = New System.Drawing.Point(12, 28)
        ' Setting MenuManager to rbMain makes the editor's context menu draw with the ribbon's
        ' look.
        Me.MemoEdit1.MenuManager = Me.rbMain
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Size = New System.Drawing.Size(383, 211)
        ' StyleController ties the memo's and buttons' look to LayoutControl2, so appearance set
        ' on that control applies here.
        Me.MemoEdit1.StyleController = Me.LayoutControl2
        Me.MemoEdit1.TabIndex = 4
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(212, 243)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(105, 22)
        Me.SimpleButton2.StyleController = Me.LayoutControl2
        ' Both buttons have TabIndex 0, so the order in which Tab reaches them follows their
        ' position in the Controls collection.
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = "تنزيل التحديثات"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(321, 243)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(74, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl2
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "موافق"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        ' With the borders hidden, this option still keeps the group's 10-pixel indent. That
        ' indent is why the 407 x 277 group holds items only 387 x 257, and why MemoEdit1 starts
        ' at x = 12.
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        ' The item sizes add up to the group's client area. LayoutControlItem5 is 387 x 231. Below
        ' it, EmptySpaceItem1 (200) + LayoutControlItem7 (109) + LayoutControlItem6 (78) = 387
        ' across and 26 high. 231 + 26 = 257, which is the 277 height of the group less a 10-pixel
        ' indent at the top and bottom.
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(407, 277)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.MemoEdit1
        Me.LayoutControlItem5.CustomizationFormText = "تفاصيل:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(387, 231)
        Me.LayoutControlItem5.Text = "تفاصيل:"
        ' The caption sits above the memo, which is why the memo starts at y = 28 instead of 12.
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        ' TextSize gives a 91 x 13 caption area. A longer caption than this would be cut off
        ' unless the size is changed.
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(309, 231)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(78, 26)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(200, 231)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        ' The empty space item takes up the 200 pixels left of the two buttons, so the buttons sit
        ' at the right end of the row.
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 231)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(200, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnNew
        '
        Me.btnNew.Caption = "جديد"
        ' The icon is loaded from the resource file under the control's name plus ".Glyph", and
        ' items with LargeGlyph use ".LargeGlyph" the same way.
        Me.btnNew.Glyph = CType(resources.GetObject("btnNew.Glyph"), System.Drawing.Image)
        Me.btnNew.Name = "btnNew"
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "فتح ..."
        Me.btnOpen.Glyph = CType(resources.GetObject("btnOpen.Glyph"), System.Drawing.Image)
        Me.btnOpen.Name = "btnOpen"
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "معلومات"
        ' LayoutControl2, with MemoEdit1 and the two buttons, is shown only while this tab is the
        ' selected backstage tab.
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Glyph = CType(resources.GetObject("BackstageViewTabItem1.Glyph"), System.Drawing.Image)
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.Selected = True
        '
        'bbiAbout
        '
        Me.bbiAbout.Caption = "استفسارات"
        Me.bbiAbout.Glyph = CType(resources.GetObject("bbiAbout.Glyph"), System.Drawing.Image)
        Me.bbiAbout.Name = "bbiAbout"
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'btnExit
        '
        Me.btnExit.Caption = "الخروج"
        Me.btnExit.Glyph = CType(resources.GetObject("btnExit.Glyph"), System.Drawing.Image)
        Me.btnExit.Name = "btnExit"
        '
        'bbiNewProject
        '
        Me.bbiNewProject.Caption = "جديد"
        Me.bbiNewProject.Glyph = CType(resources.GetObject("bbiNewProject.Glyph"), System.Drawing.Image)
        Me.bbiNewProject.Id = 1
        Me.bbiNewProject.LargeGlyph = CType(resources.GetObject("bbiNewProject.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewProject.Name = "bbiNewProject"
        '
        'bbiOpen
        '
        Me.bbiOpen.Caption = "فتح ..."
        Me.bbiOpen.Glyph = CType(resources.GetObject("bbiOpen.Glyph"), System.Drawing.Image)
        Me.bbiOpen.Id = 2
        Me.bbiOpen.LargeGlyph = CType(resources.GetObject("bbiOpen.LargeGlyph"), System.Drawing.Image)
        Me.bbiOpen.Name = "bbiOpen"
        '
        'bbiSaveProject
        '
        Me.bbiSaveProject.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiSaveProject.Caption = "حفظ"
        Me.bbiSaveProject.Description = "حفظ مشروع تصميم القاعدة"
        ' With ButtonStyle DropDown, the arrow part of the button opens pupSave. That popup holds
        ' bbiSavePup and bbiSaveAsPup, and both must also be in rbMain.Items.
        Me.bbiSaveProject.DropDownControl = Me.pupSave
        Me.bbiSaveProject.Glyph = CType(resources.GetObject("bbiSaveProject.Glyph"), System.Drawing.Image)
        Me.bbiSaveProject.Id = 3
        Me.bbiSaveProject.LargeGlyph = CType(resources.GetObject("bbiSaveProject.LargeGlyph"), System.Drawing.Image)
        Me.bbiSaveProject.Name = "bbiSaveProject"
        '
        'pupSave
        '
        Me.pupSave.ItemLinks.Add(Me.bbiSavePup)
        Me.pupSave.ItemLinks.Add(Me.bbiSaveAsPup)
        Me.pupSave.Name = "pupSave"
        ' A popup menu draws its links through the ribbon it is attached to. pupNewTable,
        ' pupNewColumn and pupSQL set the same Ribbon property for that reason.
        Me.pupSave.Ribbon = Me.rbMain
        Me.pupSave.ShowNavigationHeader = DevExpress.Utils.DefaultBoolean.[True]
        '
        'bbiSavePup
        '
        Me.bbiSavePup.Caption = "حفظ"
        ' All popup-menu items share this one category GUID, which groups them together in the
        ' ribbon's design-time customisation. It has no effect on what they do when clicked.
        Me.bbiSavePup.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiSavePup.Glyph = CType(resources.GetObject("bbiSavePup.Glyph"), System.Drawing.Image)
        Me.bbiSavePup.Id = 5
        Me.bbiSavePup.LargeGlyph = CType(resources.GetObject("bbiSavePup.LargeGlyph"), System.Drawing.Image)
        Me.bbiSavePup.Name = "bbiSavePup"
        '
        'bbiSaveAsPup
        '
        Me.bbiSaveAsPup.Caption = "حفظ باسم ..."
        Me.bbiSaveAsPup.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiSaveAsPup.Glyph = CType(resources.GetObject("bbiSaveAsPup.Glyph"), System.Drawing.Image)
        Me.bbiSaveAsPup.Id = 6
        Me.bbiSaveAsPup.LargeGlyph = CType(resources.GetObject("bbiSaveAsPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiSaveAsPup.Name = "bbiSaveAsPup"
        '
        'bbiInfo
        '
        Me.bbiInfo.Caption = "تفضيلات"
        Me.bbiInfo.Glyph = CType(resources.GetObject("bbiInfo.Glyph"), System.Drawing.Image)
        Me.bbiInfo.Id = 8
        Me.bbiInfo.LargeGlyph = CType(resources.GetObject("bbiInfo.LargeGlyph"), System.Drawing.Image)
        Me.bbiInfo.Name = "bbiInfo"
        ' Large shows the item with its LargeGlyph and caption below it. Items that do not set
        ' RibbonStyle use the ribbon's automatic sizing.
        Me.bbiInfo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiNewTable
        '
        Me.bbiNewTable.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiNewTable.Caption = "جدول جديد..."
        Me.bbiNewTable.DropDownControl = Me.pupNewTable
        Me.bbiNewTable.Glyph = CType(resources.GetObject("bbiNewTable.Glyph"), System.Drawing.Image)
        Me.bbiNewTable.Id = 9
        Me.bbiNewTable.LargeGlyph = CType(resources.GetObject("bbiNewTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewTable.Name = "bbiNewTable"
        Me.bbiNewTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'pupNewTable
        '
        Me.pupNewTable.ItemLinks.Add(Me.bbiNewTablePup)
        Me.pupNewTable.ItemLinks.Add(Me.bbiInsertTable)
        Me.pupNewTable.Name = "pupNewTable"
        Me.pupNewTable.Ribbon = Me.rbMain
        '
        'bbiNewTablePup
        '
        Me.bbiNewTablePup.Caption = "جدول جديد"
        Me.bbiNewTablePup.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiNewTablePup.Glyph = CType(resources.GetObject("bbiNewTablePup.Glyph"), System.Drawing.Image)
        Me.bbiNewTablePup.Id = 35
        Me.bbiNewTablePup.LargeGlyph = CType(resources.GetObject("bbiNewTablePup.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewTablePup.Name = "bbiNewTablePup"
        '
        'bbiInsertTable
        '
        Me.bbiInsertTable.Caption = "إدراج جدول"
        Me.bbiInsertTable.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiInsertTable.Glyph = CType(resources.GetObject("bbiInsertTable.Glyph"), System.Drawing.Image)
        Me.bbiInsertTable.Id = 36
        Me.bbiInsertTable.LargeGlyph = CType(resources.GetObject("bbiInsertTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiInsertTable.Name = "bbiInsertTable"
        '
        'bbiEditTable
        '
        Me.bbiEditTable.Caption = "تحرير الجدول"
        Me.bbiEditTable.Glyph = CType(resources.GetObject("bbiEditTable.Glyph"), System.Drawing.Image)
        Me.bbiEditTable.Id = 10
        Me.bbiEditTable.LargeGlyph = CType(resources.GetObject("bbiEditTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiEditTable.Name = "bbiEditTable"
        Me.bbiEditTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiImport
        '
        Me.bbiImport.Caption = "استخراج"
        Me.bbiImport.Glyph = CType(resources.GetObject("bbiImport.Glyph"), System.Drawing.Image)
        Me.bbiImport.Id = 11
        Me.bbiImport.LargeGlyph = CType(resources.GetObject("bbiImport.LargeGlyph"), System.Drawing.Image)
        Me.bbiImport.Name = "bbiImport"
        Me.bbiImport.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ' bbiImport is linked into rpgDetails but hidden. bbiSortTable and BarButtonItem20 are set
        ' up the same way. A hidden item shows and responds only after its Visibility is changed
        ' at run time.
        Me.bbiImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiDeleteTable
        '
        Me.bbiDeleteTable.Caption = "حذف الجدول"
        Me.bbiDeleteTable.Glyph = CType(resources.GetObject("bbiDeleteTable.Glyph"), System.Drawing.Image)
        Me.bbiDeleteTable.Id = 12
        Me.bbiDeleteTable.LargeGlyph = CType(resources.GetObject("bbiDeleteTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiDeleteTable.Name = "bbiDeleteTable"
        Me.bbiDeleteTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiAddColumn
        '
        Me.bbiAddColumn.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiAddColumn.Caption = "عمود جديد..."
        Me.bbiAddColumn.DropDownControl = Me.pupNewColumn
        Me.bbiAddColumn.Glyph = CType(resources.GetObject("bbiAddColumn.Glyph"), System.Drawing.Image)
        Me.bbiAddColumn.Id = 13
        Me.bbiAddColumn.LargeGlyph = CType(resources.GetObject("bbiAddColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiAddColumn.Name = "bbiAddColumn"
        Me.bbiAddColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'pupNewColumn
        '
        Me.pupNewColumn.ItemLinks.Add(Me.bbiNewColumnPup)
        Me.pupNewColumn.ItemLinks.Add(Me.bbiInsertColumnPup)
        Me.pupNewColumn.Name = "pupNewColumn"
        Me.pupNewColumn.Ribbon = Me.rbMain
        '
        'bbiNewColumnPup
        '
        Me.bbiNewColumnPup.Caption = "عمود جديد..."
        Me.bbiNewColumnPup.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiNewColumnPup.Glyph = CType(resources.GetObject("bbiNewColumnPup.Glyph"), System.Drawing.Image)
        Me.bbiNewColumnPup.Id = 37
        Me.bbiNewColumnPup.LargeGlyph = CType(resources.GetObject("bbiNewColumnPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiNewColumnPup.Name = "bbiNewColumnPup"
        '
        'bbiInsertColumnPup
        '
        Me.bbiInsertColumnPup.Caption = "إدراج عمود"
        Me.bbiInsertColumnPup.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.bbiInsertColumnPup.Glyph = CType(resources.GetObject("bbiInsertColumnPup.Glyph"), System.Drawing.Image)
        Me.bbiInsertColumnPup.Id = 38
        Me.bbiInsertColumnPup.LargeGlyph = CType(resources.GetObject("bbiInsertColumnPup.LargeGlyph"), System.Drawing.Image)
        Me.bbiInsertColumnPup.Name = "bbiInsertColumnPup"
        '
        'bbiEditColumn
        '
        Me.bbiEditColumn.Caption = "تحرير ..."
        Me.bbiEditColumn.Glyph = CType(resources.GetObject("bbiEditColumn.Glyph"), System.Drawing.Image)
        Me.bbiEditColumn.Id = 14
        Me.bbiEditColumn.LargeGlyph = CType(resources.GetObject("bbiEditColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiEditColumn.Name = "bbiEditColumn"
        Me.bbiEditColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiDeleteColumn
        '
        Me.bbiDeleteColumn.Caption = "حذف العمود"
        Me.bbiDeleteColumn.Glyph = CType(resources.GetObject("bbiDeleteColumn.Glyph"), System.Drawing.Image)
        Me.bbiDeleteColumn.Id = 15
        Me.bbiDeleteColumn.LargeGlyph = CType(resources.GetObject("bbiDeleteColumn.LargeGlyph"), System.Drawing.Image)
        Me.bbiDeleteColumn.Name = "bbiDeleteColumn"
        Me.bbiDeleteColumn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiSortTable
        '
        Me.bbiSortTable.Caption = "ترتيب الأعمدة"
        Me.bbiSortTable.Glyph = CType(resources.GetObject("bbiSortTable.Glyph"), System.Drawing.Image)
        Me.bbiSortTable.Id = 16
        Me.bbiSortTable.LargeGlyph = CType(resources.GetObject("bbiSortTable.LargeGlyph"), System.Drawing.Image)
        Me.bbiSortTable.Name = "bbiSortTable"
        Me.bbiSortTable.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.bbiSortTable.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiReportAll
        '
        Me.bbiReportAll.Caption = "كل الجداول"
        Me.bbiReportAll.Glyph = CType(resources.GetObject("bbiReportAll.Glyph"), System.Drawing.Image)
        Me.bbiReportAll.Id = 17
        Me.bbiReportAll.LargeGlyph = CType(resources.GetObject("bbiReportAll.LargeGlyph"), System.Drawing.Image)
        Me.bbiReportAll.Name = "bbiReportAll"
        Me.bbiReportAll.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiReportSelected
        '
        Me.bbiReportSelected.Caption = "الجدول المختار"
        Me.bbiReportSelected.Glyph = CType(resources.GetObject("bbiReportSelected.Glyph"), System.Drawing.Image)
        Me.bbiReportSelected.Id = 18
        Me.bbiReportSelected.LargeGlyph = CType(resources.GetObject("bbiReportSelected.LargeGlyph"), System.Drawing.Image)
        Me.bbiReportSelected.Name = "bbiReportSelected"
        Me.bbiReportSelected.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "جدول تقرير"
        Me.BarButtonItem13.Id = 20
        Me.BarButtonItem13.Name = "BarButtonItem13"
        Me.BarButtonItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "جدول التقرير"
        Me.BarButtonItem14.Id = 21
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "جدول التقرير"
        Me.BarButtonItem15.Id = 22
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiCodesVB
        '
        Me.bbiCodesVB.Caption = "ملفات VB"
        Me.bbiCodesVB.Glyph = CType(resources.GetObject("bbiCodesVB.Glyph"), System.Drawing.Image)
        Me.bbiCodesVB.Id = 23
        Me.bbiCodesVB.LargeGlyph = CType(resources.GetObject("bbiCodesVB.LargeGlyph"), System.Drawing.Image)
        Me.bbiCodesVB.Name = "bbiCodesVB"
        Me.bbiCodesVB.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiHelpModule
        '
        Me.bbiHelpModule.Caption = "تعليمات الوحدة"
        Me.bbiHelpModule.Glyph = CType(resources.GetObject("bbiHelpModule.Glyph"), System.Drawing.Image)
        Me.bbiHelpModule.Id = 25
        Me.bbiHelpModule.LargeGlyph = CType(resources.GetObject("bbiHelpModule.LargeGlyph"), System.Drawing.Image)
        Me.bbiHelpModule.Name = "bbiHelpModule"
        Me.bbiHelpModule.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "إضافة بيانات"
        Me.BarButtonItem20.Glyph = CType(resources.GetObject("BarButtonItem20.Glyph"), System.Drawing.Image)
        Me.BarButtonItem20.Id = 27
        Me.BarButtonItem20.LargeGlyph = CType(resources.GetObject("BarButtonItem20.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiDrop
        '
        Me.bbiDrop.Caption = "مسح"
        Me.bbiDrop.Glyph = CType(resources.GetObject("bbiDrop.Glyph"), System.Drawing.Image)
        Me.bbiDrop.Id = 28
        Me.bbiDrop.LargeGlyph = CType(resources.GetObject("bbiDrop.LargeGlyph"), System.Drawing.Image)
        Me.bbiDrop.Name = "bbiDrop"
        Me.bbiDrop.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiDropAndCreate
        '
        Me.bbiDropAndCreate.Caption = "مسح وإنشاء"
        Me.bbiDropAndCreate.Glyph = CType(resources.GetObject("bbiDropAndCreate.Glyph"), System.Drawing.Image)
        Me.bbiDropAndCreate.Id = 29
        Me.bbiDropAndCreate.LargeGlyph = CType(resources.GetObject("bbiDropAndCreate.LargeGlyph"), System.Drawing.Image)
        Me.bbiDropAndCreate.Name = "bbiDropAndCreate"
        Me.bbiDropAndCreate.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "تنفيذ"
        Me.BarButtonItem31.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        ' BarButtonItem31 and BarButtonItem32 are linked only into pupSQL.
        Me.BarButtonItem31.Id = 39
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "إلغاء"
        Me.BarButtonItem32.CategoryGuid = New System.Guid("92245190-a19b-4f4b-92ee-2d108be47470")
        Me.BarButtonItem32.Id = 40
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'beiProgressAction
        '
        Me.beiProgressAction.Caption = "beiProgressAction"
        ' beiProgressAction displays a value through RepositoryItemProgressBar1. The bar's
        ' position is whatever value is set on the item's EditValue.
        Me.beiProgressAction.Edit = Me.RepositoryItemProgressBar1
        Me.beiProgressAction.Id = 41
        Me.beiProgressAction.Name = "beiProgressAction"
        ' Width 150 is the pixel width of the bar in the status bar.
        Me.beiProgressAction.Width = 150
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        ' ShowTitle draws the current value as text over the bar.
        Me.RepositoryItemProgressBar1.ShowTitle = True
        '
        'bbiProjectPath
        '
        Me.bbiProjectPath.Caption = "bbiProjectPath"
        ' The status bar shows this caption as it stands until it is replaced at run time.
        Me.bbiProjectPath.Id = 42
        Me.bbiProjectPath.Name = "bbiProjectPath"
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "Skins"
        ' The skin gallery lists the skins that are registered. dlfSkin turns on the bonus skins,
        ' so they can appear here too.
        Me.rgbiSkins.Id = 43
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        'bbiDetails
        '
        Me.bbiDetails.Id = 44
        ' bbiDetails and bbiColumnDetails have no caption, so they show nothing in the status bar
        ' until text is assigned at run time.
        Me.bbiDetails.Name = "bbiDetails"
        '
        'bbiColumnDetails
        '
        Me.bbiColumnDetails.Id = 45
        Me.bbiColumnDetails.Name = "bbiColumnDetails"
        '
        'bbiReloadObjects
        '
        Me.bbiReloadObjects.Caption = "تحديث"
        Me.bbiReloadObjects.Glyph = CType(resources.GetObject("bbiReloadObjects.Glyph"), System.Drawing.Image)
        Me.bbiReloadObjects.Id = 46
        Me.bbiReloadObjects.LargeGlyph = CType(resources.GetObject("bbiReloadObjects.LargeGlyph"), System.Drawing.Image)
        Me.bbiReloadObjects.Name = "bbiReloadObjects"
        Me.bbiReloadObjects.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiScheme
        '
        Me.bbiScheme.Caption = "مخطط الجدول"
        Me.bbiScheme.Glyph = CType(resources.GetObject("bbiScheme.Glyph"), System.Drawing.Image)
        Me.bbiScheme.Id = 47
        Me.bbiScheme.LargeGlyph = CType(resources.GetObject("bbiScheme.LargeGlyph"), System.Drawing.Image)
        Me.bbiScheme.Name = "bbiScheme"
        Me.bbiScheme.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiCreateSql
        '
        Me.bbiCreateSql.Caption = "SQL عبارات"
        Me.bbiCreateSql.Glyph = CType(resources.GetObject("bbiCreateSql.Glyph"), System.Drawing.Image)
        Me.bbiCreateSql.Id = 48
        Me.bbiCreateSql.LargeGlyph = CType(resources.GetObject("bbiCreateSql.LargeGlyph"), System.Drawing.Image)
        Me.bbiCreateSql.Name = "bbiCreateSql"
        Me.bbiCreateSql.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "كل الجداول"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 49
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "الجدول المحدد"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 50
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "فقط الجدول"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 51
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "إغلاق"
        Me.bbiClose.Glyph = CType(resources.GetObject("bbiClose.Glyph"), System.Drawing.Image)
        Me.bbiClose.Id = 52
        Me.bbiClose.LargeGlyph = CType(resources.GetObject("bbiClose.LargeGlyph"), System.Drawing.Image)
        Me.bbiClose.Name = "bbiClose"
        Me.bbiClose.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpgDetails, Me.rpgTables, Me.rpgColumns})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "الرئيسية"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiNewProject)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiOpen)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiSaveProject)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiClose)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "مشروع"
        '
        'rpgDetails
        '
        Me.rpgDetails.Enabled = False
        ' rpgDetails, rpgTables and rpgColumns start disabled, and every item linked in them is
        ' unusable until the group's Enabled is set to True at run time.
        Me.rpgDetails.ItemLinks.Add(Me.bbiInfo)
        Me.rpgDetails.ItemLinks.Add(Me.bbiImport)
        Me.rpgDetails.ItemLinks.Add(Me.bbiReloadObjects)
        Me.rpgDetails.Name = "rpgDetails"
        Me.rpgDetails.ShowCaptionButton = False
        Me.rpgDetails.Text = "تفاصيل"
        '
        'rpgTables
        '
        Me.rpgTables.Enabled = False
        Me.rpgTables.ItemLinks.Add(Me.bbiNewTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiEditTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiDeleteTable)
        Me.rpgTables.ItemLinks.Add(Me.bbiSortTable)
        Me.rpgTables.Name = "rpgTables"
        Me.rpgTables.ShowCaptionButton = False
        Me.rpgTables.Text = "الجداول"
        '
        'rpgColumns
        '
        Me.rpgColumns.Enabled = False
        Me.rpgColumns.ItemLinks.Add(Me.bbiAddColumn)
        Me.rpgColumns.ItemLinks.Add(Me.bbiEditColumn)
        Me.rpgColumns.ItemLinks.Add(Me.bbiDeleteColumn)
        Me.rpgColumns.Name = "rpgColumns"
        Me.rpgColumns.ShowCaptionButton = False
        Me.rpgColumns.Text = "الأعمدة"
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgVBNet, Me.rpgSQL})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "ملفات"
        '
        'rpgVBNet
        '
        Me.rpgVBNet.ItemLinks.Add(Me.bbiCodesVB)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiHelpModule)
        Me.rpgVBNet.ItemLinks.Add(Me.bbiScheme)
        Me.rpgVBNet.Name = "rpgVBNet"
        Me.rpgVBNet.ShowCaptionButton = False
        Me.rpgVBNet.Text = "VB.NET"
        '
        'rpgSQL
        '
        Me.rpgSQL.ItemLinks.Add(Me.bbiCreateSql)
        Me.rpgSQL.ItemLinks.Add(Me.BarButtonItem20)
        Me.rpgSQL.ItemLinks.Add(Me.bbiDrop)
        Me.rpgSQL.ItemLinks.Add(Me.bbiDropAndCreate)
        Me.rpgSQL.Name = "rpgSQL"
        Me.rpgSQL.ShowCaptionButton = False
        Me.rpgSQL.Text = "SQL"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.rpgReport, Me.RibbonPageGroup6})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "تقارير"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "اختصارات"
        ' RibbonPageGroup2 and RibbonPageGroup6 are hidden, so BarButtonItem1, BarButtonItem13,
        ' BarButtonItem14 and BarButtonItem15 have no visible link on any page.
        Me.RibbonPageGroup2.Visible = False
        '
        'rpgReport
        '
        Me.rpgReport.ItemLinks.Add(Me.bbiReportAll)
        Me.rpgReport.ItemLinks.Add(Me.bbiReportSelected)
        Me.rpgReport.ItemLinks.Add(Me.BarButtonItem2)
        Me.rpgReport.ItemLinks.Add(Me.BarButtonItem3)
        Me.rpgReport.Name = "rpgReport"
        Me.rpgReport.ShowCaptionButton = False
        Me.rpgReport.Text = "تقارير"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "قوالب"
        Me.RibbonPageGroup6.Visible = False
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10})
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "إعدادات"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.rgbiSkins)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        Me.RibbonPageGroup10.Text = "الواجهات"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.beiProgressAction)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiProjectPath)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiDetails)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bbiColumnDetails)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 520)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.rbMain
        Me.RibbonStatusBar.Size = New System.Drawing.Size(959, 29)
        '
        'pupSQL
        '
        Me.pupSQL.ItemLinks.Add(Me.BarButtonItem31)
        Me.pupSQL.ItemLinks.Add(Me.BarButtonItem32)
        ' pupSQL is not the DropDownControl of any item in this method, so it appears only when it
        ' is opened from code.
        Me.pupSQL.Name = "pupSQL"
        Me.pupSQL.Ribbon = Me.rbMain
        '
        'dlfSkin
        '
        Me.dlfSkin.EnableBonusSkins = True
        ' This sets the application-wide default skin. Picking an entry in rgbiSkins replaces it
        ' while the program runs.
        Me.dlfSkin.LookAndFeel.SkinName = "DevExpress Style"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = System.Windows.Forms.AnchorStyles.Left
        ' Anchor Left only keeps the buttons at their x positions in a panel whose size is fixed
        ' anyway.
        Me.btnMoveDown.Image = CType(resources.GetObject("btnMoveDown.Image"), System.Drawing.Image)
        Me.btnMoveDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnMoveDown.Location = New System.Drawing.Point(37, 4)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveDown.TabIndex = 0
        Me.btnMoveDown.ToolTip = "يتحرك العمود إلى تحت"
        Me.btnMoveDown.ToolTipTitle = "تحريك العمود"
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnPaste.Location = New System.Drawing.Point(103, 4)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(30, 30)
        Me.btnPaste.TabIndex = 0
        Me.btnPaste.ToolTip = "لصق العمود المنسوخ أو إدراج الجدول / العمود المنسوخ"
        Me.btnPaste.ToolTipTitle = "لصق"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnDelete.Location = New System.Drawing.Point(136, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(30, 30)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.ToolTip = "حذف الجدول/العمود المختار"
        Me.btnDelete.ToolTipTitle = "حذف"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnEdit.Location = New System.Drawing.Point(202, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(30, 30)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.ToolTip = "تفاصيل الجدول/العمود المختار"
        Me.btnEdit.ToolTipTitle = "تفاصيل"
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnInsert.Image = CType(resources.GetObject("btnInsert.Image"), System.Drawing.Image)
        Me.btnInsert.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnInsert.Location = New System.Drawing.Point(169, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(30, 30)
        Me.btnInsert.TabIndex = 0
        Me.btnInsert.ToolTip = "إدراج جدول/عمود جديد"
        Me.btnInsert.ToolTipTitle = "إدراج"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnCopy.Location = New System.Drawing.Point(70, 4)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(30, 30)
        Me.btnCopy.TabIndex = 0
        Me.btnCopy.ToolTip = "نسخ العمود "
        Me.btnCopy.ToolTipTitle = "نسخ"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMoveUp.Image = CType(resources.GetObject("btnMoveUp.Image"), System.Drawing.Image)
        Me.btnMoveUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        ' The seven buttons are 30 wide and placed at x = 4 + 33·k: MoveUp 4, MoveDown 37, Copy
        ' 70, Paste 103, Delete 136, Insert 169, Edit 202. That leaves a 3-pixel gap between
        ' buttons, and the last one ends at 232 inside the 237-wide panel. Inserting another
        ' button means shifting every later x by 33 and widening the panel.
        Me.btnMoveUp.Location = New System.Drawing.Point(4, 4)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.ToolTip = "يتحرك العمود إلى أعلى"
        Me.btnMoveUp.ToolTipTitle = "تحريك العمود"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.pnlShortCuts)
        Me.LayoutControl1.Controls.Add(Me.gbColumn)
        Me.LayoutControl1.Controls.Add(Me.gbTable)
        Me.LayoutControl1.Controls.Add(Me.tlScheme)
        ' LayoutControl1 fills the space the ribbon and status bar leave, and its 959 x 373 size
        ' matches the root group.
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControl1.Name = "LayoutControl1"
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
        Me.LayoutControl1.Size = New System.Drawing.Size(959, 373)
        Me.LayoutControl1.TabIndex = 7
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pnlShortCuts
        '
        Me.pnlShortCuts.Controls.Add(Me.btnDelete)
        Me.pnlShortCuts.Controls.Add(Me.btnPaste)
        Me.pnlShortCuts.Controls.Add(Me.btnEdit)
        Me.pnlShortCuts.Controls.Add(Me.btnMoveDown)
        Me.pnlShortCuts.Controls.Add(Me.btnInsert)
        Me.pnlShortCuts.Controls.Add(Me.btnMoveUp)
        Me.pnlShortCuts.Controls.Add(Me.btnCopy)
        ' The panel sits at (720, 296), which is 2 pixels right of and below its layout item at
        ' (718, 294).
        Me.pnlShortCuts.Location = New System.Drawing.Point(720, 296)
        ' Equal minimum and maximum sizes fix the panel at 237 x 38, so the layout control cannot
        ' stretch it when the form is resized. The buttons inside are placed by pixel position and
        ' do not reflow.
        Me.pnlShortCuts.MaximumSize = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.MinimumSize = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.Name = "pnlShortCuts"
        Me.pnlShortCuts.Size = New System.Drawing.Size(237, 38)
        Me.pnlShortCuts.TabIndex = 7
        '
        'gbColumn
        '
        Me.gbColumn.Controls.Add(Me.chkNullable)
        Me.gbColumn.Controls.Add(Me.btnColumnApply)
        Me.gbColumn.Controls.Add(Me.LabelControl6)
        Me.gbColumn.Controls.Add(Me.LabelControl5)
        Me.gbColumn.Controls.Add(Me.txtColumnDescription)
        Me.gbColumn.Controls.Add(Me.LabelControl7)
        Me.gbColumn.Controls.Add(Me.txtColumnName)
        Me.gbColumn.Controls.Add(Me.LabelControl4)
        Me.gbColumn.Controls.Add(Me.txtDataLength)
        Me.gbColumn.Controls.Add(Me.txtDataType)
        Me.gbColumn.Location = New System.Drawing.Point(720, 136)
        Me.gbColumn.MaximumSize = New System.Drawing.Size(237, 150)
        ' The column group's height is held at 156 by MinimumSize. The editors sit at y = 24, 50,
        ' 76 and 102, and the nullable check box and Apply button sit at about 128, so there is
        ' one 26-pixel row per field. Each new field row adds 26 to this height and to the layout
        ' item's 160.
        Me.gbColumn.MinimumSize = New System.Drawing.Size(237, 156)
        Me.gbColumn.Name = "gbColumn"
        Me.gbColumn.Size = New System.Drawing.Size(237, 156)
        Me.gbColumn.TabIndex = 6
        Me.gbColumn.Text = "العمود"
        '
        'chkNullable
        '
        Me.chkNullable.Location = New System.Drawing.Point(80, 130)
        ' As on MemoEdit1, this makes the editor's context menu use the ribbon's look.
        Me.chkNullable.MenuManager = Me.rbMain
        Me.chkNullable.Name = "chkNullable"
        Me.chkNullable.Properties.Caption = "قابل للإلغاء"
        Me.chkNullable.Size = New System.Drawing.Size(75, 19)
        Me.chkNullable.TabIndex = 6
        '
        'btnColumnApply
        '
        Me.btnColumnApply.Location = New System.Drawing.Point(157, 128)
        Me.btnColumnApply.Name = "btnColumnApply"
        Me.btnColumnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnColumnApply.TabIndex = 5
        Me.btnColumnApply.Text = "تطبيق"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(5, 79)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "طول البيانات"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "نوع البيانات"
        '
        'txtColumnDescription
        '
        Me.txtColumnDescription.Location = New System.Drawing.Point(80, 102)
        Me.txtColumnDescription.Name = "txtColumnDescription"
        Me.txtColumnDescription.Size = New System.Drawing.Size(152, 20)
        Me.txtColumnDescription.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(5, 105)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "الوصف"
        '
        'txtColumnName
        '
        Me.txtColumnName.Location = New System.Drawing.Point(80, 24)
        Me.txtColumnName.Name = "txtColumnName"
        Me.txtColumnName.Size = New System.Drawing.Size(152, 20)
        Me.txtColumnName.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "اسم العمود:"
        '
        'txtDataLength
        '
        Me.txtDataLength.Location = New System.Drawing.Point(80, 76)
        Me.txtDataLength.Name = "txtDataLength"
        ' Without this Combo button the editor shows no drop-down arrow. No Items are added to
        ' txtDataLength in this method, so its list starts empty.
        Me.txtDataLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataLength.Size = New System.Drawing.Size(152, 20)
        Me.txtDataLength.TabIndex = 2
        '
        'txtDataType
        '
        Me.txtDataType.Location = New System.Drawing.Point(80, 50)
        Me.txtDataType.Name = "txtDataType"
        Me.txtDataType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' These strings appear as written in the drop-down list. Their casing differs ("Int"
        ' beside "decimal", "nChar" beside "nvarchar"). "Varchar(Max)" and "nVarchar(Max)" carry
        ' the length in the type name itself, unlike "varchar" and "nvarchar".
        Me.txtDataType.Properties.Items.AddRange(New Object() {"Tinyint", "Smallint", "Int", "Bigint", "decimal", "numeric", "smallmoney", "bit", "Float", "real", "datetime", "Smalldatetime", "Time", "Date", "Char", "varchar", "Text", "Varchar(Max)", "nChar", "nvarchar", "nText", "nVarchar(Max)", "Binary", "varbinary", "Image", "Sql_Variant", "uniqueidentifier"})
        Me.txtDataType.Size = New System.Drawing.Size(152, 20)
        Me.txtDataType.TabIndex = 2
        '
        'gbTable
        '
        Me.gbTable.Controls.Add(Me.LabelControl3)
        Me.gbTable.Controls.Add(Me.LabelControl2)
        Me.gbTable.Controls.Add(Me.LabelControl1)
        Me.gbTable.Controls.Add(Me.btnTableApply)
        Me.gbTable.Controls.Add(Me.txtIdentityColumn)
        Me.gbTable.Controls.Add(Me.txtTableDescription)
        Me.gbTable.Controls.Add(Me.txtTableName)
        Me.gbTable.Location = New System.Drawing.Point(720, 2)
        ' Like pnlShortCuts, the table group is fixed at 237 x 130 by equal minimum and maximum
        ' sizes. Its editors sit at y = 24, 50 and 76, and the Apply button sits at 102, a
        ' 26-pixel step.
        Me.gbTable.MaximumSize = New System.Drawing.Size(237, 130)
        Me.gbTable.MinimumSize = New System.Drawing.Size(237, 130)
        Me.gbTable.Name = "gbTable"
        Me.gbTable.Size = New System.Drawing.Size(237, 130)
        Me.gbTable.TabIndex = 5
        Me.gbTable.Text = "الجدول"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 79)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "برقم تعريف"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "الوصف"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "اسم الجدول"
        '
        'btnTableApply
        '
        Me.btnTableApply.Location = New System.Drawing.Point(157, 102)
        Me.btnTableApply.Name = "btnTableApply"
        Me.btnTableApply.Size = New System.Drawing.Size(75, 23)
        Me.btnTableApply.TabIndex = 3
        Me.btnTableApply.Text = "تطبيق"
        '
        'txtIdentityColumn
        '
        Me.txtIdentityColumn.Location = New System.Drawing.Point(67, 76)
        Me.txtIdentityColumn.MenuManager = Me.rbMain
        Me.txtIdentityColumn.Name = "txtIdentityColumn"
        ' No Items are defined here for txtIdentityColumn, so its drop-down list starts empty.
        Me.txtIdentityColumn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIdentityColumn.Size = New System.Drawing.Size(165, 20)
        Me.txtIdentityColumn.TabIndex = 2
        '
        'txtTableDescription
        '
        Me.txtTableDescription.Location = New System.Drawing.Point(67, 50)
        Me.txtTableDescription.MenuManager = Me.rbMain
        Me.txtTableDescription.Name = "txtTableDescription"
        Me.txtTableDescription.Size = New System.Drawing.Size(165, 20)
        Me.txtTableDescription.TabIndex = 1
        '
        'txtTableName
        '
        Me.txtTableName.Location = New System.Drawing.Point(67, 24)
        Me.txtTableName.MenuManager = Me.rbMain
        Me.txtTableName.Name = "txtTableName"
        Me.txtTableName.Size = New System.Drawing.Size(165, 20)
        Me.txtTableName.TabIndex = 0
        '
        'tlScheme
        '
        Me.tlScheme.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlScheme.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.tlScheme.Appearance.EvenRow.Options.UseBackColor = True
        Me.tlScheme.Appearance.EvenRow.Options.UseForeColor = True
        Me.tlScheme.Appearance.EvenRow.Options.UseTextOptions = True
        ' Word wrap is set on even, odd and all rows, so long text grows a row taller instead of
        ' being cut off at the cell edge.
        Me.tlScheme.Appearance.EvenRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ' Odd rows are RGB (192, 255, 192) and even rows are RGB (255, 224, 192). The double CType
        ' only turns each literal into a Byte and back into an Integer, so every component stays
        ' within 0 to 255.
        Me.tlScheme.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlScheme.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.tlScheme.Appearance.OddRow.Options.UseBackColor = True
        Me.tlScheme.Appearance.OddRow.Options.UseForeColor = True
        Me.tlScheme.Appearance.OddRow.Options.UseTextOptions = True
        Me.tlScheme.Appearance.OddRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tlScheme.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.tlScheme.Appearance.Row.Options.UseFont = True
        Me.tlScheme.Appearance.Row.Options.UseTextOptions = True
        Me.tlScheme.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ' Only the top-level bands are listed here. TreeListBand4, TreeListBand6 and TreeListBand8
        ' are children of TreeListBand3, TreeListBand5 and TreeListBand7, and each top band's
        ' caption sits above its child band's caption. The columns are attached to the child
        ' bands, not to the top-level ones.
        Me.tlScheme.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand1, Me.TreeListBand2, Me.TreeListBand3, Me.TreeListBand5, Me.TreeListBand7, Me.TreeListBand9})
        Me.tlScheme.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn2, Me.TreeListColumn3, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9})
        Me.tlScheme.Font = New System.Drawing.Font("Tahoma", 9.25!)
        ' The tree sits at (2, 2) and measures 714 x 369 inside its 718 x 373 layout item, a
        ' 2-pixel margin on every side. gbTable at (720, 2), gbColumn at (720, 136) and
        ' pnlShortCuts at (720, 296) follow the same rule against their items at x = 718.
        Me.tlScheme.Location = New System.Drawing.Point(2, 2)
        Me.tlScheme.Name = "tlScheme"
        ' These two options let the user drag bands and columns under other bands at run time. The
        ' nesting set up in this method is only the starting arrangement.
        Me.tlScheme.OptionsCustomization.AllowChangeBandParent = True
        Me.tlScheme.OptionsCustomization.AllowChangeColumnParent = True
        ' With MultiSelect on, more than one node can be selected at once. Code that reads the
        ' selection has to handle several nodes, not just the focused one.
        Me.tlScheme.OptionsSelection.MultiSelect = True
        ' This setting lets a band stack its columns in rows. Any column with RowIndex = 1 is
        ' drawn under the column with RowIndex 0 in the same band. For example, TreeListColumn9
        ' sits under TreeListColumn4 in TreeListBand4. With this setting False, RowIndex is
        ' ignored and the columns line up side by side.
        Me.tlScheme.OptionsView.AllowBandColumnsMultiRow = True
        ' With HTML drawing on, band and column captions are read as simple HTML markup. A caption
        ' containing tag-like text is formatted, not shown literally.
        Me.tlScheme.OptionsView.AllowHtmlDrawHeaders = True
        ' The EvenRow and OddRow appearances set above take effect only while these two flags are
        ' True. Clearing either flag brings back the skin's default row colours, even though the
        ' appearance values are kept.
        Me.tlScheme.OptionsView.EnableAppearanceEvenRow = True
        Me.tlScheme.OptionsView.EnableAppearanceOddRow = True
        ' The two check editors must be registered in the tree list's own RepositoryItems before
        ' TreeListColumn2 and TreeListColumn7 can use them as ColumnEdit. Removing them from this
        ' list leaves those columns pointing at editors the tree list does not own.
        Me.tlScheme.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkPrimery, Me.chkNull})
        ' SelectImageList is indexed by each node's SelectImageIndex. ImageCollection1 holds index
        ' 0 "TinyChange.ico" and index 1 "logo2.ico", so only the values 0 and 1 map to an image.
        Me.tlScheme.SelectImageList = Me.ImageCollection1
        Me.tlScheme.Size = New System.Drawing.Size(714, 369)
        Me.tlScheme.TabIndex = 4
        '
        'TreeListBand1
        '
        Me.TreeListBand1.Caption = "اسم العمود"
        Me.TreeListBand1.Columns.Add(Me.TreeListColumn1)
        ' MinWidth 51 stops the user from dragging this band narrower than 51 pixels.
        ' TreeListBand4, TreeListBand6 and TreeListBand8 use the same limit.
        Me.TreeListBand1.MinWidth = 51
        Me.TreeListBand1.Name = "TreeListBand1"
        ' FixedWidth keeps the band at its set width when the tree is resized. TreeListBand3 and
        ' TreeListBand9 do not set it, so they take up any width the fixed bands leave.
        Me.TreeListBand1.OptionsBand.FixedWidth = True
        Me.TreeListBand1.Width = 158
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "اسم العمود"
        ' The FieldName of TreeListColumn1, TreeListColumn2 and TreeListColumn3 is the Arabic
        ' caption text. The other columns use their own control name ("TreeListColumn4" and so
        ' on). Code that finds a column by FieldName has to use these exact strings.
        Me.TreeListColumn1.FieldName = "اسم العمود"
        Me.TreeListColumn1.MinWidth = 51
        Me.TreeListColumn1.Name = "TreeListColumn1"
        ' All nine columns set AllowEdit False, AllowFocus False and ReadOnly True. The tree only
        ' displays the schema, and changes to a table or column are made through the gbTable and
        ' gbColumn panels.
        Me.TreeListColumn1.OptionsColumn.AllowEdit = False
        Me.TreeListColumn1.OptionsColumn.AllowFocus = False
        Me.TreeListColumn1.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn1.OptionsColumn.AllowSort = False
        Me.TreeListColumn1.OptionsColumn.ReadOnly = True
        Me.TreeListColumn1.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        Me.TreeListColumn1.Width = 158
        '
        'TreeListBand2
        '
        Me.TreeListBand2.Caption = "مفتاح رئيسي"
        Me.TreeListBand2.Columns.Add(Me.TreeListColumn2)
        Me.TreeListBand2.Name = "TreeListBand2"
        Me.TreeListBand2.OptionsBand.FixedWidth = True
        Me.TreeListBand2.Width = 90
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "مفتاح رئيسي"
        ' The column shows a check box from chkPrimery in place of plain text, so its cell values
        ' are read as Boolean.
        Me.TreeListColumn2.ColumnEdit = Me.chkPrimery
        Me.TreeListColumn2.FieldName = "مفتاح رئيسي"
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.OptionsColumn.AllowEdit = False
        Me.TreeListColumn2.OptionsColumn.AllowFocus = False
        Me.TreeListColumn2.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn2.OptionsColumn.AllowSort = False
        Me.TreeListColumn2.OptionsColumn.ReadOnly = True
        Me.TreeListColumn2.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 1
        Me.TreeListColumn2.Width = 90
        '
        'chkPrimery
        '
        Me.chkPrimery.AutoHeight = False
        ' AutoHeight False stops the check editor from setting the row height. Rows keep the
        ' height that comes from the 9.25-point row font.
        Me.chkPrimery.Name = "chkPrimery"
        '
        'TreeListBand3
        '
        Me.TreeListBand3.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand4})
        Me.TreeListBand3.Caption = "النوع"
        Me.TreeListBand3.Name = "TreeListBand3"
        Me.TreeListBand3.Width = 340
        '
        'TreeListBand4
        '
        Me.TreeListBand4.Caption = "أنواع البيانات"
        Me.TreeListBand4.Columns.Add(Me.TreeListColumn4)
        Me.TreeListBand4.Columns.Add(Me.TreeListColumn9)
        Me.TreeListBand4.MinWidth = 51
        Me.TreeListBand4.Name = "TreeListBand4"
        Me.TreeListBand4.Width = 340
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "النوع"
        Me.TreeListColumn4.FieldName = "TreeListColumn4"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.OptionsColumn.AllowEdit = False
        Me.TreeListColumn4.OptionsColumn.AllowFocus = False
        Me.TreeListColumn4.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn4.OptionsColumn.AllowSort = False
        Me.TreeListColumn4.OptionsColumn.ReadOnly = True
        Me.TreeListColumn4.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 2
        Me.TreeListColumn4.Width = 340
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "أنواع البيانات"
        Me.TreeListColumn9.FieldName = "TreeListColumn9"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.OptionsColumn.AllowEdit = False
        Me.TreeListColumn9.OptionsColumn.AllowFocus = False
        Me.TreeListColumn9.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn9.OptionsColumn.AllowSort = False
        Me.TreeListColumn9.OptionsColumn.ReadOnly = True
        Me.TreeListColumn9.OptionsColumn.ShowInExpressionEditor = False
        ' RowIndex 1 places this column on the second row of TreeListBand4, under TreeListColumn4.
        ' Each tree node therefore shows the data type on two lines rather than in two
        ' side-by-side cells.
        Me.TreeListColumn9.RowIndex = 1
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 3
        Me.TreeListColumn9.Width = 340
        '
        'TreeListBand5
        '
        Me.TreeListBand5.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand6})
        Me.TreeListBand5.Caption = "الطول"
        Me.TreeListBand5.Name = "TreeListBand5"
        Me.TreeListBand5.OptionsBand.FixedWidth = True
        Me.TreeListBand5.Width = 99
        '
        'TreeListBand6
        '
        Me.TreeListBand6.Caption = "طول البيانات"
        Me.TreeListBand6.Columns.Add(Me.TreeListColumn5)
        Me.TreeListBand6.Columns.Add(Me.TreeListColumn6)
        Me.TreeListBand6.MinWidth = 51
        Me.TreeListBand6.Name = "TreeListBand6"
        Me.TreeListBand6.OptionsBand.FixedWidth = True
        Me.TreeListBand6.Width = 99
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "طول البيانات"
        Me.TreeListColumn5.FieldName = "TreeListColumn5"
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.OptionsColumn.AllowEdit = False
        Me.TreeListColumn5.OptionsColumn.AllowFocus = False
        Me.TreeListColumn5.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn5.OptionsColumn.AllowSort = False
        Me.TreeListColumn5.OptionsColumn.ReadOnly = True
        Me.TreeListColumn5.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 4
        Me.TreeListColumn5.Width = 99
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "طول البيانات"
        Me.TreeListColumn6.FieldName = "TreeListColumn6"
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.OptionsColumn.AllowEdit = False
        Me.TreeListColumn6.OptionsColumn.AllowFocus = False
        Me.TreeListColumn6.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn6.OptionsColumn.AllowSort = False
        Me.TreeListColumn6.OptionsColumn.ReadOnly = True
        Me.TreeListColumn6.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn6.RowIndex = 1
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 5
        Me.TreeListColumn6.Width = 99
        '
        'TreeListBand7
        '
        Me.TreeListBand7.Bands.AddRange(New DevExpress.XtraTreeList.Columns.TreeListBand() {Me.TreeListBand8})
        Me.TreeListBand7.Caption = "غير مطلوب"
        Me.TreeListBand7.Name = "TreeListBand7"
        Me.TreeListBand7.OptionsBand.FixedWidth = True
        Me.TreeListBand7.Width = 66
        '
        'TreeListBand8
        '
        Me.TreeListBand8.Caption = "قابل للإلغاء"
        Me.TreeListBand8.Columns.Add(Me.TreeListColumn3)
        Me.TreeListBand8.Columns.Add(Me.TreeListColumn7)
        Me.TreeListBand8.MinWidth = 51
        Me.TreeListBand8.Name = "TreeListBand8"
        Me.TreeListBand8.Width = 90
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.AppearanceCell.Options.UseTextOptions = True
        ' Only this column centres its cell text. All other columns keep the default near-side
        ' alignment.
        Me.TreeListColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TreeListColumn3.Caption = "غير مطلوب"
        Me.TreeListColumn3.FieldName = "غير مطلوب"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.OptionsColumn.AllowEdit = False
        Me.TreeListColumn3.OptionsColumn.AllowFocus = False
        Me.TreeListColumn3.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn3.OptionsColumn.AllowSort = False
        Me.TreeListColumn3.OptionsColumn.ReadOnly = True
        Me.TreeListColumn3.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 6
        Me.TreeListColumn3.Width = 66
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "قابل للإلغاء"
        Me.TreeListColumn7.ColumnEdit = Me.chkNull
        Me.TreeListColumn7.FieldName = "TreeListColumn7"
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.OptionsColumn.AllowEdit = False
        Me.TreeListColumn7.OptionsColumn.AllowFocus = False
        Me.TreeListColumn7.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn7.OptionsColumn.AllowSort = False
        Me.TreeListColumn7.OptionsColumn.ReadOnly = True
        Me.TreeListColumn7.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn7.RowIndex = 1
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 7
        Me.TreeListColumn7.Width = 90
        '
        'chkNull
        '
        Me.chkNull.AutoHeight = False
        Me.chkNull.Name = "chkNull"
        '
        'TreeListBand9
        '
        Me.TreeListBand9.Caption = "ملاحظات"
        Me.TreeListBand9.Columns.Add(Me.TreeListColumn8)
        Me.TreeListBand9.Name = "TreeListBand9"
        Me.TreeListBand9.Width = 308
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.AppearanceCell.Options.UseTextOptions = True
        ' TreeListColumn8 wraps its cell text, so long remarks make the row taller instead of
        ' being cut off.
        Me.TreeListColumn8.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListColumn8.Caption = "ملاحظات"
        Me.TreeListColumn8.FieldName = "TreeListColumn8"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.OptionsColumn.AllowEdit = False
        Me.TreeListColumn8.OptionsColumn.AllowFocus = False
        Me.TreeListColumn8.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.TreeListColumn8.OptionsColumn.AllowSort = False
        Me.TreeListColumn8.OptionsColumn.ReadOnly = True
        Me.TreeListColumn8.OptionsColumn.ShowInExpressionEditor = False
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 8
        Me.TreeListColumn8.Width = 308
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        ' SetKeyName only gives names to images already loaded from ImageStream. It does not load
        ' files, and changing a name here does not change which picture sits at that index.
        Me.ImageCollection1.Images.SetKeyName(0, "TinyChange.ico")
        Me.ImageCollection1.Images.SetKeyName(1, "logo2.ico")
        '
        'Root
        '
        Me.Root.CustomizationFormText = "LayoutControlGroup1"
        ' The indent setting is kept on the root as well, but Padding 0 below overrides it, so the
        ' items start at the edge.
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        ' The four items fill the 959 x 373 root exactly. Across, the tree's item is 718 wide and
        ' the right-hand column is 241 wide (718 + 241 = 959). Down the right-hand column, the
        ' items are 134 + 160 + 79 = 373 high.
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "LayoutControlGroup1"
        ' Zero padding on the root is what lets the items start at (0, 0) and use the full 959
        ' width. Any padding here would make the item sizes above add up to more than the group.
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(959, 373)
        Me.Root.Text = "LayoutControlGroup1"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tlScheme
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(718, 373)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gbTable
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(718, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(241, 134)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.gbColumn
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(718, 134)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(241, 160)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pnlShortCuts
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(718, 294)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(241, 79)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'tmrTimer
        '
        Me.tmrTimer.Enabled = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' The sizes in this method are in pixels for a font averaging 6 x 13 per character. At run
        ' time WinForms scales them by the real font's metrics; at 7 x 15, for example, widths
        ' scale by 7/6 and heights by 15/13. Pixel-exact layouts such as pnlShortCuts then move
        ' together.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' The client height is split as 147 for the ribbon, plus 373 for LayoutControl1 (which
        ' starts at y = 147), plus 29 for the status bar (which starts at y = 520): 147 + 373 + 29
        ' = 549. If one of these sizes changes, the positions of the controls below it change too.
        Me.ClientSize = New System.Drawing.Size(959, 549)
        ' The order of these four Add calls decides docking, because WinForms docks controls from
        ' the last one in the collection back to the first. The ribbon docks first (at the top),
        ' then the status bar (at the bottom), then LayoutControl1 fills what is left. If
        ' LayoutControl1 were added after the ribbon, its Fill would be worked out before the
        ' ribbon took its strip, and the two would overlap. BackstageViewControl1 is added first,
        ' so it is frontmost and covers the rest when it is shown.
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.rbMain)
        ' The form icon is read from the resource key "$this.Icon", which belongs to the form
        ' itself rather than to any control.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        ' The user cannot shrink the form below 910 x 500. The starting client area is 959 x 549.
        Me.MinimumSize = New System.Drawing.Size(910, 500)
        Me.Name = "frmMain"
        ' Ribbon and StatusBar tie the RibbonForm's title bar and bottom edge to these controls.
        ' Without them the form draws an ordinary caption above the ribbon.
        Me.Ribbon = Me.rbMain
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "مصمم قاعدة بيانات"
        ' The EndInit calls mirror the BeginInit list at the top. A component that got BeginInit
        ' but no EndInit stays in its initialising state, and some of its settings never take
        ' effect.
        CType(Me.rbMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupNewTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupNewColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pupSQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pnlShortCuts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShortCuts.ResumeLayout(False)
        CType(Me.gbColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColumn.ResumeLayout(False)
        ' gbColumn and gbTable hold ordinary child controls. PerformLayout after
        ' ResumeLayout(False) lays those children out once, now that all their positions are set.
        Me.gbColumn.PerformLayout()
        CType(Me.chkNullable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumnDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumnName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTable.ResumeLayout(False)
        Me.gbTable.PerformLayout()
        CType(Me.txtIdentityColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTableDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTableName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlScheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) skips the immediate layout pass, and the PerformLayout that follows
        ' runs a single pass for the whole form after everything is initialised.
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
