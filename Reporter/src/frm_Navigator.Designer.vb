<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Navigator
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Navigator))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.btnReportDesign = New System.Windows.Forms.Button
        Me.btnDataSources = New System.Windows.Forms.Button
        Me.btnParameters = New System.Windows.Forms.Button
        Me.btnCategories = New System.Windows.Forms.Button
        Me.btnBatchGroups = New System.Windows.Forms.Button
        Me.btnAddToQueue = New System.Windows.Forms.Button
        Me.btnReportDefinitions = New System.Windows.Forms.Button
        Me.btnReportQueue = New System.Windows.Forms.Button
        Me.btnReports = New System.Windows.Forms.Button
        Me.btnPreferences = New System.Windows.Forms.Button
        Me.btnProcessLater = New System.Windows.Forms.Button
        Me.btnMyParameters = New System.Windows.Forms.Button
        Me.btnGlobalParameters = New System.Windows.Forms.Button
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnReportsCarousel = New System.Windows.Forms.Button
        Me.btnRepository = New System.Windows.Forms.Button
        Me.btnQueueList = New System.Windows.Forms.Button
        Me.btnService = New System.Windows.Forms.Button
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnReportDesign
        '
        Me.btnReportDesign.BackColor = System.Drawing.Color.Transparent
        Me.btnReportDesign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReportDesign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportDesign.FlatAppearance.BorderSize = 0
        Me.btnReportDesign.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReportDesign.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReportDesign.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportDesign.Location = New System.Drawing.Point(129, 180)
        Me.btnReportDesign.Name = "btnReportDesign"
        Me.btnReportDesign.Size = New System.Drawing.Size(143, 136)
        ToolTipTitleItem1.Text = "Report Designs"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "See the Report Design User Manual for more information."
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ToolTipController1.SetSuperTip(Me.btnReportDesign, SuperToolTip1)
        Me.btnReportDesign.TabIndex = 0
        Me.btnReportDesign.UseVisualStyleBackColor = False
        '
        'btnDataSources
        '
        Me.btnDataSources.BackColor = System.Drawing.Color.Transparent
        Me.btnDataSources.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDataSources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDataSources.FlatAppearance.BorderSize = 0
        Me.btnDataSources.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnDataSources.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDataSources.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDataSources.Location = New System.Drawing.Point(22, 100)
        Me.btnDataSources.Name = "btnDataSources"
        Me.btnDataSources.Size = New System.Drawing.Size(80, 216)
        ToolTipTitleItem3.Text = "Data Sources"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ToolTipController1.SetSuperTip(Me.btnDataSources, SuperToolTip2)
        Me.btnDataSources.TabIndex = 2
        Me.btnDataSources.UseVisualStyleBackColor = False
        '
        'btnParameters
        '
        Me.btnParameters.BackColor = System.Drawing.Color.Transparent
        Me.btnParameters.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnParameters.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnParameters.FlatAppearance.BorderSize = 0
        Me.btnParameters.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnParameters.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnParameters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnParameters.Location = New System.Drawing.Point(161, 93)
        Me.btnParameters.Name = "btnParameters"
        Me.btnParameters.Size = New System.Drawing.Size(75, 67)
        ToolTipTitleItem4.Text = "Data Parameters"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Using a Data Source, or just creating a list, define Data Parameters to be used t" & _
            "o control the contents of reports."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ToolTipController1.SetSuperTip(Me.btnParameters, SuperToolTip3)
        Me.btnParameters.TabIndex = 3
        Me.btnParameters.UseVisualStyleBackColor = False
        '
        'btnCategories
        '
        Me.btnCategories.BackColor = System.Drawing.Color.Transparent
        Me.btnCategories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCategories.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCategories.FlatAppearance.BorderSize = 0
        Me.btnCategories.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCategories.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCategories.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCategories.Location = New System.Drawing.Point(298, 346)
        Me.btnCategories.Name = "btnCategories"
        Me.btnCategories.Size = New System.Drawing.Size(87, 54)
        ToolTipTitleItem5.Text = "Categories"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Organize your Report Definitions into Categories. "
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ToolTipController1.SetSuperTip(Me.btnCategories, SuperToolTip4)
        Me.btnCategories.TabIndex = 4
        Me.btnCategories.UseVisualStyleBackColor = False
        '
        'btnBatchGroups
        '
        Me.btnBatchGroups.BackColor = System.Drawing.Color.Transparent
        Me.btnBatchGroups.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBatchGroups.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBatchGroups.FlatAppearance.BorderSize = 0
        Me.btnBatchGroups.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnBatchGroups.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBatchGroups.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBatchGroups.Location = New System.Drawing.Point(382, 346)
        Me.btnBatchGroups.Name = "btnBatchGroups"
        Me.btnBatchGroups.Size = New System.Drawing.Size(85, 54)
        ToolTipTitleItem6.Text = "Batch Groups"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "By defining a batch group, you can easily add a group of reports all at once to t" & _
            "he Report Queue"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ToolTipController1.SetSuperTip(Me.btnBatchGroups, SuperToolTip5)
        Me.btnBatchGroups.TabIndex = 5
        Me.btnBatchGroups.UseVisualStyleBackColor = False
        '
        'btnAddToQueue
        '
        Me.btnAddToQueue.BackColor = System.Drawing.Color.Transparent
        Me.btnAddToQueue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddToQueue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddToQueue.FlatAppearance.BorderSize = 0
        Me.btnAddToQueue.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAddToQueue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAddToQueue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddToQueue.Location = New System.Drawing.Point(487, 310)
        Me.btnAddToQueue.Name = "btnAddToQueue"
        Me.btnAddToQueue.Size = New System.Drawing.Size(90, 30)
        Me.btnAddToQueue.TabIndex = 6
        Me.btnAddToQueue.UseVisualStyleBackColor = False
        '
        'btnReportDefinitions
        '
        Me.btnReportDefinitions.BackColor = System.Drawing.Color.Transparent
        Me.btnReportDefinitions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReportDefinitions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportDefinitions.FlatAppearance.BorderSize = 0
        Me.btnReportDefinitions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReportDefinitions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReportDefinitions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportDefinitions.Location = New System.Drawing.Point(313, 100)
        Me.btnReportDefinitions.Name = "btnReportDefinitions"
        Me.btnReportDefinitions.Size = New System.Drawing.Size(140, 216)
        ToolTipTitleItem7.Text = "Report Definitions"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Defines a report based on a Design, Parameter(s), Category(s), and Batch Groups(s" & _
            ")."
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ToolTipController1.SetSuperTip(Me.btnReportDefinitions, SuperToolTip6)
        Me.btnReportDefinitions.TabIndex = 8
        Me.btnReportDefinitions.UseVisualStyleBackColor = False
        '
        'btnReportQueue
        '
        Me.btnReportQueue.BackColor = System.Drawing.Color.Transparent
        Me.btnReportQueue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReportQueue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportQueue.FlatAppearance.BorderSize = 0
        Me.btnReportQueue.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReportQueue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReportQueue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportQueue.Location = New System.Drawing.Point(609, 153)
        Me.btnReportQueue.Name = "btnReportQueue"
        Me.btnReportQueue.Size = New System.Drawing.Size(93, 91)
        ToolTipTitleItem8.Text = "Report Queue"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Contains a calendar view of the reports in the Queue.   You can add a group of rep" & _
            "orts by Batch Group name, or you can add reports individually."
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ToolTipController1.SetSuperTip(Me.btnReportQueue, SuperToolTip7)
        Me.btnReportQueue.TabIndex = 9
        Me.btnReportQueue.UseVisualStyleBackColor = False
        '
        'btnReports
        '
        Me.btnReports.BackColor = System.Drawing.Color.Transparent
        Me.btnReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReports.FlatAppearance.BorderSize = 0
        Me.btnReports.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReports.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReports.Location = New System.Drawing.Point(609, 266)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(93, 74)
        ToolTipTitleItem9.Text = "Reports"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "This is a list of reports that a user can select to run or add to the Report Queu" & _
            "e."
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ToolTipController1.SetSuperTip(Me.btnReports, SuperToolTip8)
        Me.btnReports.TabIndex = 10
        Me.btnReports.UseVisualStyleBackColor = False
        '
        'btnPreferences
        '
        Me.btnPreferences.BackColor = System.Drawing.Color.Transparent
        Me.btnPreferences.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPreferences.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreferences.FlatAppearance.BorderSize = 0
        Me.btnPreferences.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPreferences.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPreferences.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreferences.Location = New System.Drawing.Point(487, 356)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Size = New System.Drawing.Size(90, 44)
        ToolTipTitleItem10.Text = "Preferences"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Set the program, Email, FTP, data, and other preferences."
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.ToolTipController1.SetSuperTip(Me.btnPreferences, SuperToolTip9)
        Me.btnPreferences.TabIndex = 11
        Me.btnPreferences.UseVisualStyleBackColor = False
        '
        'btnProcessLater
        '
        Me.btnProcessLater.BackColor = System.Drawing.Color.Transparent
        Me.btnProcessLater.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnProcessLater.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcessLater.FlatAppearance.BorderSize = 0
        Me.btnProcessLater.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnProcessLater.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnProcessLater.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProcessLater.Location = New System.Drawing.Point(600, 9)
        Me.btnProcessLater.Name = "btnProcessLater"
        Me.btnProcessLater.Size = New System.Drawing.Size(109, 45)
        ToolTipTitleItem11.Text = "Process Report Queue"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Clicking here will start the Report Queue Processor. Reports will print when sche" & _
            "duled."
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.ToolTipController1.SetSuperTip(Me.btnProcessLater, SuperToolTip10)
        Me.btnProcessLater.TabIndex = 12
        Me.btnProcessLater.UseVisualStyleBackColor = False
        '
        'btnMyParameters
        '
        Me.btnMyParameters.BackColor = System.Drawing.Color.Transparent
        Me.btnMyParameters.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMyParameters.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyParameters.FlatAppearance.BorderSize = 0
        Me.btnMyParameters.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMyParameters.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMyParameters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMyParameters.Location = New System.Drawing.Point(202, 346)
        Me.btnMyParameters.Name = "btnMyParameters"
        Me.btnMyParameters.Size = New System.Drawing.Size(81, 54)
        ToolTipTitleItem12.Text = "My Parameters"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip11.Items.Add(ToolTipTitleItem12)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.ToolTipController1.SetSuperTip(Me.btnMyParameters, SuperToolTip11)
        Me.btnMyParameters.TabIndex = 13
        Me.btnMyParameters.UseVisualStyleBackColor = False
        '
        'btnGlobalParameters
        '
        Me.btnGlobalParameters.BackColor = System.Drawing.Color.Transparent
        Me.btnGlobalParameters.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGlobalParameters.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGlobalParameters.FlatAppearance.BorderSize = 0
        Me.btnGlobalParameters.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnGlobalParameters.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGlobalParameters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGlobalParameters.Location = New System.Drawing.Point(115, 346)
        Me.btnGlobalParameters.Name = "btnGlobalParameters"
        Me.btnGlobalParameters.Size = New System.Drawing.Size(81, 54)
        ToolTipTitleItem13.Text = "Global Parameters"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "These parameters are global to all users and can be displayed on any report.   A " & _
            "company name or address is a good example of this type of parameter."
        SuperToolTip12.Items.Add(ToolTipTitleItem13)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.ToolTipController1.SetSuperTip(Me.btnGlobalParameters, SuperToolTip12)
        Me.btnGlobalParameters.TabIndex = 14
        Me.btnGlobalParameters.UseVisualStyleBackColor = False
        '
        'ToolTipController1
        '
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.True
        Me.ToolTipController1.ShowBeak = True
        '
        'btnReportsCarousel
        '
        Me.btnReportsCarousel.BackColor = System.Drawing.Color.Transparent
        Me.btnReportsCarousel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReportsCarousel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportsCarousel.FlatAppearance.BorderSize = 0
        Me.btnReportsCarousel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReportsCarousel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReportsCarousel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportsCarousel.Location = New System.Drawing.Point(609, 346)
        Me.btnReportsCarousel.Name = "btnReportsCarousel"
        Me.btnReportsCarousel.Size = New System.Drawing.Size(93, 74)
        ToolTipTitleItem14.Text = "Reports"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "This is an annimated list of reports that a user can select to run or add to the " & _
            "Report Queue."
        SuperToolTip13.Items.Add(ToolTipTitleItem14)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ToolTipController1.SetSuperTip(Me.btnReportsCarousel, SuperToolTip13)
        Me.btnReportsCarousel.TabIndex = 15
        Me.btnReportsCarousel.UseVisualStyleBackColor = False
        '
        'btnRepository
        '
        Me.btnRepository.BackColor = System.Drawing.Color.Transparent
        Me.btnRepository.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRepository.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepository.FlatAppearance.BorderSize = 0
        Me.btnRepository.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnRepository.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRepository.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRepository.Location = New System.Drawing.Point(742, 136)
        Me.btnRepository.Name = "btnRepository"
        Me.btnRepository.Size = New System.Drawing.Size(90, 108)
        ToolTipTitleItem15.Text = "Repository"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "View the contents of the Repository Folder where reports are sent from the Report" & _
            " Queue."
        SuperToolTip14.Items.Add(ToolTipTitleItem15)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.ToolTipController1.SetSuperTip(Me.btnRepository, SuperToolTip14)
        Me.btnRepository.TabIndex = 16
        Me.btnRepository.UseVisualStyleBackColor = False
        '
        'btnQueueList
        '
        Me.btnQueueList.BackColor = System.Drawing.Color.Transparent
        Me.btnQueueList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnQueueList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQueueList.FlatAppearance.BorderSize = 0
        Me.btnQueueList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnQueueList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnQueueList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQueueList.Location = New System.Drawing.Point(609, 64)
        Me.btnQueueList.Name = "btnQueueList"
        Me.btnQueueList.Size = New System.Drawing.Size(93, 83)
        ToolTipTitleItem16.Text = "Report Queue"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Contains a list of reports scheduled to be run.   You can add a group of reports " & _
            "by Batch Group name, or you can add reports individually."
        SuperToolTip15.Items.Add(ToolTipTitleItem16)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.ToolTipController1.SetSuperTip(Me.btnQueueList, SuperToolTip15)
        Me.btnQueueList.TabIndex = 18
        Me.btnQueueList.UseVisualStyleBackColor = False
        '
        'btnService
        '
        Me.btnService.BackColor = System.Drawing.Color.Transparent
        Me.btnService.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnService.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnService.FlatAppearance.BorderSize = 0
        Me.btnService.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnService.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnService.Location = New System.Drawing.Point(489, 63)
        Me.btnService.Name = "btnService"
        Me.btnService.Size = New System.Drawing.Size(90, 180)
        ToolTipTitleItem17.Text = "Report Processor Service"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "You can setup a Windows service to handle the processing of the Report Queue.  Th" & _
            "is service will not only run reports as scheduled, but check for Email requests " & _
            "for reports."
        SuperToolTip16.Items.Add(ToolTipTitleItem17)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.ToolTipController1.SetSuperTip(Me.btnService, SuperToolTip16)
        Me.btnService.TabIndex = 20
        Me.btnService.UseVisualStyleBackColor = False
        '
        'cmdAbout
        '
        Me.cmdAbout.BackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAbout.FlatAppearance.BorderSize = 0
        Me.cmdAbout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAbout.Location = New System.Drawing.Point(12, 383)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(75, 44)
        Me.cmdAbout.TabIndex = 17
        Me.cmdAbout.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(858, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(31, 35)
        Me.cmdHelp.TabIndex = 19
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frm_Navigator
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.Navigator1g
        Me.ClientSize = New System.Drawing.Size(901, 434)
        Me.Controls.Add(Me.btnService)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnReportDesign)
        Me.Controls.Add(Me.btnQueueList)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.btnRepository)
        Me.Controls.Add(Me.btnReportsCarousel)
        Me.Controls.Add(Me.btnGlobalParameters)
        Me.Controls.Add(Me.btnMyParameters)
        Me.Controls.Add(Me.btnProcessLater)
        Me.Controls.Add(Me.btnPreferences)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.btnReportQueue)
        Me.Controls.Add(Me.btnReportDefinitions)
        Me.Controls.Add(Me.btnAddToQueue)
        Me.Controls.Add(Me.btnBatchGroups)
        Me.Controls.Add(Me.btnCategories)
        Me.Controls.Add(Me.btnParameters)
        Me.Controls.Add(Me.btnDataSources)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(909, 468)
        Me.Name = "frm_Navigator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Navigator"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnReportDesign As System.Windows.Forms.Button
    Friend WithEvents btnDataSources As System.Windows.Forms.Button
    Friend WithEvents btnParameters As System.Windows.Forms.Button
    Friend WithEvents btnCategories As System.Windows.Forms.Button
    Friend WithEvents btnBatchGroups As System.Windows.Forms.Button
    Friend WithEvents btnAddToQueue As System.Windows.Forms.Button
    Friend WithEvents btnReportDefinitions As System.Windows.Forms.Button
    Friend WithEvents btnReportQueue As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents btnPreferences As System.Windows.Forms.Button
    Friend WithEvents btnProcessLater As System.Windows.Forms.Button
    Friend WithEvents btnMyParameters As System.Windows.Forms.Button
    Friend WithEvents btnGlobalParameters As System.Windows.Forms.Button
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents btnReportsCarousel As System.Windows.Forms.Button
    Friend WithEvents btnRepository As System.Windows.Forms.Button
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents btnQueueList As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents btnService As System.Windows.Forms.Button
End Class
