<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QueueList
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_QueueList))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TblRptQueueBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDestinationFolder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTimeAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTimeProcessed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUniqueID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Tbl_RptQueueTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptQueueTableAdapter()
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditView = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResetForm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalendarView = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPurge = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptQueueBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl1.DataSource = Me.TblRptQueueBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1131, 483)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPriority, Me.colFormat, Me.colDestinationFolder, Me.colEmailTo, Me.colDateTimeAdded, Me.colDateTimeProcessed, Me.colUserID, Me.colStatusMessage, Me.colStartDate, Me.colSubject, Me.colUniqueID, Me.GridColumn1, Me.GridColumn2})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        '
        'colPriority
        '
        Me.colPriority.FieldName = "Priority"
        Me.colPriority.Name = "colPriority"
        Me.colPriority.OptionsColumn.AllowEdit = False
        Me.colPriority.Visible = True
        Me.colPriority.VisibleIndex = 2
        Me.colPriority.Width = 50
        '
        'colFormat
        '
        Me.colFormat.FieldName = "Format"
        Me.colFormat.Name = "colFormat"
        Me.colFormat.OptionsColumn.AllowEdit = False
        Me.colFormat.Visible = True
        Me.colFormat.VisibleIndex = 4
        Me.colFormat.Width = 56
        '
        'colDestinationFolder
        '
        Me.colDestinationFolder.FieldName = "DestinationFolder"
        Me.colDestinationFolder.Name = "colDestinationFolder"
        Me.colDestinationFolder.OptionsColumn.AllowEdit = False
        Me.colDestinationFolder.Visible = True
        Me.colDestinationFolder.VisibleIndex = 5
        Me.colDestinationFolder.Width = 122
        '
        'colEmailTo
        '
        Me.colEmailTo.FieldName = "EmailTo"
        Me.colEmailTo.Name = "colEmailTo"
        Me.colEmailTo.OptionsColumn.AllowEdit = False
        Me.colEmailTo.Visible = True
        Me.colEmailTo.VisibleIndex = 7
        Me.colEmailTo.Width = 113
        '
        'colDateTimeAdded
        '
        Me.colDateTimeAdded.DisplayFormat.FormatString = "g"
        Me.colDateTimeAdded.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateTimeAdded.FieldName = "DateTimeAdded"
        Me.colDateTimeAdded.Name = "colDateTimeAdded"
        Me.colDateTimeAdded.OptionsColumn.AllowEdit = False
        Me.colDateTimeAdded.Visible = True
        Me.colDateTimeAdded.VisibleIndex = 8
        Me.colDateTimeAdded.Width = 113
        '
        'colDateTimeProcessed
        '
        Me.colDateTimeProcessed.DisplayFormat.FormatString = "g"
        Me.colDateTimeProcessed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateTimeProcessed.FieldName = "DateTimeProcessed"
        Me.colDateTimeProcessed.Name = "colDateTimeProcessed"
        Me.colDateTimeProcessed.OptionsColumn.AllowEdit = False
        Me.colDateTimeProcessed.Visible = True
        Me.colDateTimeProcessed.VisibleIndex = 9
        Me.colDateTimeProcessed.Width = 101
        '
        'colUserID
        '
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.OptionsColumn.AllowEdit = False
        Me.colUserID.Visible = True
        Me.colUserID.VisibleIndex = 10
        Me.colUserID.Width = 92
        '
        'colStatusMessage
        '
        Me.colStatusMessage.FieldName = "StatusMessage"
        Me.colStatusMessage.Name = "colStatusMessage"
        Me.colStatusMessage.OptionsColumn.AllowEdit = False
        Me.colStatusMessage.Visible = True
        Me.colStatusMessage.VisibleIndex = 11
        Me.colStatusMessage.Width = 185
        '
        'colStartDate
        '
        Me.colStartDate.Caption = "Date to Run"
        Me.colStartDate.FieldName = "StartDate"
        Me.colStartDate.Name = "colStartDate"
        Me.colStartDate.OptionsColumn.AllowEdit = False
        Me.colStartDate.Visible = True
        Me.colStartDate.VisibleIndex = 0
        Me.colStartDate.Width = 74
        '
        'colSubject
        '
        Me.colSubject.Caption = "Name"
        Me.colSubject.FieldName = "Subject"
        Me.colSubject.Name = "colSubject"
        Me.colSubject.OptionsColumn.AllowEdit = False
        Me.colSubject.Visible = True
        Me.colSubject.VisibleIndex = 3
        Me.colSubject.Width = 103
        '
        'colUniqueID
        '
        Me.colUniqueID.FieldName = "UniqueID"
        Me.colUniqueID.Name = "colUniqueID"
        Me.colUniqueID.OptionsColumn.AllowEdit = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Time to Run"
        Me.GridColumn1.DisplayFormat.FormatString = "t"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "StartDate"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 72
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "FTP"
        Me.GridColumn2.FieldName = "FTP"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 6
        Me.GridColumn2.Width = 29
        '
        'Tbl_RptQueueTableAdapter
        '
        Me.Tbl_RptQueueTableAdapter.ClearBeforeFill = True
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.Buttons.CancelEdit.Visible = False
        Me.DataNavigator1.Buttons.EndEdit.Visible = False
        Me.DataNavigator1.DataSource = Me.TblRptQueueBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 489)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(1131, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(12, 519)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Auto Refresh"
        '
        'btnEditView
        '
        Me.btnEditView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditView.Location = New System.Drawing.Point(986, 519)
        Me.btnEditView.Name = "btnEditView"
        Me.btnEditView.Size = New System.Drawing.Size(132, 23)
        Me.btnEditView.TabIndex = 3
        Me.btnEditView.Text = "Edit/View Details"
        '
        'btnResetForm
        '
        Me.btnResetForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnResetForm.Location = New System.Drawing.Point(93, 519)
        Me.btnResetForm.Name = "btnResetForm"
        Me.btnResetForm.Size = New System.Drawing.Size(91, 23)
        Me.btnResetForm.TabIndex = 4
        Me.btnResetForm.Text = "Reset Form"
        '
        'btnCalendarView
        '
        Me.btnCalendarView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalendarView.Location = New System.Drawing.Point(848, 519)
        Me.btnCalendarView.Name = "btnCalendarView"
        Me.btnCalendarView.Size = New System.Drawing.Size(132, 23)
        Me.btnCalendarView.TabIndex = 5
        Me.btnCalendarView.Text = "Calendar View"
        '
        'btnPurge
        '
        Me.btnPurge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPurge.Location = New System.Drawing.Point(710, 519)
        Me.btnPurge.Name = "btnPurge"
        Me.btnPurge.Size = New System.Drawing.Size(132, 23)
        Me.btnPurge.TabIndex = 6
        Me.btnPurge.Text = "Purge Queue"
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(676, 519)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'frm_QueueList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1130, 554)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnPurge)
        Me.Controls.Add(Me.btnCalendarView)
        Me.Controls.Add(Me.btnResetForm)
        Me.Controls.Add(Me.btnEditView)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_QueueList"
        Me.Text = "Report Queue List"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptQueueBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblRptQueueBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptQueueTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptQueueTableAdapter
    Friend WithEvents colPriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDestinationFolder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateTimeAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateTimeProcessed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUniqueID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEditView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnResetForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCalendarView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPurge As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
