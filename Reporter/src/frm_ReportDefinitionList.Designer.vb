<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ReportDefinitionList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ReportDefinitionList))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.TblRptDefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTitle1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDesignID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.TblRptDesignBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Tbl_RptDefTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
        Me.Tbl_RptDesignTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDesignTableAdapter
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.btnEditView = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDesignBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.TblRptDefBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(894, 495)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'TblRptDefBindingSource
        '
        Me.TblRptDefBindingSource.DataMember = "tbl_RptDef"
        Me.TblRptDefBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefID, Me.colRptDefName, Me.colTitle1, Me.colRptDesignID, Me.colUserID, Me.GridColumn1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRptDefName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colRptDefID
        '
        Me.colRptDefID.Caption = "RptDefID"
        Me.colRptDefID.FieldName = "RptDefID"
        Me.colRptDefID.Name = "colRptDefID"
        Me.colRptDefID.OptionsColumn.AllowEdit = False
        Me.colRptDefID.Visible = True
        Me.colRptDefID.VisibleIndex = 0
        Me.colRptDefID.Width = 67
        '
        'colRptDefName
        '
        Me.colRptDefName.Caption = "Report Definition Name"
        Me.colRptDefName.FieldName = "RptDefName"
        Me.colRptDefName.Name = "colRptDefName"
        Me.colRptDefName.Visible = True
        Me.colRptDefName.VisibleIndex = 1
        Me.colRptDefName.Width = 287
        '
        'colTitle1
        '
        Me.colTitle1.Caption = "Title 1"
        Me.colTitle1.FieldName = "Title1"
        Me.colTitle1.Name = "colTitle1"
        Me.colTitle1.Visible = True
        Me.colTitle1.VisibleIndex = 2
        Me.colTitle1.Width = 227
        '
        'colRptDesignID
        '
        Me.colRptDesignID.Caption = "Design Name"
        Me.colRptDesignID.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colRptDesignID.FieldName = "RptDesignID"
        Me.colRptDesignID.Name = "colRptDesignID"
        Me.colRptDesignID.Visible = True
        Me.colRptDesignID.VisibleIndex = 3
        Me.colRptDesignID.Width = 178
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDesignID", "Rpt Design ID", 89, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDesignName", "Rpt Design Name", 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.TblRptDesignBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "RptDesignName"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ValueMember = "RptDesignID"
        '
        'TblRptDesignBindingSource
        '
        Me.TblRptDesignBindingSource.DataMember = "tbl_RptDesign"
        Me.TblRptDesignBindingSource.DataSource = Me.DataSet1
        '
        'colUserID
        '
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.OptionsColumn.ReadOnly = True
        Me.colUserID.Visible = True
        Me.colUserID.VisibleIndex = 4
        Me.colUserID.Width = 114
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Title2"
        Me.GridColumn1.FieldName = "Title2"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Width = 115
        '
        'Tbl_RptDefTableAdapter
        '
        Me.Tbl_RptDefTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDesignTableAdapter
        '
        Me.Tbl_RptDesignTableAdapter.ClearBeforeFill = True
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Hint = "Add New Definition"
        Me.DataNavigator1.Buttons.CancelEdit.Hint = "Cancel Changes"
        Me.DataNavigator1.Buttons.EndEdit.Hint = "Save"
        Me.DataNavigator1.Buttons.Remove.Hint = "Delete"
        Me.DataNavigator1.DataSource = Me.TblRptDefBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 501)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(894, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Begin
        Me.DataNavigator1.TextStringFormat = "Definition {0} of {1}"
        '
        'btnEditView
        '
        Me.btnEditView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditView.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnEditView.Location = New System.Drawing.Point(698, 531)
        Me.btnEditView.Name = "btnEditView"
        Me.btnEditView.Size = New System.Drawing.Size(88, 23)
        Me.btnEditView.TabIndex = 4
        Me.btnEditView.Text = "Edit/View"
        Me.btnEditView.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefresh.Location = New System.Drawing.Point(6, 531)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCopy.Location = New System.Drawing.Point(604, 531)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(88, 23)
        Me.btnCopy.TabIndex = 5
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPreview.Location = New System.Drawing.Point(792, 531)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(88, 23)
        Me.btnPreview.TabIndex = 6
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(570, 531)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frm_ReportDefinitionList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 566)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnEditView)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ReportDefinitionList"
        Me.Text = "Report Definition List"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblRptDefBindingSource.Sort = "RptDefName"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDesignBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblRptDefBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
    Friend WithEvents colRptDefID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDesignID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TblRptDesignBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDesignTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDesignTableAdapter
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents btnEditView As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
