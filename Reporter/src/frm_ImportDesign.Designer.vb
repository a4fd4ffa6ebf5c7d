<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ImportDesign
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
        Me.selFormat = New DevExpress.XtraEditors.RadioGroup()
        Me.cmdChooseFile = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.selFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'selFormat
        '
        Me.selFormat.Location = New System.Drawing.Point(12, 33)
        Me.selFormat.Name = "selFormat"
        Me.selFormat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Microsoft Access"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(5, Single), "Microsoft Excel"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Dev Express"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Crystal Reports"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Short), "Data Dynamics Active Reports")})
        Me.selFormat.Size = New System.Drawing.Size(211, 140)
        Me.selFormat.TabIndex = 0
        '
        'cmdChooseFile
        '
        Me.cmdChooseFile.Location = New System.Drawing.Point(13, 234)
        Me.cmdChooseFile.Name = "cmdChooseFile"
        Me.cmdChooseFile.Size = New System.Drawing.Size(101, 23)
        Me.cmdChooseFile.TabIndex = 1
        Me.cmdChooseFile.Text = "Choose File"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(122, 234)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(101, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Select Format:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(15, 179)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(208, 39)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Please refer to the user manual for details on requirements and limitations."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "report files|*.repx"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Access files (*.mdb;*.mde;*.accdb)|*.mdb;*.mde;*.accdb"
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.Filter = "Crystal Report files|*.rpt"
        '
        'OpenFileDialog4
        '
        Me.OpenFileDialog4.Filter = "Data Dynamic Active Report files|*.rpx"
        '
        'OpenFileDialog5
        '
        Me.OpenFileDialog5.Filter = "Excel files (*.xls;*.xlsx)|*.xls;*.xlsx"
        '
        'frm_ImportDesign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(241, 269)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdChooseFile)
        Me.Controls.Add(Me.selFormat)
        Me.Name = "frm_ImportDesign"
        Me.Text = "Import Report Design"
        CType(Me.selFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents selFormat As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmdChooseFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog4 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
End Class
