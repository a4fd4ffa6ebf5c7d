Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddQueueDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AddQueueDetail))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.zStartDate = New DevExpress.XtraEditors.DateEdit
        Me.zStartTime = New DevExpress.XtraEditors.TimeEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.zPriority = New DevExpress.XtraEditors.SpinEdit
        Me.zFormat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.zDestination = New DevExpress.XtraEditors.TextEdit
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.zToBeAddedLabel = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.btnAddToQueue = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.zNumCopies = New DevExpress.XtraEditors.SpinEdit
        Me.zPrinter = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.DateTimeStampIncludedInFilename = New DevExpress.XtraEditors.CheckEdit
        Me.zFTP = New DevExpress.XtraEditors.CheckEdit
        CType(Me.zStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zPriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zDestination.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zNumCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zPrinter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeStampIncludedInFilename.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(10, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(167, 21)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Date and Time to Run Report(s):"
        '
        'zStartDate
        '
        Me.zStartDate.EditValue = Nothing
        Me.zStartDate.Location = New System.Drawing.Point(183, 37)
        Me.zStartDate.Name = "zStartDate"
        Me.zStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.zStartDate.Size = New System.Drawing.Size(192, 20)
        Me.zStartDate.TabIndex = 0
        '
        'zStartTime
        '
        Me.zStartTime.EditValue = New Date(2010, 2, 2, 0, 0, 0, 0)
        Me.zStartTime.Location = New System.Drawing.Point(381, 36)
        Me.zStartTime.Name = "zStartTime"
        Me.zStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.zStartTime.Size = New System.Drawing.Size(93, 20)
        Me.zStartTime.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(27, 63)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Priority:"
        '
        'zPriority
        '
        Me.zPriority.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zPriority.Location = New System.Drawing.Point(183, 63)
        Me.zPriority.Name = "zPriority"
        Me.zPriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.zPriority.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.zPriority.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zPriority.Size = New System.Drawing.Size(68, 20)
        Me.zPriority.TabIndex = 2
        '
        'zFormat
        '
        Me.zFormat.Location = New System.Drawing.Point(183, 89)
        Me.zFormat.Name = "zFormat"
        Me.zFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zFormat.Properties.DropDownRows = 25
        Me.zFormat.Properties.Items.AddRange(New Object() {"Printer", "PDF", "HTML (Single)", "HTML (Multiple)", "MHT", "RTF", "XLS", "XLSX", "CSV", "TXT", "BMP", "EMF", "WMF", "GIF", "JPEG", "PNG", "TIFF"})
        Me.zFormat.Size = New System.Drawing.Size(121, 20)
        Me.zFormat.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(17, 89)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(160, 20)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Format:"
        '
        'zDestination
        '
        Me.zDestination.Location = New System.Drawing.Point(183, 116)
        Me.zDestination.Name = "zDestination"
        Me.zDestination.Size = New System.Drawing.Size(531, 20)
        Me.zDestination.TabIndex = 7
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(720, 114)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(73, 21)
        Me.btnBrowse.TabIndex = 8
        Me.btnBrowse.Text = "Browse"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(17, 115)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(160, 21)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "Destination Folder:"
        '
        'zToBeAddedLabel
        '
        Me.zToBeAddedLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zToBeAddedLabel.Appearance.Options.UseFont = True
        Me.zToBeAddedLabel.Appearance.Options.UseTextOptions = True
        Me.zToBeAddedLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.zToBeAddedLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.zToBeAddedLabel.Location = New System.Drawing.Point(10, 7)
        Me.zToBeAddedLabel.Name = "zToBeAddedLabel"
        Me.zToBeAddedLabel.Size = New System.Drawing.Size(783, 23)
        Me.zToBeAddedLabel.TabIndex = 10
        Me.zToBeAddedLabel.Text = "Report or Report Group to be added"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(10, 142)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(487, 21)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "Additional settings (Email, Recurrance, etc)  can be set by editing the entries o" & _
            "n the list or calendar."
        '
        'btnAddToQueue
        '
        Me.btnAddToQueue.Location = New System.Drawing.Point(232, 182)
        Me.btnAddToQueue.Name = "btnAddToQueue"
        Me.btnAddToQueue.Size = New System.Drawing.Size(120, 26)
        Me.btnAddToQueue.TabIndex = 8
        Me.btnAddToQueue.Text = "Add to Queue"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(410, 182)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 26)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        '
        'zNumCopies
        '
        Me.zNumCopies.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zNumCopies.Location = New System.Drawing.Point(740, 89)
        Me.zNumCopies.Name = "zNumCopies"
        Me.zNumCopies.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.zNumCopies.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.zNumCopies.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.zNumCopies.Size = New System.Drawing.Size(55, 20)
        Me.zNumCopies.TabIndex = 6
        '
        'zPrinter
        '
        Me.zPrinter.Location = New System.Drawing.Point(358, 89)
        Me.zPrinter.Name = "zPrinter"
        Me.zPrinter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.zPrinter.Properties.DropDownRows = 20
        Me.zPrinter.Size = New System.Drawing.Size(322, 20)
        Me.zPrinter.TabIndex = 5
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(689, 89)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl16.TabIndex = 43
        Me.LabelControl16.Text = "Copies:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(307, 89)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(45, 20)
        Me.LabelControl15.TabIndex = 42
        Me.LabelControl15.Text = "Printer:"
        '
        'DateTimeStampIncludedInFilename
        '
        Me.DateTimeStampIncludedInFilename.Location = New System.Drawing.Point(278, 63)
        Me.DateTimeStampIncludedInFilename.Name = "DateTimeStampIncludedInFilename"
        Me.DateTimeStampIncludedInFilename.Properties.Caption = "Date Time Stamp included in filename"
        Me.DateTimeStampIncludedInFilename.Size = New System.Drawing.Size(219, 19)
        Me.DateTimeStampIncludedInFilename.TabIndex = 3
        '
        'zFTP
        '
        Me.zFTP.Location = New System.Drawing.Point(488, 64)
        Me.zFTP.Name = "zFTP"
        Me.zFTP.Properties.Caption = "Send to FTP site into Destination Folder"
        Me.zFTP.Size = New System.Drawing.Size(279, 19)
        Me.zFTP.TabIndex = 46
        '
        'frm_AddQueueDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 220)
        Me.Controls.Add(Me.zFTP)
        Me.Controls.Add(Me.DateTimeStampIncludedInFilename)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.zNumCopies)
        Me.Controls.Add(Me.zPrinter)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAddToQueue)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.zToBeAddedLabel)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.zDestination)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.zFormat)
        Me.Controls.Add(Me.zPriority)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.zStartTime)
        Me.Controls.Add(Me.zStartDate)
        Me.Controls.Add(Me.LabelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_AddQueueDetail"
        Me.Text = "Report Queue Entry"
        CType(Me.zStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zPriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zDestination.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zNumCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zPrinter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeStampIncludedInFilename.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents zStartDate As DateEdit
    Friend WithEvents zStartTime As TimeEdit
    Friend WithEvents LabelControl2 As LabelControl
    Friend WithEvents zPriority As SpinEdit
    Friend WithEvents zFormat As ComboBoxEdit
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents zDestination As TextEdit
    Friend WithEvents btnBrowse As SimpleButton
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents zToBeAddedLabel As LabelControl
    Friend WithEvents LabelControl6 As LabelControl
    Friend WithEvents btnAddToQueue As SimpleButton
    Friend WithEvents btnCancel As SimpleButton
    Friend WithEvents zNumCopies As SpinEdit
    Friend WithEvents zPrinter As ComboBoxEdit
    Friend WithEvents LabelControl16 As LabelControl
    Friend WithEvents LabelControl15 As LabelControl
    Friend WithEvents DateTimeStampIncludedInFilename As CheckEdit
    Friend WithEvents zFTP As CheckEdit
End Class
