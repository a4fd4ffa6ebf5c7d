<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ViewReports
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ViewReports))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.VwRptDefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRptDefID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRptDefName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRptDefDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRptDefPrivate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRptDesignID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitel2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Vw_RptDefTableAdapter = New Reporter.DataSet1TableAdapters.vw_RptDefTableAdapter()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnAddToQueue = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwRptDefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.VwRptDefBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(1, 1)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(910, 534)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'VwRptDefBindingSource
        '
        Me.VwRptDefBindingSource.DataMember = "vw_RptDef"
        Me.VwRptDefBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Appearance.GroupPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.GroupPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefID, Me.colRptDefName, Me.colRptDefDescription, Me.colUserID, Me.colRptDefPrivate, Me.colRptDesignID, Me.colTitle1, Me.colTitel2, Me.colCategoryName})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = " [#image]{1} {2}"
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "CategoryName", Nothing, "")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCategoryName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRptDefName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colRptDefID
        '
        Me.colRptDefID.FieldName = "RptDefID"
        Me.colRptDefID.Name = "colRptDefID"
        '
        'colRptDefName
        '
        Me.colRptDefName.Caption = "Report Definition Name"
        Me.colRptDefName.FieldName = "RptDefName"
        Me.colRptDefName.Name = "colRptDefName"
        Me.colRptDefName.Visible = True
        Me.colRptDefName.VisibleIndex = 0
        Me.colRptDefName.Width = 300
        '
        'colRptDefDescription
        '
        Me.colRptDefDescription.Caption = "Description"
        Me.colRptDefDescription.FieldName = "RptDefDescription"
        Me.colRptDefDescription.Name = "colRptDefDescription"
        Me.colRptDefDescription.Visible = True
        Me.colRptDefDescription.VisibleIndex = 1
        Me.colRptDefDescription.Width = 366
        '
        'colUserID
        '
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.Visible = True
        Me.colUserID.VisibleIndex = 3
        Me.colUserID.Width = 97
        '
        'colRptDefPrivate
        '
        Me.colRptDefPrivate.FieldName = "RptDefPrivate"
        Me.colRptDefPrivate.Name = "colRptDefPrivate"
        '
        'colRptDesignID
        '
        Me.colRptDesignID.FieldName = "RptDesignID"
        Me.colRptDesignID.Name = "colRptDesignID"
        '
        'colTitle1
        '
        Me.colTitle1.FieldName = "Title1"
        Me.colTitle1.Name = "colTitle1"
        Me.colTitle1.Visible = True
        Me.colTitle1.VisibleIndex = 2
        Me.colTitle1.Width = 289
        '
        'colTitel2
        '
        Me.colTitel2.FieldName = "Titel2"
        Me.colTitel2.Name = "colTitel2"
        '
        'colCategoryName
        '
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.Name = "colCategoryName"
        '
        'Vw_RptDefTableAdapter
        '
        Me.Vw_RptDefTableAdapter.ClearBeforeFill = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefresh.Location = New System.Drawing.Point(12, 541)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPreview.Location = New System.Drawing.Point(642, 541)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 2
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnAddToQueue
        '
        Me.btnAddToQueue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddToQueue.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddToQueue.Location = New System.Drawing.Point(804, 541)
        Me.btnAddToQueue.Name = "btnAddToQueue"
        Me.btnAddToQueue.Size = New System.Drawing.Size(98, 23)
        Me.btnAddToQueue.TabIndex = 3
        Me.btnAddToQueue.Text = "Add To Queue"
        Me.btnAddToQueue.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(608, 541)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPrint.Location = New System.Drawing.Point(723, 541)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 23
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'frm_ViewReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 576)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnAddToQueue)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ViewReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Reports"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwRptDefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents VwRptDefBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_RptDefTableAdapter As Reporter.DataSet1TableAdapters.vw_RptDefTableAdapter
    Friend WithEvents colRptDefID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefPrivate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDesignID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitel2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnAddToQueue As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
