<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_EditQueueDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_EditQueueDetail))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.zFTP = New DevExpress.XtraEditors.CheckEdit
        Me.TblRptQueueBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New DataSet1
        Me.zTimeStampFile = New DevExpress.XtraEditors.CheckEdit
        Me.zEndDate = New DevExpress.XtraEditors.TextEdit
        Me.zReminderInfo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.zNumCopies = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.zPrinter = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.zSubject = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.zUserID = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.zEmailSubject = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.zEmailCC = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.zEmailTo = New DevExpress.XtraEditors.TextEdit
        Me.zEmailMessage = New DevExpress.XtraEditors.MemoEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.zDestination = New DevExpress.XtraEditors.TextEdit
        Me.zFormat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.zPriority = New DevExpress.XtraEditors.SpinEdit
        Me.zStartTime = New DevExpress.XtraEditors.TimeEdit
        Me.zStartDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.zDateTimeAdded = New DevExpress.XtraEditors.TextEdit
        Me.zDateTimeProcessed = New DevExpress.XtraEditors.TextEdit
        Me.zRptDefID = New DevExpress.XtraEditors.LookUpEdit
        Me.TblRptDefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.zEmailStatus = New DevExpress.XtraEditors.MemoEdit
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton
        Me.Tbl_RptQueueTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptQueueTableAdapter
        Me.Tbl_RptDefTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.zFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptQueueBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zTimeStampFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zReminderInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zNumCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zPrinter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.zEmailSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zEmailCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zEmailTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zEmailMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zDestination.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zPriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zDateTimeAdded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zDateTimeProcessed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zRptDefID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zEmailStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.zFTP)
        Me.GroupControl1.Controls.Add(Me.zTimeStampFile)
        Me.GroupControl1.Controls.Add(Me.zEndDate)
        Me.GroupControl1.Controls.Add(Me.zReminderInfo)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.zNumCopies)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.zPrinter)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.zSubject)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.zUserID)
        Me.GroupControl1.Controls.Add(Me.GroupControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.btnBrowse)
        Me.GroupControl1.Controls.Add(Me.zDestination)
        Me.GroupControl1.Controls.Add(Me.zFormat)
        Me.GroupControl1.Controls.Add(Me.zPriority)
        Me.GroupControl1.Controls.Add(Me.zStartTime)
        Me.GroupControl1.Controls.Add(Me.zStartDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.zDateTimeAdded)
        Me.GroupControl1.Controls.Add(Me.zDateTimeProcessed)
        Me.GroupControl1.Controls.Add(Me.zRptDefID)
        Me.GroupControl1.Controls.Add(Me.zEmailStatus)
        Me.GroupControl1.Location = New System.Drawing.Point(13, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(798, 537)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'zFTP
        '
        Me.zFTP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "FTP", True))
        Me.zFTP.Location = New System.Drawing.Point(472, 57)
        Me.zFTP.Name = "zFTP"
        Me.zFTP.Properties.Caption = "Send to FTP site into Destination Folder"
        Me.zFTP.Size = New System.Drawing.Size(279, 19)
        Me.zFTP.TabIndex = 45
        '
        'TblRptQueueBindingSource
        '
        Me.TblRptQueueBindingSource.DataMember = "tbl_RptQueue"
        Me.TblRptQueueBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'zTimeStampFile
        '
        Me.zTimeStampFile.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "TimeStampFile", True))
        Me.zTimeStampFile.Location = New System.Drawing.Point(264, 57)
        Me.zTimeStampFile.Name = "zTimeStampFile"
        Me.zTimeStampFile.Properties.Caption = "Date Time Stamp included in filename"
        Me.zTimeStampFile.Size = New System.Drawing.Size(219, 19)
        Me.zTimeStampFile.TabIndex = 44
        '
        'zEndDate
        '
        Me.zEndDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "EndDate", True))
        Me.zEndDate.Location = New System.Drawing.Point(715, 5)
        Me.zEndDate.Name = "zEndDate"
        Me.zEndDate.Size = New System.Drawing.Size(0, 20)
        Me.zEndDate.TabIndex = 43
        '
        'zReminderInfo
        '
        Me.zReminderInfo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "ReminderInfo", True))
        Me.zReminderInfo.Location = New System.Drawing.Point(713, 26)
        Me.zReminderInfo.Name = "zReminderInfo"
        Me.zReminderInfo.Size = New System.Drawing.Size(0, 20)
        Me.zReminderInfo.TabIndex = 42
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.Location = New System.Drawing.Point(675, 82)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl16.TabIndex = 41
        Me.LabelControl16.Text = "Copies:"
        '
        'zNumCopies
        '
        Me.zNumCopies.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "NumCopies", True))
        Me.zNumCopies.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zNumCopies.Location = New System.Drawing.Point(726, 82)
        Me.zNumCopies.Name = "zNumCopies"
        Me.zNumCopies.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.zNumCopies.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.zNumCopies.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zNumCopies.Size = New System.Drawing.Size(55, 20)
        Me.zNumCopies.TabIndex = 6
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl15.Location = New System.Drawing.Point(293, 82)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl15.TabIndex = 5
        Me.LabelControl15.Text = "Printer:"
        '
        'zPrinter
        '
        Me.zPrinter.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "Printer", True))
        Me.zPrinter.Location = New System.Drawing.Point(344, 82)
        Me.zPrinter.Name = "zPrinter"
        Me.zPrinter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zPrinter.Properties.DropDownRows = 20
        Me.zPrinter.Size = New System.Drawing.Size(322, 20)
        Me.zPrinter.TabIndex = 5
        '
        'LabelControl14
        '
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(474, 29)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(246, 22)
        Me.LabelControl14.TabIndex = 37
        Me.LabelControl14.Text = "To schedule recurrence, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "edit the queue entry from the calendar vie" & _
            "w."
        '
        'zSubject
        '
        Me.zSubject.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "Subject", True))
        Me.zSubject.Location = New System.Drawing.Point(713, 5)
        Me.zSubject.Name = "zSubject"
        Me.zSubject.Size = New System.Drawing.Size(0, 20)
        Me.zSubject.TabIndex = 36
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(3, 325)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl13.TabIndex = 35
        Me.LabelControl13.Text = "Status:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(3, 460)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl12.TabIndex = 33
        Me.LabelControl12.Text = "User ID:"
        '
        'zUserID
        '
        Me.zUserID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "UserID", True))
        Me.zUserID.Location = New System.Drawing.Point(176, 461)
        Me.zUserID.Name = "zUserID"
        Me.zUserID.Properties.DisplayFormat.FormatString = "d"
        Me.zUserID.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zUserID.Properties.EditFormat.FormatString = "d"
        Me.zUserID.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zUserID.Properties.Mask.EditMask = "d"
        Me.zUserID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.zUserID.Properties.ReadOnly = True
        Me.zUserID.Size = New System.Drawing.Size(192, 20)
        Me.zUserID.TabIndex = 10
        Me.zUserID.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.zEmailSubject)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.zEmailCC)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.zEmailTo)
        Me.GroupControl2.Controls.Add(Me.zEmailMessage)
        Me.GroupControl2.Location = New System.Drawing.Point(10, 135)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(710, 185)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Email Options"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(23, 102)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(137, 21)
        Me.LabelControl11.TabIndex = 38
        Me.LabelControl11.Text = "Email Message:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(23, 76)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(137, 21)
        Me.LabelControl10.TabIndex = 36
        Me.LabelControl10.Text = "Email Subject:"
        '
        'zEmailSubject
        '
        Me.zEmailSubject.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "EmailSubject", True))
        Me.zEmailSubject.Location = New System.Drawing.Point(166, 77)
        Me.zEmailSubject.Name = "zEmailSubject"
        Me.zEmailSubject.Size = New System.Drawing.Size(531, 20)
        Me.zEmailSubject.TabIndex = 2
        Me.zEmailSubject.TabStop = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(23, 50)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(137, 21)
        Me.LabelControl9.TabIndex = 34
        Me.LabelControl9.Text = "Email CC:"
        '
        'zEmailCC
        '
        Me.zEmailCC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "EmailCC", True))
        Me.zEmailCC.Location = New System.Drawing.Point(166, 51)
        Me.zEmailCC.Name = "zEmailCC"
        Me.zEmailCC.Size = New System.Drawing.Size(531, 20)
        Me.zEmailCC.TabIndex = 1
        Me.zEmailCC.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(23, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(137, 21)
        Me.LabelControl8.TabIndex = 32
        Me.LabelControl8.Text = "Email To:"
        '
        'zEmailTo
        '
        Me.zEmailTo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "EmailTo", True))
        Me.zEmailTo.Location = New System.Drawing.Point(166, 25)
        Me.zEmailTo.Name = "zEmailTo"
        Me.zEmailTo.Size = New System.Drawing.Size(531, 20)
        Me.zEmailTo.TabIndex = 0
        Me.zEmailTo.TabStop = False
        '
        'zEmailMessage
        '
        Me.zEmailMessage.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "EmailMessage", True))
        Me.zEmailMessage.Location = New System.Drawing.Point(166, 103)
        Me.zEmailMessage.Name = "zEmailMessage"
        Me.zEmailMessage.Size = New System.Drawing.Size(531, 72)
        Me.zEmailMessage.TabIndex = 3
        Me.zEmailMessage.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(3, 512)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl7.TabIndex = 22
        Me.LabelControl7.Text = "Date/Time Processed:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(3, 486)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl6.TabIndex = 20
        Me.LabelControl6.Text = "Date/Time Added:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(10, 108)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(160, 21)
        Me.LabelControl4.TabIndex = 18
        Me.LabelControl4.Text = "Destination Folder:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(10, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(160, 20)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Format:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(20, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "Priority:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(3, 29)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl5.TabIndex = 15
        Me.LabelControl5.Text = "Date and Time to Run Report(s):"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(713, 108)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(73, 21)
        Me.btnBrowse.TabIndex = 6
        Me.btnBrowse.Text = "Browse"
        '
        'zDestination
        '
        Me.zDestination.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "DestinationFolder", True))
        Me.zDestination.Location = New System.Drawing.Point(176, 109)
        Me.zDestination.Name = "zDestination"
        Me.zDestination.Size = New System.Drawing.Size(531, 20)
        Me.zDestination.TabIndex = 7
        '
        'zFormat
        '
        Me.zFormat.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "Format", True))
        Me.zFormat.Location = New System.Drawing.Point(176, 82)
        Me.zFormat.Name = "zFormat"
        Me.zFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zFormat.Properties.DropDownRows = 25
        Me.zFormat.Properties.Items.AddRange(New Object() {"Printer", "PDF", "HTML (Single)", "HTML (Multiple)", "MHT", "RTF", "XLS", "XLSX", "CSV", "TXT", "BMP", "EMF", "WMF", "GIF", "JPEG", "PNG", "TIFF"})
        Me.zFormat.Size = New System.Drawing.Size(111, 20)
        Me.zFormat.TabIndex = 4
        '
        'zPriority
        '
        Me.zPriority.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "Priority", True))
        Me.zPriority.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zPriority.Location = New System.Drawing.Point(176, 56)
        Me.zPriority.Name = "zPriority"
        Me.zPriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.zPriority.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.zPriority.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zPriority.Size = New System.Drawing.Size(68, 20)
        Me.zPriority.TabIndex = 3
        '
        'zStartTime
        '
        Me.zStartTime.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "StartDate", True))
        Me.zStartTime.EditValue = New Date(2010, 2, 2, 0, 0, 0, 0)
        Me.zStartTime.Location = New System.Drawing.Point(374, 29)
        Me.zStartTime.Name = "zStartTime"
        Me.zStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.zStartTime.Size = New System.Drawing.Size(93, 20)
        Me.zStartTime.TabIndex = 2
        '
        'zStartDate
        '
        Me.zStartDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "StartDate", True))
        Me.zStartDate.EditValue = Nothing
        Me.zStartDate.Location = New System.Drawing.Point(176, 30)
        Me.zStartDate.Name = "zStartDate"
        Me.zStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.zStartDate.Size = New System.Drawing.Size(192, 20)
        Me.zStartDate.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(164, 17)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Report Definition Name:"
        '
        'zDateTimeAdded
        '
        Me.zDateTimeAdded.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "DateTimeAdded", True))
        Me.zDateTimeAdded.Location = New System.Drawing.Point(176, 487)
        Me.zDateTimeAdded.Name = "zDateTimeAdded"
        Me.zDateTimeAdded.Properties.DisplayFormat.FormatString = "g"
        Me.zDateTimeAdded.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zDateTimeAdded.Properties.EditFormat.FormatString = "g"
        Me.zDateTimeAdded.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zDateTimeAdded.Properties.Mask.EditMask = "d"
        Me.zDateTimeAdded.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.zDateTimeAdded.Properties.ReadOnly = True
        Me.zDateTimeAdded.Size = New System.Drawing.Size(192, 20)
        Me.zDateTimeAdded.TabIndex = 11
        Me.zDateTimeAdded.TabStop = False
        '
        'zDateTimeProcessed
        '
        Me.zDateTimeProcessed.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "DateTimeProcessed", True))
        Me.zDateTimeProcessed.Location = New System.Drawing.Point(176, 513)
        Me.zDateTimeProcessed.Name = "zDateTimeProcessed"
        Me.zDateTimeProcessed.Properties.DisplayFormat.FormatString = "g"
        Me.zDateTimeProcessed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zDateTimeProcessed.Properties.EditFormat.FormatString = "g"
        Me.zDateTimeProcessed.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zDateTimeProcessed.Properties.Mask.EditMask = "d"
        Me.zDateTimeProcessed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.zDateTimeProcessed.Properties.ReadOnly = True
        Me.zDateTimeProcessed.Size = New System.Drawing.Size(192, 20)
        Me.zDateTimeProcessed.TabIndex = 12
        Me.zDateTimeProcessed.TabStop = False
        '
        'zRptDefID
        '
        Me.zRptDefID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "RptDefID", True))
        Me.zRptDefID.Location = New System.Drawing.Point(176, 5)
        Me.zRptDefID.Name = "zRptDefID"
        Me.zRptDefID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zRptDefID.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDefID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDefName", "Name")})
        Me.zRptDefID.Properties.DataSource = Me.TblRptDefBindingSource
        Me.zRptDefID.Properties.DisplayMember = "RptDefName"
        Me.zRptDefID.Properties.NullText = ""
        Me.zRptDefID.Properties.ValueMember = "RptDefID"
        Me.zRptDefID.Size = New System.Drawing.Size(531, 20)
        Me.zRptDefID.TabIndex = 0
        Me.zRptDefID.TabStop = False
        '
        'TblRptDefBindingSource
        '
        Me.TblRptDefBindingSource.DataMember = "tbl_RptDef"
        Me.TblRptDefBindingSource.DataSource = Me.DataSet1
        '
        'zEmailStatus
        '
        Me.zEmailStatus.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptQueueBindingSource, "StatusMessage", True))
        Me.zEmailStatus.Location = New System.Drawing.Point(176, 326)
        Me.zEmailStatus.Name = "zEmailStatus"
        Me.zEmailStatus.Properties.DisplayFormat.FormatString = "d"
        Me.zEmailStatus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zEmailStatus.Properties.EditFormat.FormatString = "d"
        Me.zEmailStatus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.zEmailStatus.Properties.ReadOnly = True
        Me.zEmailStatus.Size = New System.Drawing.Size(531, 129)
        Me.zEmailStatus.TabIndex = 9
        Me.zEmailStatus.TabStop = False
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.Buttons.First.Visible = False
        Me.DataNavigator1.Buttons.Last.Visible = False
        Me.DataNavigator1.Buttons.Next.Visible = False
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.Prev.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.DataSource = Me.TblRptQueueBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(12, 557)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.Size = New System.Drawing.Size(288, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(608, 558)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(203, 23)
        Me.btnCopy.TabIndex = 2
        Me.btnCopy.Text = "Copy and Create New Queue Entry"
        '
        'Tbl_RptQueueTableAdapter
        '
        Me.Tbl_RptQueueTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefTableAdapter
        '
        Me.Tbl_RptDefTableAdapter.ClearBeforeFill = True
        '
        'frm_EditQueueDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 593)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_EditQueueDetail"
        Me.Text = "Queue Entry Edit"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.zFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptQueueBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zTimeStampFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zReminderInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zNumCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zPrinter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.zEmailSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zEmailCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zEmailTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zEmailMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zDestination.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zPriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zDateTimeAdded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zDateTimeProcessed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zRptDefID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zEmailStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblRptQueueBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptQueueTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptQueueTableAdapter
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents zDestination As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents zPriority As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents zStartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents zStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zDateTimeAdded As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zDateTimeProcessed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents zRptDefID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zEmailSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zEmailCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zEmailTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zEmailMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zUserID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zEmailStatus As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TblRptDefBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
    Friend WithEvents zSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zNumCopies As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents zPrinter As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents zReminderInfo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zEndDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zTimeStampFile As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents zFTP As DevExpress.XtraEditors.CheckEdit
End Class
