<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Processor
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
        Me.btnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xStatus = New DevExpress.XtraEditors.MemoEdit()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.xQueueTiming = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCreateRptDefDatabase = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.xLastEmailStatus = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.xPop3Port = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.xPOP3Server = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.xEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.xEmailPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.xEmailUserName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.xEmailTiming = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1.SuspendLayout()
        CType(Me.xStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.xQueueTiming.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.xLastEmailStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xPop3Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xPOP3Server.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xEmailPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xEmailUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.xEmailTiming.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(118, 81)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(231, 81)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(11, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(403, 28)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Report Processor Service"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Controls.Add(Me.LabelControl1)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.xStatus)
        Me.Panel1.Location = New System.Drawing.Point(18, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(428, 118)
        Me.Panel1.TabIndex = 1
        '
        'xStatus
        '
        Me.xStatus.Location = New System.Drawing.Point(11, 34)
        Me.xStatus.Name = "xStatus"
        Me.xStatus.Properties.Appearance.Options.UseTextOptions = True
        Me.xStatus.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.xStatus.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.xStatus.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.xStatus.Size = New System.Drawing.Size(403, 41)
        Me.xStatus.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.xQueueTiming)
        Me.Panel2.Controls.Add(Me.LabelControl2)
        Me.Panel2.Location = New System.Drawing.Point(19, 440)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(211, 77)
        Me.Panel2.TabIndex = 3
        '
        'xQueueTiming
        '
        Me.xQueueTiming.Location = New System.Drawing.Point(28, 39)
        Me.xQueueTiming.Name = "xQueueTiming"
        Me.xQueueTiming.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.xQueueTiming.Properties.Items.AddRange(New Object() {"Disable", "1 min", "3 mins", "5 mins", "10 mins", "20 mins", "30 mins", "1 hour", "2 hours", "3 hours", "6 hours"})
        Me.xQueueTiming.Size = New System.Drawing.Size(144, 20)
        Me.xQueueTiming.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(194, 28)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Check report queue every..."
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.btnCreateRptDefDatabase)
        Me.Panel3.Controls.Add(Me.SimpleButton1)
        Me.Panel3.Controls.Add(Me.LabelControl11)
        Me.Panel3.Controls.Add(Me.xLastEmailStatus)
        Me.Panel3.Controls.Add(Me.LabelControl9)
        Me.Panel3.Controls.Add(Me.xPop3Port)
        Me.Panel3.Controls.Add(Me.LabelControl8)
        Me.Panel3.Controls.Add(Me.xPOP3Server)
        Me.Panel3.Controls.Add(Me.LabelControl7)
        Me.Panel3.Controls.Add(Me.xEmailAddress)
        Me.Panel3.Controls.Add(Me.LabelControl6)
        Me.Panel3.Controls.Add(Me.xEmailPassword)
        Me.Panel3.Controls.Add(Me.LabelControl5)
        Me.Panel3.Controls.Add(Me.xEmailUserName)
        Me.Panel3.Controls.Add(Me.LabelControl3)
        Me.Panel3.Location = New System.Drawing.Point(19, 136)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(427, 298)
        Me.Panel3.TabIndex = 2
        '
        'btnCreateRptDefDatabase
        '
        Me.btnCreateRptDefDatabase.Location = New System.Drawing.Point(272, 257)
        Me.btnCreateRptDefDatabase.Name = "btnCreateRptDefDatabase"
        Me.btnCreateRptDefDatabase.Size = New System.Drawing.Size(141, 23)
        Me.btnCreateRptDefDatabase.TabIndex = 16
        Me.btnCreateRptDefDatabase.Text = "Create RptDef csv file"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 257)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(76, 23)
        Me.SimpleButton1.TabIndex = 11
        Me.SimpleButton1.Text = "Inbox"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.Location = New System.Drawing.Point(39, 165)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(47, 26)
        Me.LabelControl11.TabIndex = 15
        Me.LabelControl11.Text = "Last Email" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status"
        '
        'xLastEmailStatus
        '
        Me.xLastEmailStatus.Location = New System.Drawing.Point(92, 162)
        Me.xLastEmailStatus.Name = "xLastEmailStatus"
        Me.xLastEmailStatus.Size = New System.Drawing.Size(321, 89)
        Me.xLastEmailStatus.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(10, 139)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Text = "POP3 Port"
        '
        'xPop3Port
        '
        Me.xPop3Port.Location = New System.Drawing.Point(92, 136)
        Me.xPop3Port.Name = "xPop3Port"
        Me.xPop3Port.Size = New System.Drawing.Size(100, 20)
        Me.xPop3Port.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 114)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "POP3 Server"
        '
        'xPOP3Server
        '
        Me.xPOP3Server.Location = New System.Drawing.Point(92, 111)
        Me.xPOP3Server.Name = "xPOP3Server"
        Me.xPOP3Server.Size = New System.Drawing.Size(321, 20)
        Me.xPOP3Server.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 89)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Email Address"
        '
        'xEmailAddress
        '
        Me.xEmailAddress.Location = New System.Drawing.Point(92, 86)
        Me.xEmailAddress.Name = "xEmailAddress"
        Me.xEmailAddress.Size = New System.Drawing.Size(321, 20)
        Me.xEmailAddress.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl6.TabIndex = 7
        Me.LabelControl6.Text = "Password"
        '
        'xEmailPassword
        '
        Me.xEmailPassword.Location = New System.Drawing.Point(92, 61)
        Me.xEmailPassword.Name = "xEmailPassword"
        Me.xEmailPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.xEmailPassword.Size = New System.Drawing.Size(321, 20)
        Me.xEmailPassword.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 39)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "User Name"
        '
        'xEmailUserName
        '
        Me.xEmailUserName.Location = New System.Drawing.Point(92, 36)
        Me.xEmailUserName.Name = "xEmailUserName"
        Me.xEmailUserName.Size = New System.Drawing.Size(321, 20)
        Me.xEmailUserName.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(417, 27)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Incoming Email Settings"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.xEmailTiming)
        Me.Panel4.Controls.Add(Me.LabelControl4)
        Me.Panel4.Location = New System.Drawing.Point(237, 440)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(211, 77)
        Me.Panel4.TabIndex = 4
        '
        'xEmailTiming
        '
        Me.xEmailTiming.Location = New System.Drawing.Point(28, 39)
        Me.xEmailTiming.Name = "xEmailTiming"
        Me.xEmailTiming.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.xEmailTiming.Properties.Items.AddRange(New Object() {"Disable", "1 min", "3 mins", "5 mins", "10 mins", "20 mins", "30 mins", "1 hour", "2 hours", "3 hours", "6 hours"})
        Me.xEmailTiming.Size = New System.Drawing.Size(144, 20)
        Me.xEmailTiming.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(194, 28)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Check incoming Email every..."
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(371, 533)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(279, 532)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(19, 524)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(229, 39)
        Me.LabelControl10.TabIndex = 10
        Me.LabelControl10.Text = "Changing any settings on this form require you to stop and restart the Service."
        '
        'frm_Processor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 575)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Processor"
        Me.Text = "Report Processor"
        Me.Panel1.ResumeLayout(False)
        CType(Me.xStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.xQueueTiming.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.xLastEmailStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xPop3Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xPOP3Server.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xEmailPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xEmailUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.xEmailTiming.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xQueueTiming As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents xEmailTiming As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xPop3Port As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xPOP3Server As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xEmailPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xEmailUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents xStatus As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xLastEmailStatus As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCreateRptDefDatabase As DevExpress.XtraEditors.SimpleButton
End Class
