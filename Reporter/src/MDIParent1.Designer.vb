<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowNavigator = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewDataSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReportDesignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReportDefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CatogoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSourcesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlobalParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditReportDesigns = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditReportDefinitions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewReportQueue = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalendarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QueueListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepositoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddBatchGroupToQueueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessQueueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportProcessorServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixEvraVanReportDataSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupReportFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompactRepairReportStorageFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportProcessorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpgradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowNavigator, Me.ToolStripSeparator2, Me.NewDataSourceToolStripMenuItem, Me.NewReportDesignToolStripMenuItem, Me.NewReportDefinitionToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ShowNavigator
        '
        Me.ShowNavigator.Name = "ShowNavigator"
        Me.ShowNavigator.Size = New System.Drawing.Size(190, 22)
        Me.ShowNavigator.Text = "Show Navigator"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'NewDataSourceToolStripMenuItem
        '
        Me.NewDataSourceToolStripMenuItem.Name = "NewDataSourceToolStripMenuItem"
        Me.NewDataSourceToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewDataSourceToolStripMenuItem.Text = "New Data Source"
        '
        'NewReportDesignToolStripMenuItem
        '
        Me.NewReportDesignToolStripMenuItem.Name = "NewReportDesignToolStripMenuItem"
        Me.NewReportDesignToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewReportDesignToolStripMenuItem.Text = "New Report Design"
        '
        'NewReportDefinitionToolStripMenuItem
        '
        Me.NewReportDefinitionToolStripMenuItem.Name = "NewReportDefinitionToolStripMenuItem"
        Me.NewReportDefinitionToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewReportDefinitionToolStripMenuItem.Text = "New Report Definition"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CatogoriesToolStripMenuItem, Me.BatchGroupsToolStripMenuItem, Me.DataSourcesToolStripMenuItem, Me.ParametersToolStripMenuItem, Me.EditReportDesigns, Me.EditReportDefinitions, Me.ToolStripSeparator10, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem, Me.ToolStripSeparator1, Me.PreferencesToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(37, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'CatogoriesToolStripMenuItem
        '
        Me.CatogoriesToolStripMenuItem.Name = "CatogoriesToolStripMenuItem"
        Me.CatogoriesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CatogoriesToolStripMenuItem.Text = "Categories"
        '
        'BatchGroupsToolStripMenuItem
        '
        Me.BatchGroupsToolStripMenuItem.Name = "BatchGroupsToolStripMenuItem"
        Me.BatchGroupsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.BatchGroupsToolStripMenuItem.Text = "Batch Groups"
        '
        'DataSourcesToolStripMenuItem
        '
        Me.DataSourcesToolStripMenuItem.Name = "DataSourcesToolStripMenuItem"
        Me.DataSourcesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.DataSourcesToolStripMenuItem.Text = "Data Sources"
        '
        'ParametersToolStripMenuItem
        '
        Me.ParametersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataParametersToolStripMenuItem, Me.GlobalParametersToolStripMenuItem, Me.MyParametersToolStripMenuItem})
        Me.ParametersToolStripMenuItem.Name = "ParametersToolStripMenuItem"
        Me.ParametersToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ParametersToolStripMenuItem.Text = "Parameters"
        '
        'DataParametersToolStripMenuItem
        '
        Me.DataParametersToolStripMenuItem.Name = "DataParametersToolStripMenuItem"
        Me.DataParametersToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DataParametersToolStripMenuItem.Text = "Data Parameters"
        '
        'GlobalParametersToolStripMenuItem
        '
        Me.GlobalParametersToolStripMenuItem.Name = "GlobalParametersToolStripMenuItem"
        Me.GlobalParametersToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GlobalParametersToolStripMenuItem.Text = "Global Parameters"
        '
        'MyParametersToolStripMenuItem
        '
        Me.MyParametersToolStripMenuItem.Name = "MyParametersToolStripMenuItem"
        Me.MyParametersToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.MyParametersToolStripMenuItem.Text = "My Parameters"
        '
        'EditReportDesigns
        '
        Me.EditReportDesigns.Name = "EditReportDesigns"
        Me.EditReportDesigns.Size = New System.Drawing.Size(171, 22)
        Me.EditReportDesigns.Text = "Report Designs"
        '
        'EditReportDefinitions
        '
        Me.EditReportDefinitions.Name = "EditReportDefinitions"
        Me.EditReportDefinitions.Size = New System.Drawing.Size(171, 22)
        Me.EditReportDefinitions.Text = "Report Definitions"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(168, 6)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(168, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(168, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewReports, Me.ViewReportQueue, Me.RepositoryToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(41, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ViewReports
        '
        Me.ViewReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportList, Me.ReportsCustom})
        Me.ViewReports.Name = "ViewReports"
        Me.ViewReports.Size = New System.Drawing.Size(153, 22)
        Me.ViewReports.Text = "Reports"
        '
        'ReportList
        '
        Me.ReportList.Name = "ReportList"
        Me.ReportList.Size = New System.Drawing.Size(127, 22)
        Me.ReportList.Text = "List"
        '
        'ReportsCustom
        '
        Me.ReportsCustom.Name = "ReportsCustom"
        Me.ReportsCustom.Size = New System.Drawing.Size(127, 22)
        Me.ReportsCustom.Text = "Carousel"
        '
        'ViewReportQueue
        '
        Me.ViewReportQueue.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalendarToolStripMenuItem, Me.QueueListToolStripMenuItem})
        Me.ViewReportQueue.Name = "ViewReportQueue"
        Me.ViewReportQueue.Size = New System.Drawing.Size(153, 22)
        Me.ViewReportQueue.Text = "Report Queue"
        '
        'CalendarToolStripMenuItem
        '
        Me.CalendarToolStripMenuItem.Name = "CalendarToolStripMenuItem"
        Me.CalendarToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CalendarToolStripMenuItem.Text = "Calendar"
        '
        'QueueListToolStripMenuItem
        '
        Me.QueueListToolStripMenuItem.Name = "QueueListToolStripMenuItem"
        Me.QueueListToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.QueueListToolStripMenuItem.Text = "List"
        '
        'RepositoryToolStripMenuItem
        '
        Me.RepositoryToolStripMenuItem.Name = "RepositoryToolStripMenuItem"
        Me.RepositoryToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RepositoryToolStripMenuItem.Text = "Repository"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBatchGroupToQueueToolStripMenuItem, Me.ProcessQueueToolStripMenuItem, Me.ReportProcessorServiceToolStripMenuItem, Me.FixEvraVanReportDataSourceToolStripMenuItem, Me.ToolStripSeparator5, Me.BackupReportFileToolStripMenuItem, Me.CompactRepairReportStorageFileToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(44, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'AddBatchGroupToQueueToolStripMenuItem
        '
        Me.AddBatchGroupToQueueToolStripMenuItem.Name = "AddBatchGroupToQueueToolStripMenuItem"
        Me.AddBatchGroupToQueueToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.AddBatchGroupToQueueToolStripMenuItem.Text = "Add Batch Group to Queue"
        '
        'ProcessQueueToolStripMenuItem
        '
        Me.ProcessQueueToolStripMenuItem.Name = "ProcessQueueToolStripMenuItem"
        Me.ProcessQueueToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ProcessQueueToolStripMenuItem.Text = "Process Queue"
        '
        'ReportProcessorServiceToolStripMenuItem
        '
        Me.ReportProcessorServiceToolStripMenuItem.Name = "ReportProcessorServiceToolStripMenuItem"
        Me.ReportProcessorServiceToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ReportProcessorServiceToolStripMenuItem.Text = "Report Processor Service"
        '
        'FixEvraVanReportDataSourceToolStripMenuItem
        '
        Me.FixEvraVanReportDataSourceToolStripMenuItem.Name = "FixEvraVanReportDataSourceToolStripMenuItem"
        Me.FixEvraVanReportDataSourceToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.FixEvraVanReportDataSourceToolStripMenuItem.Text = "Fix EvraVan Report Data Source"
        Me.FixEvraVanReportDataSourceToolStripMenuItem.ToolTipText = "When a QBD file is moved, the data sources of the EvraVan reports need to be set " & _
    "to the new location."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(255, 6)
        '
        'BackupReportFileToolStripMenuItem
        '
        Me.BackupReportFileToolStripMenuItem.Name = "BackupReportFileToolStripMenuItem"
        Me.BackupReportFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.BackupReportFileToolStripMenuItem.Text = "Backup Report Storage File"
        '
        'CompactRepairReportStorageFileToolStripMenuItem
        '
        Me.CompactRepairReportStorageFileToolStripMenuItem.Name = "CompactRepairReportStorageFileToolStripMenuItem"
        Me.CompactRepairReportStorageFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CompactRepairReportStorageFileToolStripMenuItem.Text = "Compact/Repair Report Storage File"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(62, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualToolStripMenuItem, Me.SupportWebsiteToolStripMenuItem, Me.ToolStripSeparator9, Me.LogsToolStripMenuItem, Me.ToolStripSeparator4, Me.SamplesToolStripMenuItem, Me.ToolStripSeparator8, Me.CheckForUpgradeToolStripMenuItem, Me.ActivationToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(40, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'UserManualToolStripMenuItem
        '
        Me.UserManualToolStripMenuItem.Name = "UserManualToolStripMenuItem"
        Me.UserManualToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.UserManualToolStripMenuItem.Text = "User Manual"
        '
        'SupportWebsiteToolStripMenuItem
        '
        Me.SupportWebsiteToolStripMenuItem.Name = "SupportWebsiteToolStripMenuItem"
        Me.SupportWebsiteToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SupportWebsiteToolStripMenuItem.Text = "Support Website"
        '
        'LogsToolStripMenuItem
        '
        Me.LogsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentToolStripMenuItem, Me.ReportProcessorToolStripMenuItem})
        Me.LogsToolStripMenuItem.Name = "LogsToolStripMenuItem"
        Me.LogsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.LogsToolStripMenuItem.Text = "Logs"
        '
        'CurrentToolStripMenuItem
        '
        Me.CurrentToolStripMenuItem.Name = "CurrentToolStripMenuItem"
        Me.CurrentToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CurrentToolStripMenuItem.Text = "Current"
        '
        'ReportProcessorToolStripMenuItem
        '
        Me.ReportProcessorToolStripMenuItem.Name = "ReportProcessorToolStripMenuItem"
        Me.ReportProcessorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ReportProcessorToolStripMenuItem.Text = "Report Processor"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(171, 6)
        '
        'SamplesToolStripMenuItem
        '
        Me.SamplesToolStripMenuItem.Name = "SamplesToolStripMenuItem"
        Me.SamplesToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SamplesToolStripMenuItem.Text = "Sample Reports"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'CheckForUpgradeToolStripMenuItem
        '
        Me.CheckForUpgradeToolStripMenuItem.Name = "CheckForUpgradeToolStripMenuItem"
        Me.CheckForUpgradeToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CheckForUpgradeToolStripMenuItem.Text = "Check for Updates"
        '
        'ActivationToolStripMenuItem
        '
        Me.ActivationToolStripMenuItem.Name = "ActivationToolStripMenuItem"
        Me.ActivationToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ActivationToolStripMenuItem.Text = "Activation"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'PrintingSystem1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "rdb"
        Me.OpenFileDialog1.Filter = "Sample Reports|*sample*.rdb"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(171, 6)
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.Text = "Reporter"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewReportQueue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CatogoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowNavigator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewReportDesignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewReportDefinitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BatchGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataSourcesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddBatchGroupToQueueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessQueueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditReportDesigns As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditReportDefinitions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepositoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalendarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueueListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FixEvraVanReportDataSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ActivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupReportFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpgradeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportProcessorServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompactRepairReportStorageFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewDataSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportProcessorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator

End Class
