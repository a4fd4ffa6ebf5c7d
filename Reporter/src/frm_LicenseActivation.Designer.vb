<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_LicenseActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_LicenseActivation))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Status = New System.Windows.Forms.Label()
        Me.Info = New System.Windows.Forms.Label()
        Me.RegName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdCreateKey = New System.Windows.Forms.Button()
        Me.cmdCreateEmail = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RegKey = New System.Windows.Forms.TextBox()
        Me.cmdActivate = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LicenseKey = New System.Windows.Forms.TextBox()
        Me.cmdDeactivate = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SerialNumber = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(121, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(265, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Contoso Analytics" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Software License Activation"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Status
        '
        Me.Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.ForeColor = System.Drawing.Color.Red
        Me.Status.Location = New System.Drawing.Point(14, 69)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(484, 21)
        Me.Status.TabIndex = 1
        Me.Status.Text = "Status"
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Info
        '
        Me.Info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Info.Location = New System.Drawing.Point(14, 103)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(484, 53)
        Me.Info.TabIndex = 2
        '
        'RegName
        '
        Me.RegName.Location = New System.Drawing.Point(114, 160)
        Me.RegName.Name = "RegName"
        Me.RegName.Size = New System.Drawing.Size(384, 20)
        Me.RegName.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Registration Name"
        '
        'cmdCreateKey
        '
        Me.cmdCreateKey.Location = New System.Drawing.Point(408, 214)
        Me.cmdCreateKey.Name = "cmdCreateKey"
        Me.cmdCreateKey.Size = New System.Drawing.Size(90, 23)
        Me.cmdCreateKey.TabIndex = 9
        Me.cmdCreateKey.Text = "Create Key"
        Me.cmdCreateKey.UseVisualStyleBackColor = True
        '
        'cmdCreateEmail
        '
        Me.cmdCreateEmail.Location = New System.Drawing.Point(408, 269)
        Me.cmdCreateEmail.Name = "cmdCreateEmail"
        Me.cmdCreateEmail.Size = New System.Drawing.Size(90, 26)
        Me.cmdCreateEmail.TabIndex = 13
        Me.cmdCreateEmail.Text = "Create Email"
        Me.cmdCreateEmail.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Registration Key"
        '
        'RegKey
        '
        Me.RegKey.Location = New System.Drawing.Point(114, 243)
        Me.RegKey.Name = "RegKey"
        Me.RegKey.Size = New System.Drawing.Size(384, 20)
        Me.RegKey.TabIndex = 11
        '
        'cmdActivate
        '
        Me.cmdActivate.Location = New System.Drawing.Point(408, 327)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(90, 23)
        Me.cmdActivate.TabIndex = 17
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(43, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "License Key"
        '
        'LicenseKey
        '
        Me.LicenseKey.Location = New System.Drawing.Point(114, 301)
        Me.LicenseKey.Name = "LicenseKey"
        Me.LicenseKey.Size = New System.Drawing.Size(384, 20)
        Me.LicenseKey.TabIndex = 15
        '
        'cmdDeactivate
        '
        Me.cmdDeactivate.Location = New System.Drawing.Point(12, 372)
        Me.cmdDeactivate.Name = "cmdDeactivate"
        Me.cmdDeactivate.Size = New System.Drawing.Size(90, 23)
        Me.cmdDeactivate.TabIndex = 0
        Me.cmdDeactivate.Text = "Deactivate"
        Me.cmdDeactivate.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(408, 372)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 23)
        Me.cmdOK.TabIndex = 18
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(111, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(291, 29)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Email the registration key to the software supplier along with your registration n" & _
            "ame."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(111, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(291, 29)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Enter your registration name and Serial Number, then press Create Key to create a" & _
            " registration key."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(111, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(291, 29)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Enter your License Key received from the software supplier and press the activate " & _
            "button."
        '
        'SerialNumber
        '
        Me.SerialNumber.Location = New System.Drawing.Point(114, 188)
        Me.SerialNumber.Name = "SerialNumber"
        Me.SerialNumber.Size = New System.Drawing.Size(384, 20)
        Me.SerialNumber.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(35, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Serial Number"
        '
        'frm_LicenseActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 425)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.SerialNumber)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdDeactivate)
        Me.Controls.Add(Me.cmdActivate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LicenseKey)
        Me.Controls.Add(Me.cmdCreateEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RegKey)
        Me.Controls.Add(Me.cmdCreateKey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RegName)
        Me.Controls.Add(Me.Info)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_LicenseActivation"
        Me.Text = "License Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents Info As System.Windows.Forms.Label
    Friend WithEvents RegName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCreateKey As System.Windows.Forms.Button
    Friend WithEvents cmdCreateEmail As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RegKey As System.Windows.Forms.TextBox
    Friend WithEvents cmdActivate As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LicenseKey As System.Windows.Forms.TextBox
    Friend WithEvents cmdDeactivate As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
