Partial Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ReportDesigner))
        Me.XrDesignPanel1 = New DevExpress.XtraReports.UserDesigner.XRDesignPanel()
        Me.XrDesignBarManager1 = New DevExpress.XtraReports.UserDesigner.XRDesignBarManager(Me.components)
        Me.DesignBar1 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem81 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem89 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem82 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem90 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem83 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem91 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem87 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem88 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem84 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem85 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem86 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem92 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem93 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarReportTabButtonsListItem1 = New DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.XrBarToolbarsListItem1 = New DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarDockPanelsListItem2 = New DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandColorBarItem3 = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.CommandColorBarItem4 = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem51 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem52 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem53 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem54 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem55 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem56 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem57 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem59 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem60 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem61 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem62 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem63 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem64 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem58 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem10 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem65 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem66 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem67 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem68 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem11 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem69 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem70 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem71 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem72 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem12 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem73 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem74 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem75 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem76 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem13 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem77 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem78 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarSubItem14 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandBarItem79 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CommandBarItem80 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.DesignBar2 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.CommandBarItem1 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.cmdLoadSubreport = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdLoadParameters = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdScriptToClipboard = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdDataConnection = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAddDataSource = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem15 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonDisplayCS = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPDC2 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSDC2 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdEvraVanHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdOnlineHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.DesignBar3 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RecentlyUsedItemsComboBox2 = New DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox()
        Me.BarEditItem4 = New DevExpress.XtraBars.BarEditItem()
        Me.DesignRepositoryItemComboBox2 = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.BarSubItem16 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonIncreaseFont = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDecreaseFont = New DevExpress.XtraBars.BarButtonItem()
        Me.DesignBar4 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.DesignBar5 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.DesignBar6 = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.CommandBarItem94 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.XrZoomBarEditItem1 = New DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem()
        Me.DesignRepositoryItemComboBox3 = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.CommandBarItem95 = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.XrDesignDockManager1 = New DevExpress.XtraReports.UserDesigner.XRDesignDockManager(Me.components)
        Me.hideContainerBottom = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.GroupAndSortDockPanel1 = New DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel()
        Me.GroupAndSortDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.ErrorListDockPanel1 = New DevExpress.XtraReports.UserDesigner.ErrorListDockPanel()
        Me.ErrorListDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ReportExplorerDockPanel1 = New DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel()
        Me.ReportExplorerDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.FieldListDockPanel1 = New DevExpress.XtraReports.UserDesigner.FieldListDockPanel()
        Me.FieldListDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.PropertyGridDockPanel1 = New DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel()
        Me.PropertyGridDockPanel1_Container = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPDC = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.XrDesignPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrDesignBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecentlyUsedItemsComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DesignRepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DesignRepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrDesignDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerBottom.SuspendLayout()
        Me.panelContainer3.SuspendLayout()
        Me.GroupAndSortDockPanel1.SuspendLayout()
        Me.ErrorListDockPanel1.SuspendLayout()
        Me.panelContainer1.SuspendLayout()
        Me.panelContainer2.SuspendLayout()
        Me.ReportExplorerDockPanel1.SuspendLayout()
        Me.FieldListDockPanel1.SuspendLayout()
        Me.PropertyGridDockPanel1.SuspendLayout()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XrDesignPanel1
        '
        Me.XrDesignPanel1.AutoSize = True
        Me.XrDesignPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XrDesignPanel1.Location = New System.Drawing.Point(0, 115)
        Me.XrDesignPanel1.LookAndFeel.UseWindowsXPTheme = True
        Me.XrDesignPanel1.Name = "XrDesignPanel1"
        Me.XrDesignPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.XrDesignPanel1.Size = New System.Drawing.Size(1055, 502)
        Me.XrDesignPanel1.TabIndex = 0
        '
        'XrDesignBarManager1
        '
        Me.XrDesignBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.DesignBar1, Me.DesignBar2, Me.DesignBar3, Me.DesignBar4, Me.DesignBar5, Me.DesignBar6})
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.XrDesignBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.XrDesignBarManager1.DockManager = Me.XrDesignDockManager1
        Me.XrDesignBarManager1.FontNameBox = Me.RecentlyUsedItemsComboBox2
        Me.XrDesignBarManager1.FontNameEdit = Me.BarEditItem3
        Me.XrDesignBarManager1.FontSizeBox = Me.DesignRepositoryItemComboBox2
        Me.XrDesignBarManager1.FontSizeEdit = Me.BarEditItem4
        Me.XrDesignBarManager1.Form = Me
        Me.XrDesignBarManager1.FormattingToolbar = Me.DesignBar3
        Me.XrDesignBarManager1.HintStaticItem = Me.BarStaticItem1
        Me.XrDesignBarManager1.ImageStream = CType(resources.GetObject("XrDesignBarManager1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.XrDesignBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItem3, Me.BarEditItem4, Me.CommandBarItem51, Me.CommandBarItem52, Me.CommandBarItem53, Me.CommandColorBarItem3, Me.CommandColorBarItem4, Me.CommandBarItem54, Me.CommandBarItem55, Me.CommandBarItem56, Me.CommandBarItem57, Me.CommandBarItem58, Me.CommandBarItem59, Me.CommandBarItem60, Me.CommandBarItem61, Me.CommandBarItem62, Me.CommandBarItem63, Me.CommandBarItem64, Me.CommandBarItem65, Me.CommandBarItem66, Me.CommandBarItem67, Me.CommandBarItem68, Me.CommandBarItem69, Me.CommandBarItem70, Me.CommandBarItem71, Me.CommandBarItem72, Me.CommandBarItem73, Me.CommandBarItem74, Me.CommandBarItem75, Me.CommandBarItem76, Me.CommandBarItem77, Me.CommandBarItem78, Me.CommandBarItem79, Me.CommandBarItem80, Me.CommandBarItem81, Me.CommandBarItem82, Me.CommandBarItem83, Me.CommandBarItem84, Me.CommandBarItem85, Me.CommandBarItem86, Me.CommandBarItem87, Me.CommandBarItem88, Me.BarStaticItem1, Me.BarSubItem1, Me.BarSubItem2, Me.BarSubItem3, Me.BarReportTabButtonsListItem1, Me.BarSubItem4, Me.XrBarToolbarsListItem1, Me.BarSubItem5, Me.BarDockPanelsListItem2, Me.BarSubItem6, Me.BarSubItem7, Me.BarSubItem8, Me.BarSubItem9, Me.BarSubItem10, Me.BarSubItem11, Me.BarSubItem12, Me.BarSubItem13, Me.BarSubItem14, Me.CommandBarItem89, Me.CommandBarItem90, Me.CommandBarItem91, Me.CommandBarItem92, Me.CommandBarItem93, Me.CommandBarItem94, Me.XrZoomBarEditItem1, Me.CommandBarItem95, Me.BarButtonItem1, Me.CommandBarItem1, Me.cmdScriptToClipboard, Me.cmdDataConnection, Me.cmdEvraVanHelp, Me.cmdOnlineHelp, Me.cmdPDC, Me.cmdLoadSubreport, Me.BarButtonDisplayCS, Me.BarSubItem15, Me.cmdPDC2, Me.cmdSDC2, Me.cmdLoadParameters, Me.cmdAddDataSource, Me.BarButtonItem2, Me.BarLargeButtonItem1, Me.BarSubItem16, Me.BarButtonIncreaseFont, Me.BarButtonDecreaseFont})
        Me.XrDesignBarManager1.LayoutToolbar = Me.DesignBar4
        Me.XrDesignBarManager1.MainMenu = Me.DesignBar1
        Me.XrDesignBarManager1.MaxItemId = 91
        Me.XrDesignBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RecentlyUsedItemsComboBox2, Me.DesignRepositoryItemComboBox2, Me.DesignRepositoryItemComboBox3, Me.RepositoryItemImageEdit1})
        Me.XrDesignBarManager1.StatusBar = Me.DesignBar5
        Me.XrDesignBarManager1.Toolbar = Me.DesignBar2
        Me.XrDesignBarManager1.XRDesignPanel = Me.XrDesignPanel1
        Me.XrDesignBarManager1.ZoomItem = Me.XrZoomBarEditItem1
        '
        'DesignBar1
        '
        Me.DesignBar1.BarName = "Main Menu"
        Me.DesignBar1.DockCol = 0
        Me.DesignBar1.DockRow = 0
        Me.DesignBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem2, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem3, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem6, DevExpress.XtraBars.BarItem))})
        Me.DesignBar1.OptionsBar.MultiLine = True
        Me.DesignBar1.OptionsBar.UseWholeRow = True
        Me.DesignBar1.Text = "Main Menu"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "&File"
        Me.BarSubItem1.Id = 43
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem81, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem89, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem82, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem90, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem83, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem91, DevExpress.XtraBars.BarItem), True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'CommandBarItem81
        '
        Me.CommandBarItem81.Caption = "&New"
        Me.CommandBarItem81.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        Me.CommandBarItem81.Hint = "Create a new blank report"
        Me.CommandBarItem81.Id = 34
        Me.CommandBarItem81.ImageIndex = 9
        Me.CommandBarItem81.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.CommandBarItem81.Name = "CommandBarItem81"
        '
        'CommandBarItem89
        '
        Me.CommandBarItem89.Caption = "New with &Wizard..."
        Me.CommandBarItem89.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReportWizard
        Me.CommandBarItem89.Hint = "Create a new report using the Wizard"
        Me.CommandBarItem89.Id = 60
        Me.CommandBarItem89.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.CommandBarItem89.Name = "CommandBarItem89"
        '
        'CommandBarItem82
        '
        Me.CommandBarItem82.Caption = "&Import"
        Me.CommandBarItem82.Hint = "Import a report design"
        Me.CommandBarItem82.Id = 35
        Me.CommandBarItem82.ImageIndex = 10
        Me.CommandBarItem82.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.CommandBarItem82.Name = "CommandBarItem82"
        '
        'CommandBarItem90
        '
        Me.CommandBarItem90.Caption = "Save &As Report Design"
        Me.CommandBarItem90.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        Me.CommandBarItem90.Enabled = False
        Me.CommandBarItem90.Id = 61
        Me.CommandBarItem90.Name = "CommandBarItem90"
        '
        'CommandBarItem83
        '
        Me.CommandBarItem83.Caption = "&Save To File"
        Me.CommandBarItem83.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        Me.CommandBarItem83.Enabled = False
        Me.CommandBarItem83.Hint = "Save the report as a file to be used later"
        Me.CommandBarItem83.Id = 36
        Me.CommandBarItem83.ImageIndex = 11
        Me.CommandBarItem83.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.CommandBarItem83.Name = "CommandBarItem83"
        '
        'CommandBarItem91
        '
        Me.CommandBarItem91.Caption = "E&xit"
        Me.CommandBarItem91.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Exit
        Me.CommandBarItem91.Hint = "Close the designer"
        Me.CommandBarItem91.Id = 62
        Me.CommandBarItem91.Name = "CommandBarItem91"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "&Edit"
        Me.BarSubItem2.Id = 44
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem87, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem88, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem84, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem85, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem86, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem92, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem93, DevExpress.XtraBars.BarItem), True)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'CommandBarItem87
        '
        Me.CommandBarItem87.Caption = "&Undo"
        Me.CommandBarItem87.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        Me.CommandBarItem87.Enabled = False
        Me.CommandBarItem87.Hint = "Undo the last operation"
        Me.CommandBarItem87.Id = 40
        Me.CommandBarItem87.ImageIndex = 15
        Me.CommandBarItem87.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.CommandBarItem87.Name = "CommandBarItem87"
        '
        'CommandBarItem88
        '
        Me.CommandBarItem88.Caption = "&Redo"
        Me.CommandBarItem88.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        Me.CommandBarItem88.Enabled = False
        Me.CommandBarItem88.Hint = "Redo the last operation"
        Me.CommandBarItem88.Id = 41
        Me.CommandBarItem88.ImageIndex = 16
        Me.CommandBarItem88.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys))
        Me.CommandBarItem88.Name = "CommandBarItem88"
        '
        'CommandBarItem84
        '
        Me.CommandBarItem84.Caption = "Cu&t"
        Me.CommandBarItem84.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Cut
        Me.CommandBarItem84.Enabled = False
        Me.CommandBarItem84.Hint = "Delete the control and copy it to the clipboard"
        Me.CommandBarItem84.Id = 37
        Me.CommandBarItem84.ImageIndex = 12
        Me.CommandBarItem84.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.CommandBarItem84.Name = "CommandBarItem84"
        '
        'CommandBarItem85
        '
        Me.CommandBarItem85.Caption = "&Copy"
        Me.CommandBarItem85.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Copy
        Me.CommandBarItem85.Enabled = False
        Me.CommandBarItem85.Hint = "Copy the control to the clipboard"
        Me.CommandBarItem85.Id = 38
        Me.CommandBarItem85.ImageIndex = 13
        Me.CommandBarItem85.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.CommandBarItem85.Name = "CommandBarItem85"
        '
        'CommandBarItem86
        '
        Me.CommandBarItem86.Caption = "&Paste"
        Me.CommandBarItem86.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Paste
        Me.CommandBarItem86.Enabled = False
        Me.CommandBarItem86.Hint = "Add the control from the clipboard"
        Me.CommandBarItem86.Id = 39
        Me.CommandBarItem86.ImageIndex = 14
        Me.CommandBarItem86.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.CommandBarItem86.Name = "CommandBarItem86"
        '
        'CommandBarItem92
        '
        Me.CommandBarItem92.Caption = "&Delete"
        Me.CommandBarItem92.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Delete
        Me.CommandBarItem92.Enabled = False
        Me.CommandBarItem92.Hint = "Delete the control"
        Me.CommandBarItem92.Id = 63
        Me.CommandBarItem92.Name = "CommandBarItem92"
        '
        'CommandBarItem93
        '
        Me.CommandBarItem93.Caption = "Select &All"
        Me.CommandBarItem93.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SelectAll
        Me.CommandBarItem93.Enabled = False
        Me.CommandBarItem93.Hint = "Select all the controls in the document"
        Me.CommandBarItem93.Id = 64
        Me.CommandBarItem93.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.CommandBarItem93.Name = "CommandBarItem93"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "&View"
        Me.BarSubItem3.Id = 45
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarReportTabButtonsListItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem4, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem5, DevExpress.XtraBars.BarItem), True)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarReportTabButtonsListItem1
        '
        Me.BarReportTabButtonsListItem1.Caption = "Tab Buttons"
        Me.BarReportTabButtonsListItem1.Id = 46
        Me.BarReportTabButtonsListItem1.Name = "BarReportTabButtonsListItem1"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "&Toolbars"
        Me.BarSubItem4.Id = 47
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.XrBarToolbarsListItem1, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'XrBarToolbarsListItem1
        '
        Me.XrBarToolbarsListItem1.Caption = "&Toolbars"
        Me.XrBarToolbarsListItem1.Id = 48
        Me.XrBarToolbarsListItem1.Name = "XrBarToolbarsListItem1"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "&Windows"
        Me.BarSubItem5.Id = 49
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarDockPanelsListItem2, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarDockPanelsListItem2
        '
        Me.BarDockPanelsListItem2.Caption = "&Windows"
        Me.BarDockPanelsListItem2.Id = 50
        Me.BarDockPanelsListItem2.Name = "BarDockPanelsListItem2"
        Me.BarDockPanelsListItem2.ShowCustomizationItem = False
        Me.BarDockPanelsListItem2.ShowDockPanels = True
        Me.BarDockPanelsListItem2.ShowToolbars = False
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Fo&rmat"
        Me.BarSubItem6.Id = 51
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandColorBarItem3, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandColorBarItem4, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem7, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem8, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem9, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem10, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem11, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem12, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem13, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem14, DevExpress.XtraBars.BarItem), True)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'CommandColorBarItem3
        '
        Me.CommandColorBarItem3.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandColorBarItem3.Caption = "For&eground Color"
        Me.CommandColorBarItem3.CloseSubMenuOnClick = False
        Me.CommandColorBarItem3.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ForeColor
        Me.CommandColorBarItem3.Enabled = False
        Me.CommandColorBarItem3.Glyph = CType(resources.GetObject("CommandColorBarItem3.Glyph"), System.Drawing.Image)
        Me.CommandColorBarItem3.Hint = "Set the foreground color of the control"
        Me.CommandColorBarItem3.Id = 5
        Me.CommandColorBarItem3.Name = "CommandColorBarItem3"
        '
        'CommandColorBarItem4
        '
        Me.CommandColorBarItem4.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandColorBarItem4.Caption = "Bac&kground Color"
        Me.CommandColorBarItem4.CloseSubMenuOnClick = False
        Me.CommandColorBarItem4.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BackColor
        Me.CommandColorBarItem4.Enabled = False
        Me.CommandColorBarItem4.Glyph = CType(resources.GetObject("CommandColorBarItem4.Glyph"), System.Drawing.Image)
        Me.CommandColorBarItem4.Hint = "Set the background color of the control"
        Me.CommandColorBarItem4.Id = 6
        Me.CommandColorBarItem4.Name = "CommandColorBarItem4"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "&Font"
        Me.BarSubItem7.Id = 52
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem51, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem52, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem53, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'CommandBarItem51
        '
        Me.CommandBarItem51.Caption = "&Bold"
        Me.CommandBarItem51.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontBold
        Me.CommandBarItem51.Enabled = False
        Me.CommandBarItem51.Hint = "Make the font bold"
        Me.CommandBarItem51.Id = 2
        Me.CommandBarItem51.ImageIndex = 0
        Me.CommandBarItem51.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.CommandBarItem51.Name = "CommandBarItem51"
        '
        'CommandBarItem52
        '
        Me.CommandBarItem52.Caption = "&Italic"
        Me.CommandBarItem52.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontItalic
        Me.CommandBarItem52.Enabled = False
        Me.CommandBarItem52.Hint = "Make the font italic"
        Me.CommandBarItem52.Id = 3
        Me.CommandBarItem52.ImageIndex = 1
        Me.CommandBarItem52.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.CommandBarItem52.Name = "CommandBarItem52"
        '
        'CommandBarItem53
        '
        Me.CommandBarItem53.Caption = "&Underline"
        Me.CommandBarItem53.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontUnderline
        Me.CommandBarItem53.Enabled = False
        Me.CommandBarItem53.Hint = "Underline the font"
        Me.CommandBarItem53.Id = 4
        Me.CommandBarItem53.ImageIndex = 2
        Me.CommandBarItem53.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.CommandBarItem53.Name = "CommandBarItem53"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "&Justify"
        Me.BarSubItem8.Id = 53
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem54, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem55, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem56, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem57, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'CommandBarItem54
        '
        Me.CommandBarItem54.Caption = "&Left"
        Me.CommandBarItem54.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyLeft
        Me.CommandBarItem54.Enabled = False
        Me.CommandBarItem54.Hint = "Align the control's text to the left"
        Me.CommandBarItem54.Id = 7
        Me.CommandBarItem54.ImageIndex = 5
        Me.CommandBarItem54.Name = "CommandBarItem54"
        '
        'CommandBarItem55
        '
        Me.CommandBarItem55.Caption = "&Center"
        Me.CommandBarItem55.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyCenter
        Me.CommandBarItem55.Enabled = False
        Me.CommandBarItem55.Hint = "Align the control's text to the center"
        Me.CommandBarItem55.Id = 8
        Me.CommandBarItem55.ImageIndex = 6
        Me.CommandBarItem55.Name = "CommandBarItem55"
        '
        'CommandBarItem56
        '
        Me.CommandBarItem56.Caption = "&Rights"
        Me.CommandBarItem56.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyRight
        Me.CommandBarItem56.Enabled = False
        Me.CommandBarItem56.Hint = "Align the control's text to the right"
        Me.CommandBarItem56.Id = 9
        Me.CommandBarItem56.ImageIndex = 7
        Me.CommandBarItem56.Name = "CommandBarItem56"
        '
        'CommandBarItem57
        '
        Me.CommandBarItem57.Caption = "&Justify"
        Me.CommandBarItem57.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyJustify
        Me.CommandBarItem57.Enabled = False
        Me.CommandBarItem57.Hint = "Justify the control's text"
        Me.CommandBarItem57.Id = 10
        Me.CommandBarItem57.ImageIndex = 8
        Me.CommandBarItem57.Name = "CommandBarItem57"
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "&Align"
        Me.BarSubItem9.Id = 54
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem59, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem60, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem61, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem62, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem63, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem64, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem58, DevExpress.XtraBars.BarItem), True)})
        Me.BarSubItem9.Name = "BarSubItem9"
        '
        'CommandBarItem59
        '
        Me.CommandBarItem59.Caption = "&Lefts"
        Me.CommandBarItem59.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignLeft
        Me.CommandBarItem59.Enabled = False
        Me.CommandBarItem59.Hint = "Left align the selected controls"
        Me.CommandBarItem59.Id = 12
        Me.CommandBarItem59.ImageIndex = 18
        Me.CommandBarItem59.Name = "CommandBarItem59"
        '
        'CommandBarItem60
        '
        Me.CommandBarItem60.Caption = "&Centers"
        Me.CommandBarItem60.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignVerticalCenters
        Me.CommandBarItem60.Enabled = False
        Me.CommandBarItem60.Hint = "Align the centers of the selected controls vertically"
        Me.CommandBarItem60.Id = 13
        Me.CommandBarItem60.ImageIndex = 19
        Me.CommandBarItem60.Name = "CommandBarItem60"
        '
        'CommandBarItem61
        '
        Me.CommandBarItem61.Caption = "&Rights"
        Me.CommandBarItem61.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignRight
        Me.CommandBarItem61.Enabled = False
        Me.CommandBarItem61.Hint = "Right align the selected controls"
        Me.CommandBarItem61.Id = 14
        Me.CommandBarItem61.ImageIndex = 20
        Me.CommandBarItem61.Name = "CommandBarItem61"
        '
        'CommandBarItem62
        '
        Me.CommandBarItem62.Caption = "&Tops"
        Me.CommandBarItem62.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignTop
        Me.CommandBarItem62.Enabled = False
        Me.CommandBarItem62.Hint = "Align the tops of the selected controls"
        Me.CommandBarItem62.Id = 15
        Me.CommandBarItem62.ImageIndex = 21
        Me.CommandBarItem62.Name = "CommandBarItem62"
        '
        'CommandBarItem63
        '
        Me.CommandBarItem63.Caption = "&Middles"
        Me.CommandBarItem63.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignHorizontalCenters
        Me.CommandBarItem63.Enabled = False
        Me.CommandBarItem63.Hint = "Align the centers of the selected controls horizontally"
        Me.CommandBarItem63.Id = 16
        Me.CommandBarItem63.ImageIndex = 22
        Me.CommandBarItem63.Name = "CommandBarItem63"
        '
        'CommandBarItem64
        '
        Me.CommandBarItem64.Caption = "&Bottoms"
        Me.CommandBarItem64.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignBottom
        Me.CommandBarItem64.Enabled = False
        Me.CommandBarItem64.Hint = "Align the bottoms of the selected controls"
        Me.CommandBarItem64.Id = 17
        Me.CommandBarItem64.ImageIndex = 23
        Me.CommandBarItem64.Name = "CommandBarItem64"
        '
        'CommandBarItem58
        '
        Me.CommandBarItem58.Caption = "to &Grid"
        Me.CommandBarItem58.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignToGrid
        Me.CommandBarItem58.Enabled = False
        Me.CommandBarItem58.Hint = "Align the positions of the selected controls to the grid"
        Me.CommandBarItem58.Id = 11
        Me.CommandBarItem58.ImageIndex = 17
        Me.CommandBarItem58.Name = "CommandBarItem58"
        '
        'BarSubItem10
        '
        Me.BarSubItem10.Caption = "&Make Same Size"
        Me.BarSubItem10.Id = 55
        Me.BarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem65, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem66, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem67, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem68, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem10.Name = "BarSubItem10"
        '
        'CommandBarItem65
        '
        Me.CommandBarItem65.Caption = "&Width"
        Me.CommandBarItem65.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlWidth
        Me.CommandBarItem65.Enabled = False
        Me.CommandBarItem65.Hint = "Make the selected controls have the same width"
        Me.CommandBarItem65.Id = 18
        Me.CommandBarItem65.ImageIndex = 24
        Me.CommandBarItem65.Name = "CommandBarItem65"
        '
        'CommandBarItem66
        '
        Me.CommandBarItem66.Caption = "Size to Gri&d"
        Me.CommandBarItem66.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToGrid
        Me.CommandBarItem66.Enabled = False
        Me.CommandBarItem66.Hint = "Size the selected controls to the grid"
        Me.CommandBarItem66.Id = 19
        Me.CommandBarItem66.ImageIndex = 25
        Me.CommandBarItem66.Name = "CommandBarItem66"
        '
        'CommandBarItem67
        '
        Me.CommandBarItem67.Caption = "&Height"
        Me.CommandBarItem67.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlHeight
        Me.CommandBarItem67.Enabled = False
        Me.CommandBarItem67.Hint = "Make the selected controls have the same height"
        Me.CommandBarItem67.Id = 20
        Me.CommandBarItem67.ImageIndex = 26
        Me.CommandBarItem67.Name = "CommandBarItem67"
        '
        'CommandBarItem68
        '
        Me.CommandBarItem68.Caption = "&Both"
        Me.CommandBarItem68.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControl
        Me.CommandBarItem68.Enabled = False
        Me.CommandBarItem68.Hint = "Make the selected controls the same size"
        Me.CommandBarItem68.Id = 21
        Me.CommandBarItem68.ImageIndex = 27
        Me.CommandBarItem68.Name = "CommandBarItem68"
        '
        'BarSubItem11
        '
        Me.BarSubItem11.Caption = "&Horizontal Spacing"
        Me.BarSubItem11.Id = 56
        Me.BarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem69, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem70, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem71, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem72, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem11.Name = "BarSubItem11"
        '
        'CommandBarItem69
        '
        Me.CommandBarItem69.Caption = "Make &Equal"
        Me.CommandBarItem69.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceMakeEqual
        Me.CommandBarItem69.Enabled = False
        Me.CommandBarItem69.Hint = "Make the spacing between the selected controls equal"
        Me.CommandBarItem69.Id = 22
        Me.CommandBarItem69.ImageIndex = 28
        Me.CommandBarItem69.Name = "CommandBarItem69"
        '
        'CommandBarItem70
        '
        Me.CommandBarItem70.Caption = "&Increase"
        Me.CommandBarItem70.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceIncrease
        Me.CommandBarItem70.Enabled = False
        Me.CommandBarItem70.Hint = "Increase the spacing between the selected controls"
        Me.CommandBarItem70.Id = 23
        Me.CommandBarItem70.ImageIndex = 29
        Me.CommandBarItem70.Name = "CommandBarItem70"
        '
        'CommandBarItem71
        '
        Me.CommandBarItem71.Caption = "&Decrease"
        Me.CommandBarItem71.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceDecrease
        Me.CommandBarItem71.Enabled = False
        Me.CommandBarItem71.Hint = "Decrease the spacing between the selected controls"
        Me.CommandBarItem71.Id = 24
        Me.CommandBarItem71.ImageIndex = 30
        Me.CommandBarItem71.Name = "CommandBarItem71"
        '
        'CommandBarItem72
        '
        Me.CommandBarItem72.Caption = "&Remove"
        Me.CommandBarItem72.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceConcatenate
        Me.CommandBarItem72.Enabled = False
        Me.CommandBarItem72.Hint = "Remove the spacing between the selected controls"
        Me.CommandBarItem72.Id = 25
        Me.CommandBarItem72.ImageIndex = 31
        Me.CommandBarItem72.Name = "CommandBarItem72"
        '
        'BarSubItem12
        '
        Me.BarSubItem12.Caption = "&Vertical Spacing"
        Me.BarSubItem12.Id = 57
        Me.BarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem73, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem74, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem75, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem76, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem12.Name = "BarSubItem12"
        '
        'CommandBarItem73
        '
        Me.CommandBarItem73.Caption = "Make &Equal"
        Me.CommandBarItem73.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceMakeEqual
        Me.CommandBarItem73.Enabled = False
        Me.CommandBarItem73.Hint = "Make the spacing between the selected controls equal"
        Me.CommandBarItem73.Id = 26
        Me.CommandBarItem73.ImageIndex = 32
        Me.CommandBarItem73.Name = "CommandBarItem73"
        '
        'CommandBarItem74
        '
        Me.CommandBarItem74.Caption = "&Increase"
        Me.CommandBarItem74.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceIncrease
        Me.CommandBarItem74.Enabled = False
        Me.CommandBarItem74.Hint = "Increase the spacing between the selected controls"
        Me.CommandBarItem74.Id = 27
        Me.CommandBarItem74.ImageIndex = 33
        Me.CommandBarItem74.Name = "CommandBarItem74"
        '
        'CommandBarItem75
        '
        Me.CommandBarItem75.Caption = "&Decrease"
        Me.CommandBarItem75.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceDecrease
        Me.CommandBarItem75.Enabled = False
        Me.CommandBarItem75.Hint = "Decrease the spacing between the selected controls"
        Me.CommandBarItem75.Id = 28
        Me.CommandBarItem75.ImageIndex = 34
        Me.CommandBarItem75.Name = "CommandBarItem75"
        '
        'CommandBarItem76
        '
        Me.CommandBarItem76.Caption = "&Remove"
        Me.CommandBarItem76.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceConcatenate
        Me.CommandBarItem76.Enabled = False
        Me.CommandBarItem76.Hint = "Remove the spacing between the selected controls"
        Me.CommandBarItem76.Id = 29
        Me.CommandBarItem76.ImageIndex = 35
        Me.CommandBarItem76.Name = "CommandBarItem76"
        '
        'BarSubItem13
        '
        Me.BarSubItem13.Caption = "&Center in Form"
        Me.BarSubItem13.Id = 58
        Me.BarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem77, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem78, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem13.Name = "BarSubItem13"
        '
        'CommandBarItem77
        '
        Me.CommandBarItem77.Caption = "&Horizontally"
        Me.CommandBarItem77.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterHorizontally
        Me.CommandBarItem77.Enabled = False
        Me.CommandBarItem77.Hint = "Horizontally center the selected controls within a band"
        Me.CommandBarItem77.Id = 30
        Me.CommandBarItem77.ImageIndex = 36
        Me.CommandBarItem77.Name = "CommandBarItem77"
        '
        'CommandBarItem78
        '
        Me.CommandBarItem78.Caption = "&Vertically"
        Me.CommandBarItem78.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterVertically
        Me.CommandBarItem78.Enabled = False
        Me.CommandBarItem78.Hint = "Vertically center the selected controls within a band"
        Me.CommandBarItem78.Id = 31
        Me.CommandBarItem78.ImageIndex = 37
        Me.CommandBarItem78.Name = "CommandBarItem78"
        '
        'BarSubItem14
        '
        Me.BarSubItem14.Caption = "&Order"
        Me.BarSubItem14.Id = 59
        Me.BarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem79, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem80, DevExpress.XtraBars.BarItem))})
        Me.BarSubItem14.Name = "BarSubItem14"
        '
        'CommandBarItem79
        '
        Me.CommandBarItem79.Caption = "&Bring to Front"
        Me.CommandBarItem79.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BringToFront
        Me.CommandBarItem79.Enabled = False
        Me.CommandBarItem79.Hint = "Bring the selected controls to the front"
        Me.CommandBarItem79.Id = 32
        Me.CommandBarItem79.ImageIndex = 38
        Me.CommandBarItem79.Name = "CommandBarItem79"
        '
        'CommandBarItem80
        '
        Me.CommandBarItem80.Caption = "&Send to Back"
        Me.CommandBarItem80.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SendToBack
        Me.CommandBarItem80.Enabled = False
        Me.CommandBarItem80.Hint = "Move the selected controls to the back"
        Me.CommandBarItem80.Id = 33
        Me.CommandBarItem80.ImageIndex = 39
        Me.CommandBarItem80.Name = "CommandBarItem80"
        '
        'DesignBar2
        '
        Me.DesignBar2.BarName = "Toolbar"
        Me.DesignBar2.DockCol = 0
        Me.DesignBar2.DockRow = 1
        Me.DesignBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.CommandBarItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "SAVE REPORT", ""), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem81, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.CommandBarItem82, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdLoadSubreport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem84, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem85, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem86, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.CommandBarItem83, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "SAVE DESIGN TO A FILE FOR LATER USE", ""), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem87, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem88, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.cmdLoadParameters, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.cmdScriptToClipboard, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.cmdDataConnection, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.cmdAddDataSource, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem15, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.cmdEvraVanHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.cmdOnlineHelp, DevExpress.XtraBars.BarItem), True)})
        Me.DesignBar2.Text = "Toolbar"
        '
        'CommandBarItem1
        '
        Me.CommandBarItem1.Caption = "Save"
        Me.CommandBarItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        Me.CommandBarItem1.Enabled = False
        Me.CommandBarItem1.Hint = "Save as Report Design"
        Me.CommandBarItem1.Id = 69
        Me.CommandBarItem1.ImageIndex = 11
        Me.CommandBarItem1.Name = "CommandBarItem1"
        '
        'cmdLoadSubreport
        '
        Me.cmdLoadSubreport.Caption = "Load Subreport"
        Me.cmdLoadSubreport.Hint = "Add a subreport control using a report saved in a file."
        Me.cmdLoadSubreport.Id = 78
        Me.cmdLoadSubreport.ImageIndex = 10
        Me.cmdLoadSubreport.Name = "cmdLoadSubreport"
        '
        'cmdLoadParameters
        '
        Me.cmdLoadParameters.Caption = "Load Parameters"
        Me.cmdLoadParameters.Id = 83
        Me.cmdLoadParameters.Name = "cmdLoadParameters"
        '
        'cmdScriptToClipboard
        '
        Me.cmdScriptToClipboard.Caption = "Script To Clipboard"
        Me.cmdScriptToClipboard.Hint = "Copy the basic script to be used to call EvraVan ACE/GVP"
        Me.cmdScriptToClipboard.Id = 71
        Me.cmdScriptToClipboard.Name = "cmdScriptToClipboard"
        '
        'cmdDataConnection
        '
        Me.cmdDataConnection.Caption = "Data Connection"
        Me.cmdDataConnection.Hint = "Check the data source connection for this report"
        Me.cmdDataConnection.Id = 72
        Me.cmdDataConnection.Name = "cmdDataConnection"
        '
        'cmdAddDataSource
        '
        Me.cmdAddDataSource.Caption = "Add Data Source"
        Me.cmdAddDataSource.Hint = "Add a new Data Source"
        Me.cmdAddDataSource.Id = 84
        Me.cmdAddDataSource.Name = "cmdAddDataSource"
        '
        'BarSubItem15
        '
        Me.BarSubItem15.Caption = "Connection String"
        Me.BarSubItem15.Id = 80
        Me.BarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonDisplayCS, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPDC2), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdSDC2)})
        Me.BarSubItem15.Name = "BarSubItem15"
        '
        'BarButtonDisplayCS
        '
        Me.BarButtonDisplayCS.Caption = "View"
        Me.BarButtonDisplayCS.Hint = "Display Main Connection String"
        Me.BarButtonDisplayCS.Id = 79
        Me.BarButtonDisplayCS.Name = "BarButtonDisplayCS"
        '
        'cmdPDC2
        '
        Me.cmdPDC2.Caption = "Save as PDC"
        Me.cmdPDC2.Id = 81
        Me.cmdPDC2.Name = "cmdPDC2"
        '
        'cmdSDC2
        '
        Me.cmdSDC2.Caption = "Save as SDC"
        Me.cmdSDC2.Id = 82
        Me.cmdSDC2.Name = "cmdSDC2"
        '
        'cmdEvraVanHelp
        '
        Me.cmdEvraVanHelp.Caption = "EvraVan Help"
        Me.cmdEvraVanHelp.Hint = "Get Help if the report will be calling EvraVan ACE/GVP"
        Me.cmdEvraVanHelp.Id = 73
        Me.cmdEvraVanHelp.Name = "cmdEvraVanHelp"
        '
        'cmdOnlineHelp
        '
        Me.cmdOnlineHelp.Caption = "Online Help"
        Me.cmdOnlineHelp.Id = 74
        Me.cmdOnlineHelp.Name = "cmdOnlineHelp"
        '
        'DesignBar3
        '
        Me.DesignBar3.BarName = "Formatting Toolbar"
        Me.DesignBar3.DockCol = 0
        Me.DesignBar3.DockRow = 2
        Me.DesignBar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarEditItem3, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarEditItem4, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem51, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem52, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem53, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandColorBarItem3, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandColorBarItem4, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem54, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem55, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem56, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem57, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarSubItem16, DevExpress.XtraBars.BarItem), True)})
        Me.DesignBar3.Text = "Formatting Toolbar"
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Caption = "Font Name"
        Me.BarEditItem3.Edit = Me.RecentlyUsedItemsComboBox2
        Me.BarEditItem3.Hint = "Font Name"
        Me.BarEditItem3.Id = 0
        Me.BarEditItem3.Name = "BarEditItem3"
        Me.BarEditItem3.Width = 120
        '
        'RecentlyUsedItemsComboBox2
        '
        Me.RecentlyUsedItemsComboBox2.AutoHeight = False
        Me.RecentlyUsedItemsComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RecentlyUsedItemsComboBox2.DropDownRows = 12
        Me.RecentlyUsedItemsComboBox2.Name = "RecentlyUsedItemsComboBox2"
        '
        'BarEditItem4
        '
        Me.BarEditItem4.Caption = "Font Size"
        Me.BarEditItem4.Edit = Me.DesignRepositoryItemComboBox2
        Me.BarEditItem4.Hint = "Font Size"
        Me.BarEditItem4.Id = 1
        Me.BarEditItem4.Name = "BarEditItem4"
        Me.BarEditItem4.Width = 55
        '
        'DesignRepositoryItemComboBox2
        '
        Me.DesignRepositoryItemComboBox2.AutoHeight = False
        Me.DesignRepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DesignRepositoryItemComboBox2.Name = "DesignRepositoryItemComboBox2"
        '
        'BarSubItem16
        '
        Me.BarSubItem16.Caption = "Font"
        Me.BarSubItem16.Id = 88
        Me.BarSubItem16.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonIncreaseFont), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonDecreaseFont)})
        Me.BarSubItem16.Name = "BarSubItem16"
        '
        'BarButtonIncreaseFont
        '
        Me.BarButtonIncreaseFont.Caption = "Increase size for all controls"
        Me.BarButtonIncreaseFont.Id = 89
        Me.BarButtonIncreaseFont.Name = "BarButtonIncreaseFont"
        '
        'BarButtonDecreaseFont
        '
        Me.BarButtonDecreaseFont.Caption = "Decrease size for all controls"
        Me.BarButtonDecreaseFont.Id = 90
        Me.BarButtonDecreaseFont.Name = "BarButtonDecreaseFont"
        '
        'DesignBar4
        '
        Me.DesignBar4.BarName = "Layout Toolbar"
        Me.DesignBar4.DockCol = 0
        Me.DesignBar4.DockRow = 3
        Me.DesignBar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem58, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem59, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem60, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem61, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem62, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem63, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem64, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem65, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem66, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem67, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem69, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem68, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem70, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem71, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem72, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem73, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem74, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem75, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem76, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem77, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem78, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem79, DevExpress.XtraBars.BarItem), True), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem80, DevExpress.XtraBars.BarItem))})
        Me.DesignBar4.Text = "Layout Toolbar"
        '
        'DesignBar5
        '
        Me.DesignBar5.BarName = "Status Bar"
        Me.DesignBar5.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.DesignBar5.DockCol = 0
        Me.DesignBar5.DockRow = 0
        Me.DesignBar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.DesignBar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.BarStaticItem1, DevExpress.XtraBars.BarItem))})
        Me.DesignBar5.OptionsBar.AllowQuickCustomization = False
        Me.DesignBar5.OptionsBar.DrawDragBorder = False
        Me.DesignBar5.OptionsBar.UseWholeRow = True
        Me.DesignBar5.Text = "Status Bar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem1.Id = 42
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem1.Width = 32
        '
        'DesignBar6
        '
        Me.DesignBar6.BarName = "Zoom Toolbar"
        Me.DesignBar6.DockCol = 1
        Me.DesignBar6.DockRow = 3
        Me.DesignBar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DesignBar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem94, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.XrZoomBarEditItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.CommandBarItem95, DevExpress.XtraBars.BarItem))})
        Me.DesignBar6.Text = "Zoom Toolbar"
        '
        'CommandBarItem94
        '
        Me.CommandBarItem94.Caption = "Zoom Out"
        Me.CommandBarItem94.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        Me.CommandBarItem94.Enabled = False
        Me.CommandBarItem94.Hint = "Zoom out the design surface"
        Me.CommandBarItem94.Id = 65
        Me.CommandBarItem94.ImageIndex = 40
        Me.CommandBarItem94.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Subtract), System.Windows.Forms.Keys))
        Me.CommandBarItem94.Name = "CommandBarItem94"
        '
        'XrZoomBarEditItem1
        '
        Me.XrZoomBarEditItem1.Caption = "Zoom"
        Me.XrZoomBarEditItem1.Edit = Me.DesignRepositoryItemComboBox3
        Me.XrZoomBarEditItem1.Enabled = False
        Me.XrZoomBarEditItem1.Hint = "Select or input the zoom factor"
        Me.XrZoomBarEditItem1.Id = 66
        Me.XrZoomBarEditItem1.Name = "XrZoomBarEditItem1"
        Me.XrZoomBarEditItem1.Width = 70
        '
        'DesignRepositoryItemComboBox3
        '
        Me.DesignRepositoryItemComboBox3.AutoComplete = False
        Me.DesignRepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DesignRepositoryItemComboBox3.Name = "DesignRepositoryItemComboBox3"
        '
        'CommandBarItem95
        '
        Me.CommandBarItem95.Caption = "Zoom In"
        Me.CommandBarItem95.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        Me.CommandBarItem95.Enabled = False
        Me.CommandBarItem95.Hint = "Zoom in the design surface"
        Me.CommandBarItem95.Id = 67
        Me.CommandBarItem95.ImageIndex = 41
        Me.CommandBarItem95.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Add), System.Windows.Forms.Keys))
        Me.CommandBarItem95.Name = "CommandBarItem95"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1305, 115)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 639)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1305, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 115)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 524)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1305, 115)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 524)
        '
        'XrDesignDockManager1
        '
        Me.XrDesignDockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerBottom})
        Me.XrDesignDockManager1.Form = Me
        Me.XrDesignDockManager1.ImageStream = CType(resources.GetObject("XrDesignDockManager1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.XrDesignDockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.XrDesignDockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        Me.XrDesignDockManager1.XRDesignPanel = Me.XrDesignPanel1
        '
        'hideContainerBottom
        '
        Me.hideContainerBottom.BackColor = System.Drawing.SystemColors.Control
        Me.hideContainerBottom.Controls.Add(Me.panelContainer3)
        Me.hideContainerBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hideContainerBottom.Location = New System.Drawing.Point(0, 617)
        Me.hideContainerBottom.Name = "hideContainerBottom"
        Me.hideContainerBottom.Size = New System.Drawing.Size(1305, 22)
        '
        'panelContainer3
        '
        Me.panelContainer3.ActiveChild = Me.GroupAndSortDockPanel1
        Me.panelContainer3.Controls.Add(Me.GroupAndSortDockPanel1)
        Me.panelContainer3.Controls.Add(Me.ErrorListDockPanel1)
        Me.panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer3.ID = New System.Guid("4a956ec9-9af6-43d8-8058-098a4a5d20a0")
        Me.panelContainer3.ImageIndex = 1
        Me.panelContainer3.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer3.Name = "panelContainer3"
        Me.panelContainer3.OriginalSize = New System.Drawing.Size(200, 160)
        Me.panelContainer3.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.panelContainer3.SavedIndex = 2
        Me.panelContainer3.Size = New System.Drawing.Size(1125, 160)
        Me.panelContainer3.Tabbed = True
        Me.panelContainer3.Text = "panelContainer3"
        Me.panelContainer3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'GroupAndSortDockPanel1
        '
        Me.GroupAndSortDockPanel1.Controls.Add(Me.GroupAndSortDockPanel1_Container)
        Me.GroupAndSortDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.GroupAndSortDockPanel1.ID = New System.Guid("4bab159e-c495-4d67-87dc-f4e895da443e")
        Me.GroupAndSortDockPanel1.ImageIndex = 1
        Me.GroupAndSortDockPanel1.Location = New System.Drawing.Point(3, 25)
        Me.GroupAndSortDockPanel1.Name = "GroupAndSortDockPanel1"
        Me.GroupAndSortDockPanel1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.GroupAndSortDockPanel1.Size = New System.Drawing.Size(1119, 132)
        Me.GroupAndSortDockPanel1.Text = "Group and Sort"
        Me.GroupAndSortDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'GroupAndSortDockPanel1_Container
        '
        Me.GroupAndSortDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.GroupAndSortDockPanel1_Container.Name = "GroupAndSortDockPanel1_Container"
        Me.GroupAndSortDockPanel1_Container.Size = New System.Drawing.Size(1119, 132)
        Me.GroupAndSortDockPanel1_Container.TabIndex = 0
        '
        'ErrorListDockPanel1
        '
        Me.ErrorListDockPanel1.Controls.Add(Me.ErrorListDockPanel1_Container)
        Me.ErrorListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.ErrorListDockPanel1.ID = New System.Guid("5a9a01fd-6e95-4e81-a8c4-ac63153d7488")
        Me.ErrorListDockPanel1.ImageIndex = 5
        Me.ErrorListDockPanel1.Location = New System.Drawing.Point(3, 25)
        Me.ErrorListDockPanel1.Name = "ErrorListDockPanel1"
        Me.ErrorListDockPanel1.OriginalSize = New System.Drawing.Size(200, 160)
        Me.ErrorListDockPanel1.Size = New System.Drawing.Size(1119, 132)
        Me.ErrorListDockPanel1.Text = "Scripts Errors"
        Me.ErrorListDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'ErrorListDockPanel1_Container
        '
        Me.ErrorListDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.ErrorListDockPanel1_Container.Name = "ErrorListDockPanel1_Container"
        Me.ErrorListDockPanel1_Container.Size = New System.Drawing.Size(1119, 132)
        Me.ErrorListDockPanel1_Container.TabIndex = 0
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.panelContainer2)
        Me.panelContainer1.Controls.Add(Me.PropertyGridDockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("0e26beab-7ca8-40b8-9c39-bf675fc27db2")
        Me.panelContainer1.Location = New System.Drawing.Point(1055, 115)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(250, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(250, 502)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.ReportExplorerDockPanel1
        Me.panelContainer2.Controls.Add(Me.ReportExplorerDockPanel1)
        Me.panelContainer2.Controls.Add(Me.FieldListDockPanel1)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer2.ID = New System.Guid("06aaef8f-a4fe-4d08-84cc-af5270f1a916")
        Me.panelContainer2.ImageIndex = 3
        Me.panelContainer2.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.OriginalSize = New System.Drawing.Size(250, 235)
        Me.panelContainer2.Size = New System.Drawing.Size(250, 253)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'ReportExplorerDockPanel1
        '
        Me.ReportExplorerDockPanel1.Controls.Add(Me.ReportExplorerDockPanel1_Container)
        Me.ReportExplorerDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.ReportExplorerDockPanel1.ID = New System.Guid("fb3ec6cc-3b9b-4b9c-91cf-cff78c1edbf1")
        Me.ReportExplorerDockPanel1.ImageIndex = 3
        Me.ReportExplorerDockPanel1.Location = New System.Drawing.Point(4, 23)
        Me.ReportExplorerDockPanel1.Name = "ReportExplorerDockPanel1"
        Me.ReportExplorerDockPanel1.OriginalSize = New System.Drawing.Size(244, 202)
        Me.ReportExplorerDockPanel1.Size = New System.Drawing.Size(242, 198)
        Me.ReportExplorerDockPanel1.Text = "Report Explorer"
        Me.ReportExplorerDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'ReportExplorerDockPanel1_Container
        '
        Me.ReportExplorerDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.ReportExplorerDockPanel1_Container.Name = "ReportExplorerDockPanel1_Container"
        Me.ReportExplorerDockPanel1_Container.Size = New System.Drawing.Size(242, 198)
        Me.ReportExplorerDockPanel1_Container.TabIndex = 0
        '
        'FieldListDockPanel1
        '
        Me.FieldListDockPanel1.Controls.Add(Me.FieldListDockPanel1_Container)
        Me.FieldListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.FieldListDockPanel1.ID = New System.Guid("faf69838-a93f-4114-83e8-d0d09cc5ce95")
        Me.FieldListDockPanel1.ImageIndex = 0
        Me.FieldListDockPanel1.Location = New System.Drawing.Point(4, 23)
        Me.FieldListDockPanel1.Name = "FieldListDockPanel1"
        Me.FieldListDockPanel1.OriginalSize = New System.Drawing.Size(244, 202)
        Me.FieldListDockPanel1.Size = New System.Drawing.Size(242, 198)
        Me.FieldListDockPanel1.Text = "Field List"
        Me.FieldListDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'FieldListDockPanel1_Container
        '
        Me.FieldListDockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.FieldListDockPanel1_Container.Name = "FieldListDockPanel1_Container"
        Me.FieldListDockPanel1_Container.Size = New System.Drawing.Size(242, 198)
        Me.FieldListDockPanel1_Container.TabIndex = 0
        '
        'PropertyGridDockPanel1
        '
        Me.PropertyGridDockPanel1.Controls.Add(Me.PropertyGridDockPanel1_Container)
        Me.PropertyGridDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.PropertyGridDockPanel1.ID = New System.Guid("b38d12c3-cd06-4dec-b93d-63a0088e495a")
        Me.PropertyGridDockPanel1.ImageIndex = 2
        Me.PropertyGridDockPanel1.Location = New System.Drawing.Point(0, 253)
        Me.PropertyGridDockPanel1.Name = "PropertyGridDockPanel1"
        Me.PropertyGridDockPanel1.OriginalSize = New System.Drawing.Size(250, 258)
        Me.PropertyGridDockPanel1.Size = New System.Drawing.Size(250, 249)
        Me.PropertyGridDockPanel1.Text = "Property Grid"
        Me.PropertyGridDockPanel1.XRDesignPanel = Me.XrDesignPanel1
        '
        'PropertyGridDockPanel1_Container
        '
        Me.PropertyGridDockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.PropertyGridDockPanel1_Container.Name = "PropertyGridDockPanel1_Container"
        Me.PropertyGridDockPanel1_Container.Size = New System.Drawing.Size(242, 222)
        Me.PropertyGridDockPanel1_Container.TabIndex = 0
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Save"
        Me.BarButtonItem1.Id = 68
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'cmdPDC
        '
        Me.cmdPDC.Caption = "Save as PDC"
        Me.cmdPDC.Hint = "Save the connection to the PDC"
        Me.cmdPDC.Id = 75
        Me.cmdPDC.Name = "cmdPDC"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Increase Font"
        Me.BarButtonItem2.Id = 85
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "BarLargeButtonItem1"
        Me.BarLargeButtonItem1.Id = 87
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "report files|*.repx"
        '
        'frm_ReportDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1305, 664)
        Me.Controls.Add(Me.XrDesignPanel1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.hideContainerBottom)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ReportDesigner"
        Me.Text = "Report Designer"
        CType(Me.XrDesignPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecentlyUsedItemsComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesignRepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesignRepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrDesignDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerBottom.ResumeLayout(False)
        Me.panelContainer3.ResumeLayout(False)
        Me.GroupAndSortDockPanel1.ResumeLayout(False)
        Me.ErrorListDockPanel1.ResumeLayout(False)
        Me.panelContainer1.ResumeLayout(False)
        Me.panelContainer2.ResumeLayout(False)
        Me.ReportExplorerDockPanel1.ResumeLayout(False)
        Me.FieldListDockPanel1.ResumeLayout(False)
        Me.PropertyGridDockPanel1.ResumeLayout(False)
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
