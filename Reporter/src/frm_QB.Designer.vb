<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QB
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_QB))
        Me.connectToMSSQLServerMenuItem = New System.Windows.Forms.MenuItem
        Me.connectToOracleServerMenuItem = New System.Windows.Forms.MenuItem
        Me.connectToAccessDatabaseMenuItem = New System.Windows.Forms.MenuItem
        Me.menuItem1 = New System.Windows.Forms.MenuItem
        Me.ConnectToOutlook = New System.Windows.Forms.MenuItem
        Me.ConnectToExcel = New System.Windows.Forms.MenuItem
        Me.connectToMySQL = New System.Windows.Forms.MenuItem
        Me.menuItem2 = New System.Windows.Forms.MenuItem
        Me.connectOleDbMenuItem = New System.Windows.Forms.MenuItem
        Me.connectODBCMenuItem = New System.Windows.Forms.MenuItem
        Me.connectCSVFolder = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.connectToCurrentReportStorageFile = New System.Windows.Forms.MenuItem
        Me.connectReportProcessorData = New System.Windows.Forms.MenuItem
        Me.oracleMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.OracleMetadataProvider(Me.components)
        Me.eventMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.EventMetadataProvider(Me.components)
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItemSaveToDataSource = New System.Windows.Forms.MenuItem
        Me.MenuItemLoadFromDataSource = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuSaveAsPDC = New System.Windows.Forms.MenuItem
        Me.MenuSaveAsSDC = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuLoadPDC = New System.Windows.Forms.MenuItem
        Me.MenuLoadSDC = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.refreshMetadataMenuItem = New System.Windows.Forms.MenuItem
        Me.editMetadataMenuItem = New System.Windows.Forms.MenuItem
        Me.clearMetadataMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.loadFromXMLMenuItem = New System.Windows.Forms.MenuItem
        Me.saveToXMLMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuConnectionString = New System.Windows.Forms.MenuItem
        Me.propertiesMenuItem = New System.Windows.Forms.MenuItem
        Me.panel1 = New System.Windows.Forms.Panel
        Me.linkLabel1 = New System.Windows.Forms.LinkLabel
        Me.odbcMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.ODBCMetadataProvider(Me.components)
        Me.imageList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.universalSyntaxProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.UniversalSyntaxProvider(Me.components)
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.queryBuilder1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.QueryBuilder
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabControl1 = New System.Windows.Forms.TabControl
        Me.tabPageSQL = New System.Windows.Forms.TabPage
        Me.tabPageData = New System.Windows.Forms.TabPage
        Me.dataGridView1 = New System.Windows.Forms.DataGridView
        Me.plainTextSQLBuilder1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.PlainTextSQLBuilder(Me.components)
        Me.mssqlMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.MSSQLMetadataProvider(Me.components)
        Me.oledbMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.OLEDBMetadataProvider(Me.components)
        Me.imageList32 = New System.Windows.Forms.ImageList(Me.components)
        Me.openMetadataFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.saveMetadataFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.msaccessSyntaxProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.MSAccessSyntaxProvider(Me.components)
        Me.oracleSyntaxProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.OracleSyntaxProvider(Me.components)
        Me.OracleSyntaxProvider2 = New ActiveDatabaseSoftware.ActiveQueryBuilder.OracleSyntaxProvider(Me.components)
        Me.MssqlSyntaxProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.MSSQLSyntaxProvider(Me.components)
        Me.MySQLSyntaxProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.MySQLSyntaxProvider(Me.components)
        Me.MySQLMetadataProvider1 = New ActiveDatabaseSoftware.ActiveQueryBuilder.MySQLMetadataProvider(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.panel1.SuspendLayout()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPageSQL.SuspendLayout()
        Me.tabPageData.SuspendLayout()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'connectToMSSQLServerMenuItem
        '
        Me.connectToMSSQLServerMenuItem.Index = 0
        Me.connectToMSSQLServerMenuItem.Text = "Microsoft SQL Server"
        '
        'connectToOracleServerMenuItem
        '
        Me.connectToOracleServerMenuItem.Index = 1
        Me.connectToOracleServerMenuItem.Text = "Oracle Server"
        '
        'connectToAccessDatabaseMenuItem
        '
        Me.connectToAccessDatabaseMenuItem.Index = 2
        Me.connectToAccessDatabaseMenuItem.Text = "Microsoft Access database"
        '
        'menuItem1
        '
        Me.menuItem1.Index = 0
        Me.menuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.connectToMSSQLServerMenuItem, Me.connectToOracleServerMenuItem, Me.connectToAccessDatabaseMenuItem, Me.ConnectToOutlook, Me.ConnectToExcel, Me.connectToMySQL, Me.menuItem2, Me.connectOleDbMenuItem, Me.connectODBCMenuItem, Me.connectCSVFolder, Me.MenuItem10, Me.connectToCurrentReportStorageFile, Me.connectReportProcessorData})
        Me.menuItem1.Text = "Connect to..."
        '
        'ConnectToOutlook
        '
        Me.ConnectToOutlook.Index = 3
        Me.ConnectToOutlook.Text = "Microsoft Outlook"
        '
        'ConnectToExcel
        '
        Me.ConnectToExcel.Index = 4
        Me.ConnectToExcel.Text = "Microsoft Excel"
        '
        'connectToMySQL
        '
        Me.connectToMySQL.Index = 5
        Me.connectToMySQL.Text = "MySQL"
        '
        'menuItem2
        '
        Me.menuItem2.Index = 6
        Me.menuItem2.Text = "-"
        '
        'connectOleDbMenuItem
        '
        Me.connectOleDbMenuItem.Index = 7
        Me.connectOleDbMenuItem.Text = "Database through OLE DB"
        '
        'connectODBCMenuItem
        '
        Me.connectODBCMenuItem.Index = 8
        Me.connectODBCMenuItem.Text = "Database through ODBC"
        '
        'connectCSVFolder
        '
        Me.connectCSVFolder.Index = 9
        Me.connectCSVFolder.Text = "CSV Folder"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 10
        Me.MenuItem10.Text = "-"
        '
        'connectToCurrentReportStorageFile
        '
        Me.connectToCurrentReportStorageFile.Index = 11
        Me.connectToCurrentReportStorageFile.Text = "Current Report Storage File"
        '
        'connectReportProcessorData
        '
        Me.connectReportProcessorData.Index = 12
        Me.connectReportProcessorData.Text = "Report Processor Data"
        '
        'oracleMetadataProvider1
        '
        Me.oracleMetadataProvider1.Connection = Nothing
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem1, Me.MenuItem5, Me.MenuItem3, Me.MenuItem7})
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemSaveToDataSource, Me.MenuItemLoadFromDataSource, Me.MenuItem8, Me.MenuSaveAsPDC, Me.MenuSaveAsSDC, Me.MenuItem9, Me.MenuLoadPDC, Me.MenuLoadSDC})
        Me.MenuItem5.Text = "Data Sources"
        '
        'MenuItemSaveToDataSource
        '
        Me.MenuItemSaveToDataSource.Index = 0
        Me.MenuItemSaveToDataSource.Text = "Save to Data Source"
        '
        'MenuItemLoadFromDataSource
        '
        Me.MenuItemLoadFromDataSource.Index = 1
        Me.MenuItemLoadFromDataSource.Text = "Load Connection from Data Source"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'MenuSaveAsPDC
        '
        Me.MenuSaveAsPDC.Index = 3
        Me.MenuSaveAsPDC.Text = "Save as PDC"
        '
        'MenuSaveAsSDC
        '
        Me.MenuSaveAsSDC.Index = 4
        Me.MenuSaveAsSDC.Text = "Save as SDC"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Text = "-"
        '
        'MenuLoadPDC
        '
        Me.MenuLoadPDC.Index = 6
        Me.MenuLoadPDC.Text = "Load PDC"
        '
        'MenuLoadSDC
        '
        Me.MenuLoadSDC.Index = 7
        Me.MenuLoadSDC.Text = "Load SDC"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.refreshMetadataMenuItem, Me.editMetadataMenuItem, Me.clearMetadataMenuItem, Me.MenuItem4, Me.loadFromXMLMenuItem, Me.saveToXMLMenuItem})
        Me.MenuItem3.Text = "Metadata"
        '
        'refreshMetadataMenuItem
        '
        Me.refreshMetadataMenuItem.Index = 0
        Me.refreshMetadataMenuItem.Text = "Refresh Metadata"
        '
        'editMetadataMenuItem
        '
        Me.editMetadataMenuItem.Index = 1
        Me.editMetadataMenuItem.Text = "Edit Metadata..."
        '
        'clearMetadataMenuItem
        '
        Me.clearMetadataMenuItem.Index = 2
        Me.clearMetadataMenuItem.Text = "Clear Metadata"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'loadFromXMLMenuItem
        '
        Me.loadFromXMLMenuItem.Index = 4
        Me.loadFromXMLMenuItem.Text = "Load from XML..."
        '
        'saveToXMLMenuItem
        '
        Me.saveToXMLMenuItem.Index = 5
        Me.saveToXMLMenuItem.Text = "Save to XML..."
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuConnectionString, Me.propertiesMenuItem})
        Me.MenuItem7.Text = "Properties"
        '
        'MenuConnectionString
        '
        Me.MenuConnectionString.Index = 0
        Me.MenuConnectionString.Text = "Connection String"
        '
        'propertiesMenuItem
        '
        Me.propertiesMenuItem.Index = 1
        Me.propertiesMenuItem.Text = "Other"
        '
        'panel1
        '
        Me.panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.linkLabel1)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel1.Location = New System.Drawing.Point(0, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(1116, 36)
        Me.panel1.TabIndex = 3
        Me.panel1.Visible = False
        '
        'linkLabel1
        '
        Me.linkLabel1.AutoEllipsis = True
        Me.linkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.linkLabel1.LinkArea = New System.Windows.Forms.LinkArea(269, 22)
        Me.linkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.linkLabel1.Name = "linkLabel1"
        Me.linkLabel1.Padding = New System.Windows.Forms.Padding(3)
        Me.linkLabel1.Size = New System.Drawing.Size(1114, 34)
        Me.linkLabel1.TabIndex = 0
        Me.linkLabel1.Text = resources.GetString("linkLabel1.Text")
        Me.linkLabel1.UseCompatibleTextRendering = True
        '
        'odbcMetadataProvider1
        '
        Me.odbcMetadataProvider1.Connection = Nothing
        '
        'imageList16
        '
        Me.imageList16.ImageStream = CType(resources.GetObject("imageList16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList16.TransparentColor = System.Drawing.Color.Magenta
        Me.imageList16.Images.SetKeyName(0, "0.bmp")
        Me.imageList16.Images.SetKeyName(1, "1.bmp")
        Me.imageList16.Images.SetKeyName(2, "2.bmp")
        Me.imageList16.Images.SetKeyName(3, "3.bmp")
        Me.imageList16.Images.SetKeyName(4, "4.bmp")
        Me.imageList16.Images.SetKeyName(5, "5.bmp")
        Me.imageList16.Images.SetKeyName(6, "6.bmp")
        Me.imageList16.Images.SetKeyName(7, "7.bmp")
        Me.imageList16.Images.SetKeyName(8, "8.bmp")
        '
        'universalSyntaxProvider1
        '
        Me.universalSyntaxProvider1.BuiltinFunctionNames = CType(resources.GetObject("universalSyntaxProvider1.BuiltinFunctionNames"), System.Collections.Generic.List(Of String))
        '
        'textBox1
        '
        Me.textBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textBox1.HideSelection = False
        Me.textBox1.Location = New System.Drawing.Point(0, 0)
        Me.textBox1.Multiline = True
        Me.textBox1.Name = "textBox1"
        Me.textBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.textBox1.Size = New System.Drawing.Size(1102, 134)
        Me.textBox1.TabIndex = 0
        '
        'queryBuilder1
        '
        Me.queryBuilder1.AddObjectFormOptions.Height = 342
        Me.queryBuilder1.AddObjectFormOptions.MinimumSize = New System.Drawing.Size(430, 430)
        Me.queryBuilder1.AddObjectFormOptions.Width = 294
        Me.queryBuilder1.CriteriaListOptions.CriteriaListFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.queryBuilder1.DiagramObjectColor = System.Drawing.SystemColors.Window
        Me.queryBuilder1.DiagramObjectFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.queryBuilder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.queryBuilder1.FieldListOptions.DescriptionColumnOptions.Color = System.Drawing.Color.LightBlue
        Me.queryBuilder1.FieldListOptions.MarkColumnOptions.PKIcon = CType(resources.GetObject("resource.PKIcon"), System.Drawing.Image)
        Me.queryBuilder1.FieldListOptions.NameColumnOptions.Color = System.Drawing.SystemColors.WindowText
        Me.queryBuilder1.FieldListOptions.NameColumnOptions.PKColor = System.Drawing.SystemColors.WindowText
        Me.queryBuilder1.FieldListOptions.TypeColumnOptions.Color = System.Drawing.SystemColors.GrayText
        Me.queryBuilder1.FocusedDiagramObjectColor = System.Drawing.SystemColors.Window
        Me.queryBuilder1.Location = New System.Drawing.Point(0, 0)
        Me.queryBuilder1.MetadataProvider = Nothing
        Me.queryBuilder1.MetadataTreeOptions.DatabaseImageIndex = 6
        Me.queryBuilder1.MetadataTreeOptions.GroupingType = CType(6, ActiveDatabaseSoftware.ActiveQueryBuilder.ObjectsGroupingType)
        Me.queryBuilder1.MetadataTreeOptions.ImageList = Me.imageList16
        Me.queryBuilder1.MetadataTreeOptions.ProceduresNodeImageIndex = 4
        Me.queryBuilder1.MetadataTreeOptions.ProceduresNodeText = Nothing
        Me.queryBuilder1.MetadataTreeOptions.SchemaImageIndex = 5
        Me.queryBuilder1.MetadataTreeOptions.SortingType = CType(2, ActiveDatabaseSoftware.ActiveQueryBuilder.ObjectsSortingType)
        Me.queryBuilder1.MetadataTreeOptions.SynonymsNodeText = Nothing
        Me.queryBuilder1.MetadataTreeOptions.SystemProceduresImageIndex = 2
        Me.queryBuilder1.MetadataTreeOptions.SystemTablesImageIndex = 0
        Me.queryBuilder1.MetadataTreeOptions.SystemViewsImageIndex = 1
        Me.queryBuilder1.MetadataTreeOptions.TablesNodeImageIndex = 4
        Me.queryBuilder1.MetadataTreeOptions.TablesNodeText = Nothing
        Me.queryBuilder1.MetadataTreeOptions.TreeWidth = 200
        Me.queryBuilder1.MetadataTreeOptions.UserProceduresImageIndex = 2
        Me.queryBuilder1.MetadataTreeOptions.UserTablesImageIndex = 0
        Me.queryBuilder1.MetadataTreeOptions.UserViewsImageIndex = 1
        Me.queryBuilder1.MetadataTreeOptions.ViewsNodeImageIndex = 4
        Me.queryBuilder1.MetadataTreeOptions.ViewsNodeText = Nothing
        Me.queryBuilder1.Name = "queryBuilder1"
        Me.queryBuilder1.QueryStructureTreeOptions.FieldImageIndex = 8
        Me.queryBuilder1.QueryStructureTreeOptions.FieldsImageIndex = 7
        Me.queryBuilder1.QueryStructureTreeOptions.FieldsNodeText = "Expressions"
        Me.queryBuilder1.QueryStructureTreeOptions.FromImageIndex = 4
        Me.queryBuilder1.QueryStructureTreeOptions.FromNodeText = "Objects"
        Me.queryBuilder1.QueryStructureTreeOptions.FromObjImageIndex = 0
        Me.queryBuilder1.QueryStructureTreeOptions.ImageList = Me.imageList16
        Me.queryBuilder1.QueryStructureTreeOptions.QueriesImageIndex = 3
        Me.queryBuilder1.QueryStructureTreeOptions.UnionsNodeText = "Unions"
        Me.queryBuilder1.Size = New System.Drawing.Size(1102, 432)
        Me.queryBuilder1.SleepModeText = Nothing
        Me.queryBuilder1.SnapSize = New System.Drawing.Size(5, 5)
        Me.queryBuilder1.SyntaxProvider = Me.universalSyntaxProvider1
        Me.queryBuilder1.TabIndex = 0
        Me.queryBuilder1.TreeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'splitContainer1
        '
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.splitContainer1.Name = "splitContainer1"
        Me.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.queryBuilder1)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.textBox1)
        Me.splitContainer1.Size = New System.Drawing.Size(1102, 570)
        Me.splitContainer1.SplitterDistance = 432
        Me.splitContainer1.TabIndex = 0
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPageSQL)
        Me.tabControl1.Controls.Add(Me.tabPageData)
        Me.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl1.Location = New System.Drawing.Point(0, 36)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(1116, 602)
        Me.tabControl1.TabIndex = 2
        '
        'tabPageSQL
        '
        Me.tabPageSQL.Controls.Add(Me.splitContainer1)
        Me.tabPageSQL.Location = New System.Drawing.Point(4, 22)
        Me.tabPageSQL.Name = "tabPageSQL"
        Me.tabPageSQL.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageSQL.Size = New System.Drawing.Size(1108, 576)
        Me.tabPageSQL.TabIndex = 0
        Me.tabPageSQL.Text = "SQL"
        Me.tabPageSQL.UseVisualStyleBackColor = True
        '
        'tabPageData
        '
        Me.tabPageData.Controls.Add(Me.dataGridView1)
        Me.tabPageData.Location = New System.Drawing.Point(4, 22)
        Me.tabPageData.Name = "tabPageData"
        Me.tabPageData.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageData.Size = New System.Drawing.Size(1108, 576)
        Me.tabPageData.TabIndex = 1
        Me.tabPageData.Text = "Data"
        Me.tabPageData.UseVisualStyleBackColor = True
        '
        'dataGridView1
        '
        Me.dataGridView1.AllowUserToAddRows = False
        Me.dataGridView1.AllowUserToDeleteRows = False
        Me.dataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.dataGridView1.Name = "dataGridView1"
        Me.dataGridView1.ReadOnly = True
        Me.dataGridView1.Size = New System.Drawing.Size(1102, 570)
        Me.dataGridView1.TabIndex = 0
        '
        'plainTextSQLBuilder1
        '
        Me.plainTextSQLBuilder1.KeywordFormat = CType(1, ActiveDatabaseSoftware.ActiveQueryBuilder.KeywordFormat)
        Me.plainTextSQLBuilder1.QueryBuilder = Me.queryBuilder1
        '
        'mssqlMetadataProvider1
        '
        Me.mssqlMetadataProvider1.Connection = Nothing
        '
        'oledbMetadataProvider1
        '
        Me.oledbMetadataProvider1.Connection = Nothing
        '
        'imageList32
        '
        Me.imageList32.ImageStream = CType(resources.GetObject("imageList32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList32.TransparentColor = System.Drawing.Color.Magenta
        Me.imageList32.Images.SetKeyName(0, "0.bmp")
        Me.imageList32.Images.SetKeyName(1, "1.bmp")
        Me.imageList32.Images.SetKeyName(2, "2.bmp")
        '
        'openMetadataFileDialog
        '
        Me.openMetadataFileDialog.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
        '
        'saveMetadataFileDialog
        '
        Me.saveMetadataFileDialog.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*"
        '
        'msaccessSyntaxProvider1
        '
        Me.msaccessSyntaxProvider1.IdentCaseSens = CType(0, ActiveDatabaseSoftware.ActiveQueryBuilder.IdentCaseSensitivity)
        '
        'oracleSyntaxProvider1
        '
        Me.oracleSyntaxProvider1.ServerVersion = CType(3, ActiveDatabaseSoftware.ActiveQueryBuilder.OracleServerVersion)
        '
        'OracleSyntaxProvider2
        '
        Me.OracleSyntaxProvider2.ServerVersion = CType(3, ActiveDatabaseSoftware.ActiveQueryBuilder.OracleServerVersion)
        '
        'MssqlSyntaxProvider1
        '
        Me.MssqlSyntaxProvider1.DefaultSchema = ""
        '
        'MySQLMetadataProvider1
        '
        Me.MySQLMetadataProvider1.Connection = Nothing
        '
        'frm_QB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 638)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "frm_QB"
        Me.Text = "Query Builder"
        Me.panel1.ResumeLayout(False)
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        Me.splitContainer1.Panel2.PerformLayout()
        Me.splitContainer1.ResumeLayout(False)
        Me.tabControl1.ResumeLayout(False)
        Me.tabPageSQL.ResumeLayout(False)
        Me.tabPageData.ResumeLayout(False)
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents connectToMSSQLServerMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents connectToOracleServerMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents connectToAccessDatabaseMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents menuItem1 As System.Windows.Forms.MenuItem
    Private WithEvents menuItem2 As System.Windows.Forms.MenuItem
    Private WithEvents connectOleDbMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents connectODBCMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents oracleMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.OracleMetadataProvider
    Private WithEvents eventMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.EventMetadataProvider
    Private WithEvents mainMenu1 As System.Windows.Forms.MainMenu
    Private WithEvents propertiesMenuItem As System.Windows.Forms.MenuItem
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents linkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents odbcMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.ODBCMetadataProvider
    Private WithEvents imageList16 As System.Windows.Forms.ImageList
    Private WithEvents universalSyntaxProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.UniversalSyntaxProvider
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents queryBuilder1 As ActiveDatabaseSoftware.ActiveQueryBuilder.QueryBuilder
    Private WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPageSQL As System.Windows.Forms.TabPage
    Private WithEvents tabPageData As System.Windows.Forms.TabPage
    Private WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Private WithEvents plainTextSQLBuilder1 As ActiveDatabaseSoftware.ActiveQueryBuilder.PlainTextSQLBuilder
    Private WithEvents mssqlMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.MSSQLMetadataProvider
    Private WithEvents oledbMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.OLEDBMetadataProvider
    Private WithEvents imageList32 As System.Windows.Forms.ImageList
    Private WithEvents openMetadataFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents saveMetadataFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents refreshMetadataMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents editMetadataMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents clearMetadataMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents loadFromXMLMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents saveToXMLMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents msaccessSyntaxProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.MSAccessSyntaxProvider
    Friend WithEvents oracleSyntaxProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.OracleSyntaxProvider
    Friend WithEvents OracleSyntaxProvider2 As ActiveDatabaseSoftware.ActiveQueryBuilder.OracleSyntaxProvider
    Friend WithEvents MenuItemSaveToDataSource As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSaveAsPDC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSaveAsSDC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuLoadPDC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuLoadSDC As System.Windows.Forms.MenuItem
    Friend WithEvents ConnectToOutlook As System.Windows.Forms.MenuItem
    Friend WithEvents ConnectToExcel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuConnectionString As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemLoadFromDataSource As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents connectToMySQL As System.Windows.Forms.MenuItem
    Friend WithEvents connectToCurrentReportStorageFile As System.Windows.Forms.MenuItem
    Friend WithEvents connectCSVFolder As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MssqlSyntaxProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.MSSQLSyntaxProvider
    Friend WithEvents MySQLSyntaxProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.MySQLSyntaxProvider
    Friend WithEvents MySQLMetadataProvider1 As ActiveDatabaseSoftware.ActiveQueryBuilder.MySQLMetadataProvider
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents connectReportProcessorData As System.Windows.Forms.MenuItem

End Class
