<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PreferencesB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PreferencesB))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_ImageFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_Format = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_StartingDesign = New DevExpress.XtraEditors.RadioGroup()
        Me.SunsetAt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_QueueStartTime = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_WhenAddingToQueue = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_Longitude = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_Latitude = New DevExpress.XtraEditors.TextEdit()
        Me.Pref_Repository = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdBrowseRepository = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_StartMonthofFiscalYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pref_StartingForm = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.cmdTestEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.Pref_SMTP_SPA = New DevExpress.XtraEditors.CheckEdit()
        Me.Label_Control16 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_PDFPassword = New DevExpress.XtraEditors.TextEdit()
        Me.Pref_SMTPEnableSSL = New DevExpress.XtraEditors.CheckEdit()
        Me.Pref_DefaultEmailMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_DefaultEmailSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_DefaultFromEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_SMTPServerPort = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_SMTPPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_SMTPUserName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_SMTPServer = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_FTPPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_FTPUser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_FTPHost = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_CreateHomePage = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.Pref_PDCType = New DevExpress.XtraEditors.TextEdit()
        Me.Pref_SDCType = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_SDC = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.Pref_PDC = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.Pref_BackupLocation = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdBrowseBackupLocation = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.Pref_ImageFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_Format.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_StartingDesign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SunsetAt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_QueueStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_WhenAddingToQueue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_Longitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_Latitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_Repository.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_StartMonthofFiscalYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pref_StartingForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.Pref_SMTP_SPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_PDFPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SMTPEnableSSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_DefaultEmailMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_DefaultEmailSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_DefaultFromEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SMTPServerPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SMTPPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SMTPUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SMTPServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.Pref_FTPPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_FTPUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_FTPHost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.Pref_CreateHomePage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.Pref_PDCType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SDCType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_SDC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pref_PDC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.Pref_BackupLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl1.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(633, 412)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl26)
        Me.XtraTabPage1.Controls.Add(Me.Pref_ImageFormat)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl25)
        Me.XtraTabPage1.Controls.Add(Me.Pref_Format)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage1.Controls.Add(Me.Pref_StartingDesign)
        Me.XtraTabPage1.Controls.Add(Me.SunsetAt)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.Pref_QueueStartTime)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl7)
        Me.XtraTabPage1.Controls.Add(Me.Pref_WhenAddingToQueue)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl6)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl5)
        Me.XtraTabPage1.Controls.Add(Me.Pref_Longitude)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl4)
        Me.XtraTabPage1.Controls.Add(Me.Pref_Latitude)
        Me.XtraTabPage1.Controls.Add(Me.Pref_Repository)
        Me.XtraTabPage1.Controls.Add(Me.cmdBrowseRepository)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl2)
        Me.XtraTabPage1.Controls.Add(Me.Pref_StartMonthofFiscalYear)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl1)
        Me.XtraTabPage1.Controls.Add(Me.pref_StartingForm)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage1.Text = "Program"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(290, 369)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(116, 13)
        Me.LabelControl26.TabIndex = 23
        Me.LabelControl26.Text = "Carousel Image Format:"
        '
        'Pref_ImageFormat
        '
        Me.Pref_ImageFormat.Location = New System.Drawing.Point(412, 366)
        Me.Pref_ImageFormat.Name = "Pref_ImageFormat"
        Me.Pref_ImageFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Pref_ImageFormat.Properties.DropDownRows = 25
        Me.Pref_ImageFormat.Properties.Items.AddRange(New Object() {"BMP", "EMF", "WMF", "GIF", "JPEG", "PNG", "TIFF"})
        Me.Pref_ImageFormat.Size = New System.Drawing.Size(121, 20)
        Me.Pref_ImageFormat.TabIndex = 22
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(16, 369)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl25.TabIndex = 21
        Me.LabelControl25.Text = "Default Queue Format:"
        '
        'Pref_Format
        '
        Me.Pref_Format.Location = New System.Drawing.Point(128, 366)
        Me.Pref_Format.Name = "Pref_Format"
        Me.Pref_Format.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Pref_Format.Properties.DropDownRows = 25
        Me.Pref_Format.Properties.Items.AddRange(New Object() {"Printer", "PDF", "HTML (Single)", "HTML (Multiple)", "MHT", "RTF", "XLS", "XLSX", "CSV", "TXT", "BMP", "EMF", "WMF", "GIF", "JPEG", "PNG", "TIFF"})
        Me.Pref_Format.Size = New System.Drawing.Size(121, 20)
        Me.Pref_Format.TabIndex = 20
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(301, 232)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(232, 13)
        Me.LabelControl23.TabIndex = 19
        Me.LabelControl23.Text = "When starting a new Report Design start with..."
        '
        'Pref_StartingDesign
        '
        Me.Pref_StartingDesign.Location = New System.Drawing.Point(331, 249)
        Me.Pref_StartingDesign.Name = "Pref_StartingDesign"
        Me.Pref_StartingDesign.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Existing Data Source"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Wizard"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Nothing")})
        Me.Pref_StartingDesign.Size = New System.Drawing.Size(152, 71)
        Me.Pref_StartingDesign.TabIndex = 18
        '
        'SunsetAt
        '
        Me.SunsetAt.Location = New System.Drawing.Point(81, 201)
        Me.SunsetAt.Name = "SunsetAt"
        Me.SunsetAt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SunsetAt.Size = New System.Drawing.Size(452, 18)
        Me.SunsetAt.TabIndex = 17
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(16, 322)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(233, 27)
        Me.LabelControl8.TabIndex = 16
        Me.LabelControl8.Text = "Note:  You can always edit the time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           after the report " & _
            "was added to the Queue"
        '
        'Pref_QueueStartTime
        '
        Me.Pref_QueueStartTime.EditValue = New Date(2010, 11, 8, 0, 0, 0, 0)
        Me.Pref_QueueStartTime.Location = New System.Drawing.Point(149, 275)
        Me.Pref_QueueStartTime.Name = "Pref_QueueStartTime"
        Me.Pref_QueueStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Pref_QueueStartTime.Size = New System.Drawing.Size(100, 20)
        Me.Pref_QueueStartTime.TabIndex = 15
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(16, 232)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(236, 13)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "When adding to Queue, set time to run report ..."
        '
        'Pref_WhenAddingToQueue
        '
        Me.Pref_WhenAddingToQueue.Location = New System.Drawing.Point(16, 249)
        Me.Pref_WhenAddingToQueue.Name = "Pref_WhenAddingToQueue"
        Me.Pref_WhenAddingToQueue.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "At Sunset"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "At specific time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3 minutes after added to queue")})
        Me.Pref_WhenAddingToQueue.Size = New System.Drawing.Size(233, 71)
        Me.Pref_WhenAddingToQueue.TabIndex = 13
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(239, 140)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(316, 54)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "To automatically calculate sunset....." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter coordinates as a signed number." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter latitud" & _
            "e as ##.###### with + for N and - for S " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter longitude as ##.###### with " & _
            "+ for E and - for W"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 177)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Longitude:"
        '
        'Pref_Longitude
        '
        Me.Pref_Longitude.Location = New System.Drawing.Point(81, 174)
        Me.Pref_Longitude.Name = "Pref_Longitude"
        Me.Pref_Longitude.Size = New System.Drawing.Size(140, 20)
        Me.Pref_Longitude.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 153)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "Latitude:"
        '
        'Pref_Latitude
        '
        Me.Pref_Latitude.Location = New System.Drawing.Point(81, 150)
        Me.Pref_Latitude.Name = "Pref_Latitude"
        Me.Pref_Latitude.Size = New System.Drawing.Size(140, 20)
        Me.Pref_Latitude.TabIndex = 8
        '
        'Pref_Repository
        '
        Me.Pref_Repository.Location = New System.Drawing.Point(121, 64)
        Me.Pref_Repository.Name = "Pref_Repository"
        Me.Pref_Repository.Size = New System.Drawing.Size(412, 70)
        Me.Pref_Repository.TabIndex = 7
        Me.Pref_Repository.Tag = "Repository Location"
        '
        'cmdBrowseRepository
        '
        Me.cmdBrowseRepository.Location = New System.Drawing.Point(539, 66)
        Me.cmdBrowseRepository.Name = "cmdBrowseRepository"
        Me.cmdBrowseRepository.Size = New System.Drawing.Size(30, 23)
        Me.cmdBrowseRepository.TabIndex = 6
        Me.cmdBrowseRepository.Text = "..."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(16, 66)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(99, 68)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Repository Location:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Location where reports are sent from the Report Queue)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(125, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "First Month of Fiscal Year:"
        '
        'Pref_StartMonthofFiscalYear
        '
        Me.Pref_StartMonthofFiscalYear.Location = New System.Drawing.Point(147, 36)
        Me.Pref_StartMonthofFiscalYear.Name = "Pref_StartMonthofFiscalYear"
        Me.Pref_StartMonthofFiscalYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Pref_StartMonthofFiscalYear.Properties.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.Pref_StartMonthofFiscalYear.Size = New System.Drawing.Size(126, 20)
        Me.Pref_StartMonthofFiscalYear.TabIndex = 2
        Me.Pref_StartMonthofFiscalYear.Tag = "Start Month of Fiscal Year"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Starting Form:"
        '
        'pref_StartingForm
        '
        Me.pref_StartingForm.Location = New System.Drawing.Point(91, 10)
        Me.pref_StartingForm.Name = "pref_StartingForm"
        Me.pref_StartingForm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pref_StartingForm.Properties.Items.AddRange(New Object() {"Report List", "Report Carousel", "Navigator", "None"})
        Me.pref_StartingForm.Size = New System.Drawing.Size(182, 20)
        Me.pref_StartingForm.TabIndex = 0
        Me.pref_StartingForm.Tag = "Starting Form"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.cmdTestEmail)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTP_SPA)
        Me.XtraTabPage2.Controls.Add(Me.Label_Control16)
        Me.XtraTabPage2.Controls.Add(Me.Pref_PDFPassword)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTPEnableSSL)
        Me.XtraTabPage2.Controls.Add(Me.Pref_DefaultEmailMessage)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage2.Controls.Add(Me.Pref_DefaultEmailSubject)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage2.Controls.Add(Me.Pref_DefaultFromEmailAddress)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTPServerPort)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTPPassword)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl10)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTPUserName)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl9)
        Me.XtraTabPage2.Controls.Add(Me.Pref_SMTPServer)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage2.Text = "Email"
        '
        'cmdTestEmail
        '
        Me.cmdTestEmail.Location = New System.Drawing.Point(415, 330)
        Me.cmdTestEmail.Name = "cmdTestEmail"
        Me.cmdTestEmail.Size = New System.Drawing.Size(111, 23)
        Me.cmdTestEmail.TabIndex = 19
        Me.cmdTestEmail.Text = "Send Test Email"
        '
        'Pref_SMTP_SPA
        '
        Me.Pref_SMTP_SPA.Location = New System.Drawing.Point(170, 119)
        Me.Pref_SMTP_SPA.Name = "Pref_SMTP_SPA"
        Me.Pref_SMTP_SPA.Properties.Caption = "Log on using Secure Password Authentication (SPA)"
        Me.Pref_SMTP_SPA.Size = New System.Drawing.Size(301, 19)
        Me.Pref_SMTP_SPA.TabIndex = 5
        '
        'Label_Control16
        '
        Me.Label_Control16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label_Control16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label_Control16.Location = New System.Drawing.Point(20, 369)
        Me.Label_Control16.Name = "Label_Control16"
        Me.Label_Control16.Size = New System.Drawing.Size(146, 19)
        Me.Label_Control16.TabIndex = 18
        Me.Label_Control16.Text = "PDF Password:"
        '
        'Pref_PDFPassword
        '
        Me.Pref_PDFPassword.Location = New System.Drawing.Point(172, 369)
        Me.Pref_PDFPassword.Name = "Pref_PDFPassword"
        Me.Pref_PDFPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pref_PDFPassword.Size = New System.Drawing.Size(354, 20)
        Me.Pref_PDFPassword.TabIndex = 9
        '
        'Pref_SMTPEnableSSL
        '
        Me.Pref_SMTPEnableSSL.Location = New System.Drawing.Point(170, 94)
        Me.Pref_SMTPEnableSSL.Name = "Pref_SMTPEnableSSL"
        Me.Pref_SMTPEnableSSL.Properties.Caption = "SMTP Enable SSL"
        Me.Pref_SMTPEnableSSL.Size = New System.Drawing.Size(129, 19)
        Me.Pref_SMTPEnableSSL.TabIndex = 4
        '
        'Pref_DefaultEmailMessage
        '
        Me.Pref_DefaultEmailMessage.Location = New System.Drawing.Point(171, 228)
        Me.Pref_DefaultEmailMessage.Name = "Pref_DefaultEmailMessage"
        Me.Pref_DefaultEmailMessage.Size = New System.Drawing.Size(353, 96)
        Me.Pref_DefaultEmailMessage.TabIndex = 8
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(50, 156)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl16.TabIndex = 14
        Me.LabelControl16.Text = "Default..."
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl15.Location = New System.Drawing.Point(18, 227)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl15.TabIndex = 13
        Me.LabelControl15.Text = "Email Message:"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(18, 201)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Text = "Email Subject:"
        '
        'Pref_DefaultEmailSubject
        '
        Me.Pref_DefaultEmailSubject.Location = New System.Drawing.Point(170, 201)
        Me.Pref_DefaultEmailSubject.Name = "Pref_DefaultEmailSubject"
        Me.Pref_DefaultEmailSubject.Size = New System.Drawing.Size(354, 20)
        Me.Pref_DefaultEmailSubject.TabIndex = 7
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(18, 175)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl13.TabIndex = 9
        Me.LabelControl13.Text = "From Email Address:"
        '
        'Pref_DefaultFromEmailAddress
        '
        Me.Pref_DefaultFromEmailAddress.Location = New System.Drawing.Point(170, 175)
        Me.Pref_DefaultFromEmailAddress.Name = "Pref_DefaultFromEmailAddress"
        Me.Pref_DefaultFromEmailAddress.Size = New System.Drawing.Size(354, 20)
        Me.Pref_DefaultFromEmailAddress.TabIndex = 6
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(441, 14)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(34, 19)
        Me.LabelControl12.TabIndex = 7
        Me.LabelControl12.Text = "Port:"
        '
        'Pref_SMTPServerPort
        '
        Me.Pref_SMTPServerPort.EditValue = "25"
        Me.Pref_SMTPServerPort.Location = New System.Drawing.Point(481, 14)
        Me.Pref_SMTPServerPort.Name = "Pref_SMTPServerPort"
        Me.Pref_SMTPServerPort.Size = New System.Drawing.Size(43, 20)
        Me.Pref_SMTPServerPort.TabIndex = 1
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(87, 67)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(151, 19)
        Me.LabelControl11.TabIndex = 5
        Me.LabelControl11.Text = "SMTP Password (if required):"
        '
        'Pref_SMTPPassword
        '
        Me.Pref_SMTPPassword.Location = New System.Drawing.Point(244, 67)
        Me.Pref_SMTPPassword.Name = "Pref_SMTPPassword"
        Me.Pref_SMTPPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pref_SMTPPassword.Size = New System.Drawing.Size(280, 20)
        Me.Pref_SMTPPassword.TabIndex = 3
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(87, 41)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(151, 19)
        Me.LabelControl10.TabIndex = 3
        Me.LabelControl10.Text = "SMTP User Name (if required):"
        '
        'Pref_SMTPUserName
        '
        Me.Pref_SMTPUserName.Location = New System.Drawing.Point(244, 41)
        Me.Pref_SMTPUserName.Name = "Pref_SMTPUserName"
        Me.Pref_SMTPUserName.Size = New System.Drawing.Size(280, 20)
        Me.Pref_SMTPUserName.TabIndex = 2
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(87, 15)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(77, 19)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "SMTP Server:"
        '
        'Pref_SMTPServer
        '
        Me.Pref_SMTPServer.Location = New System.Drawing.Point(170, 15)
        Me.Pref_SMTPServer.Name = "Pref_SMTPServer"
        Me.Pref_SMTPServer.Size = New System.Drawing.Size(272, 20)
        Me.Pref_SMTPServer.TabIndex = 0
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage3.Controls.Add(Me.Pref_FTPPassword)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage3.Controls.Add(Me.Pref_FTPUser)
        Me.XtraTabPage3.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage3.Controls.Add(Me.Pref_FTPHost)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage3.Text = "FTP"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(27, 71)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl17.TabIndex = 11
        Me.LabelControl17.Text = "FTP Password:"
        '
        'Pref_FTPPassword
        '
        Me.Pref_FTPPassword.Location = New System.Drawing.Point(179, 71)
        Me.Pref_FTPPassword.Name = "Pref_FTPPassword"
        Me.Pref_FTPPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pref_FTPPassword.Size = New System.Drawing.Size(354, 20)
        Me.Pref_FTPPassword.TabIndex = 10
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(27, 45)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl18.TabIndex = 9
        Me.LabelControl18.Text = "FTP User:"
        '
        'Pref_FTPUser
        '
        Me.Pref_FTPUser.Location = New System.Drawing.Point(179, 45)
        Me.Pref_FTPUser.Name = "Pref_FTPUser"
        Me.Pref_FTPUser.Size = New System.Drawing.Size(354, 20)
        Me.Pref_FTPUser.TabIndex = 8
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.Location = New System.Drawing.Point(27, 19)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(146, 19)
        Me.LabelControl19.TabIndex = 7
        Me.LabelControl19.Text = "FTP Host:"
        '
        'Pref_FTPHost
        '
        Me.Pref_FTPHost.Location = New System.Drawing.Point(179, 19)
        Me.Pref_FTPHost.Name = "Pref_FTPHost"
        Me.Pref_FTPHost.Size = New System.Drawing.Size(354, 20)
        Me.Pref_FTPHost.TabIndex = 6
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage4.Controls.Add(Me.Pref_CreateHomePage)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage4.Text = "Web"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(21, 17)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(217, 39)
        Me.LabelControl20.TabIndex = 1
        Me.LabelControl20.Text = "When sending a report to a local file location, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you can optionally have the Report " & _
            "Manager " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "create a Home page with links to the reports."
        '
        'Pref_CreateHomePage
        '
        Me.Pref_CreateHomePage.Location = New System.Drawing.Point(19, 62)
        Me.Pref_CreateHomePage.Name = "Pref_CreateHomePage"
        Me.Pref_CreateHomePage.Properties.Caption = "Create Home Page"
        Me.Pref_CreateHomePage.Size = New System.Drawing.Size(130, 19)
        Me.Pref_CreateHomePage.TabIndex = 0
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.Pref_PDCType)
        Me.XtraTabPage5.Controls.Add(Me.Pref_SDCType)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl22)
        Me.XtraTabPage5.Controls.Add(Me.Pref_SDC)
        Me.XtraTabPage5.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage5.Controls.Add(Me.Pref_PDC)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage5.Text = "Data"
        '
        'Pref_PDCType
        '
        Me.Pref_PDCType.Location = New System.Drawing.Point(21, 40)
        Me.Pref_PDCType.Name = "Pref_PDCType"
        Me.Pref_PDCType.Size = New System.Drawing.Size(169, 20)
        Me.Pref_PDCType.TabIndex = 1
        '
        'Pref_SDCType
        '
        Me.Pref_SDCType.Location = New System.Drawing.Point(21, 228)
        Me.Pref_SDCType.Name = "Pref_SDCType"
        Me.Pref_SDCType.Size = New System.Drawing.Size(169, 20)
        Me.Pref_SDCType.TabIndex = 4
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(21, 209)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Secondary Data Connection (SDC):"
        '
        'Pref_SDC
        '
        Me.Pref_SDC.Location = New System.Drawing.Point(21, 254)
        Me.Pref_SDC.Name = "Pref_SDC"
        Me.Pref_SDC.Size = New System.Drawing.Size(530, 131)
        Me.Pref_SDC.TabIndex = 5
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(21, 18)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(204, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Primary/Preferred Data Connection (PDC):"
        '
        'Pref_PDC
        '
        Me.Pref_PDC.Location = New System.Drawing.Point(21, 66)
        Me.Pref_PDC.Name = "Pref_PDC"
        Me.Pref_PDC.Size = New System.Drawing.Size(530, 137)
        Me.Pref_PDC.TabIndex = 2
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.Pref_BackupLocation)
        Me.XtraTabPage6.Controls.Add(Me.cmdBrowseBackupLocation)
        Me.XtraTabPage6.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage6.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(573, 406)
        Me.XtraTabPage6.Text = "Backups"
        Me.XtraTabPage6.UseWaitCursor = True
        '
        'Pref_BackupLocation
        '
        Me.Pref_BackupLocation.Location = New System.Drawing.Point(115, 15)
        Me.Pref_BackupLocation.Name = "Pref_BackupLocation"
        Me.Pref_BackupLocation.Size = New System.Drawing.Size(412, 70)
        Me.Pref_BackupLocation.TabIndex = 10
        Me.Pref_BackupLocation.Tag = "Repository Location"
        Me.Pref_BackupLocation.UseWaitCursor = True
        '
        'cmdBrowseBackupLocation
        '
        Me.cmdBrowseBackupLocation.Location = New System.Drawing.Point(533, 17)
        Me.cmdBrowseBackupLocation.Name = "cmdBrowseBackupLocation"
        Me.cmdBrowseBackupLocation.Size = New System.Drawing.Size(30, 23)
        Me.cmdBrowseBackupLocation.TabIndex = 9
        Me.cmdBrowseBackupLocation.Text = "..."
        Me.cmdBrowseBackupLocation.UseWaitCursor = True
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Location = New System.Drawing.Point(10, 17)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(99, 68)
        Me.LabelControl24.TabIndex = 8
        Me.LabelControl24.Text = "Backup Folder:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Suggest" & _
            " this be a different disk " & _
            "or network location)"
        Me.LabelControl24.UseWaitCursor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(565, 432)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frm_PreferencesB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 467)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_PreferencesB"
        Me.Text = "Preferences"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.Pref_ImageFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_Format.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_StartingDesign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SunsetAt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_QueueStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_WhenAddingToQueue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_Longitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_Latitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_Repository.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_StartMonthofFiscalYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pref_StartingForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.Pref_SMTP_SPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_PDFPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SMTPEnableSSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_DefaultEmailMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_DefaultEmailSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_DefaultFromEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SMTPServerPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SMTPPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SMTPUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SMTPServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.Pref_FTPPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_FTPUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_FTPHost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.XtraTabPage4.PerformLayout()
        CType(Me.Pref_CreateHomePage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage5.PerformLayout()
        CType(Me.Pref_PDCType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SDCType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_SDC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pref_PDC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.Pref_BackupLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_StartMonthofFiscalYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pref_StartingForm As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdBrowseRepository As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pref_Repository As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_Longitude As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_Latitude As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_QueueStartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_WhenAddingToQueue As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SunsetAt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_SMTPServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_DefaultEmailSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_DefaultFromEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_SMTPServerPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_SMTPPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_SMTPUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pref_DefaultEmailMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_FTPPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_FTPUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_FTPHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pref_CreateHomePage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Pref_SMTPEnableSSL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_SDC As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_PDC As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label_Control16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_PDFPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pref_StartingDesign As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Pref_BackupLocation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdBrowseBackupLocation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_Format As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pref_ImageFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Pref_PDCType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pref_SDCType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pref_SMTP_SPA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdTestEmail As DevExpress.XtraEditors.SimpleButton
End Class
