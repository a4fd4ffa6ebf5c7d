<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcelConnectionForm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Provider = New System.Windows.Forms.TextBox
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.buttonConnect = New System.Windows.Forms.Button
        Me.ExcelFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ExtProp = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SelectProvider = New DevExpress.XtraEditors.RadioGroup
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.SelectProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(77, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Provider:"
        '
        'Provider
        '
        Me.Provider.Location = New System.Drawing.Point(132, 66)
        Me.Provider.Name = "Provider"
        Me.Provider.Size = New System.Drawing.Size(492, 20)
        Me.Provider.TabIndex = 1
        '
        'buttonCancel
        '
        Me.buttonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonCancel.Location = New System.Drawing.Point(584, 196)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttonCancel.TabIndex = 18
        Me.buttonCancel.Text = "Cancel"
        Me.buttonCancel.UseVisualStyleBackColor = True
        '
        'buttonConnect
        '
        Me.buttonConnect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonConnect.Location = New System.Drawing.Point(503, 196)
        Me.buttonConnect.Name = "buttonConnect"
        Me.buttonConnect.Size = New System.Drawing.Size(75, 23)
        Me.buttonConnect.TabIndex = 17
        Me.buttonConnect.Text = "Connect"
        Me.buttonConnect.UseVisualStyleBackColor = True
        '
        'ExcelFile
        '
        Me.ExcelFile.Location = New System.Drawing.Point(132, 92)
        Me.ExcelFile.Multiline = True
        Me.ExcelFile.Name = "ExcelFile"
        Me.ExcelFile.Size = New System.Drawing.Size(492, 38)
        Me.ExcelFile.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "File:"
        '
        'ExtProp
        '
        Me.ExtProp.Location = New System.Drawing.Point(132, 136)
        Me.ExtProp.Name = "ExtProp"
        Me.ExtProp.Size = New System.Drawing.Size(492, 20)
        Me.ExtProp.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Extended Properties:"
        '
        'SelectProvider
        '
        Me.SelectProvider.Location = New System.Drawing.Point(24, 23)
        Me.SelectProvider.Name = "SelectProvider"
        Me.SelectProvider.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("JET", "JET OLEDB 4"), New DevExpress.XtraEditors.Controls.RadioGroupItem("ACE", "ACE OLEDB 12")})
        Me.SelectProvider.Size = New System.Drawing.Size(265, 23)
        Me.SelectProvider.TabIndex = 23
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(633, 107)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(26, 23)
        Me.cmdBrowse.TabIndex = 24
        Me.cmdBrowse.Text = "..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel Files|*.xl*"
        Me.OpenFileDialog1.Title = "Select Excel File"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(129, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(265, 51)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "The Excel file should contained one or more named ranges with Field Names as a he" & _
            "ader."
        '
        'ExcelConnectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 231)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.SelectProvider)
        Me.Controls.Add(Me.ExtProp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ExcelFile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttonCancel)
        Me.Controls.Add(Me.buttonConnect)
        Me.Controls.Add(Me.Provider)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ExcelConnectionForm"
        Me.Text = "Connect to Excel"
        CType(Me.SelectProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Provider As System.Windows.Forms.TextBox
    Private WithEvents buttonCancel As System.Windows.Forms.Button
    Private WithEvents buttonConnect As System.Windows.Forms.Button
    Friend WithEvents ExcelFile As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExtProp As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SelectProvider As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
