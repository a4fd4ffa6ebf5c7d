<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutlookConnectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutlookConnectionForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Profile = New System.Windows.Forms.TextBox()
        Me.buttonCancel = New System.Windows.Forms.Button()
        Me.buttonConnect = New System.Windows.Forms.Button()
        Me.MAPILEVEL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TableType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TableType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Profile:"
        '
        'Profile
        '
        Me.Profile.Location = New System.Drawing.Point(57, 30)
        Me.Profile.Name = "Profile"
        Me.Profile.Size = New System.Drawing.Size(223, 20)
        Me.Profile.TabIndex = 1
        Me.Profile.Text = "Outlook"
        '
        'buttonCancel
        '
        Me.buttonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonCancel.Location = New System.Drawing.Point(353, 278)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttonCancel.TabIndex = 18
        Me.buttonCancel.Text = "Cancel"
        Me.buttonCancel.UseVisualStyleBackColor = True
        '
        'buttonConnect
        '
        Me.buttonConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonConnect.Location = New System.Drawing.Point(272, 278)
        Me.buttonConnect.Name = "buttonConnect"
        Me.buttonConnect.Size = New System.Drawing.Size(75, 23)
        Me.buttonConnect.TabIndex = 17
        Me.buttonConnect.Text = "Connect"
        Me.buttonConnect.UseVisualStyleBackColor = True
        '
        'MAPILEVEL
        '
        Me.MAPILEVEL.Location = New System.Drawing.Point(87, 56)
        Me.MAPILEVEL.Name = "MAPILEVEL"
        Me.MAPILEVEL.Size = New System.Drawing.Size(193, 20)
        Me.MAPILEVEL.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "MAPI Level:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 82)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(397, 130)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'TableType
        '
        Me.TableType.EditValue = "1"
        Me.TableType.Location = New System.Drawing.Point(87, 196)
        Me.TableType.Name = "TableType"
        Me.TableType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableType.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.TableType.Size = New System.Drawing.Size(34, 20)
        Me.TableType.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Table Type:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(128, 199)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(152, 13)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "0 = Folders, 1 = Address Books"
        '
        'OutlookConnectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 313)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TableType)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MAPILEVEL)
        Me.Controls.Add(Me.buttonCancel)
        Me.Controls.Add(Me.buttonConnect)
        Me.Controls.Add(Me.Profile)
        Me.Controls.Add(Me.Label1)
        Me.Name = "OutlookConnectionForm"
        Me.Text = "Connect to Outlook"
        CType(Me.TableType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Profile As System.Windows.Forms.TextBox
    Private WithEvents buttonCancel As System.Windows.Forms.Button
    Private WithEvents buttonConnect As System.Windows.Forms.Button
    Friend WithEvents MAPILEVEL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
