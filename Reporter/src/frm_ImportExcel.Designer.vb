<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ImportExcel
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dispFile = New DevExpress.XtraEditors.MemoEdit()
        Me.ChooseRange = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdImport = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dispFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChooseRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Excel Workbook:"
        '
        'dispFile
        '
        Me.dispFile.Location = New System.Drawing.Point(112, 9)
        Me.dispFile.Name = "dispFile"
        Me.dispFile.Size = New System.Drawing.Size(484, 74)
        Me.dispFile.TabIndex = 1
        '
        'ChooseRange
        '
        Me.ChooseRange.Location = New System.Drawing.Point(112, 90)
        Me.ChooseRange.Name = "ChooseRange"
        Me.ChooseRange.Size = New System.Drawing.Size(484, 331)
        Me.ChooseRange.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Choose Cell Range:"
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(520, 428)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(75, 23)
        Me.cmdImport.TabIndex = 4
        Me.cmdImport.Text = "Import"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(439, 428)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        '
        'frm_ImportExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 460)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.ChooseRange)
        Me.Controls.Add(Me.dispFile)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frm_ImportExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Excel Cell Range as Report"
        CType(Me.dispFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChooseRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dispFile As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ChooseRange As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton

End Class
