<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ParameterList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ParameterList))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.VwParamBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colParamID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataSourceID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataSourceField = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFieldType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataSourceName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colList = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Vw_ParamTableAdapter = New Reporter.DataSet1TableAdapters.vw_ParamTableAdapter
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnEditView = New System.Windows.Forms.Button
        Me.btnAddNew = New System.Windows.Forms.Button
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.cmdHelp = New System.Windows.Forms.Button
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwParamBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.VwParamBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(728, 439)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'VwParamBindingSource
        '
        Me.VwParamBindingSource.DataMember = "vw_Param"
        Me.VwParamBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colParamID, Me.colParamName, Me.colDataSourceID, Me.colDataSourceField, Me.colFieldType, Me.colDataSourceName, Me.colList})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colParamName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colParamID
        '
        Me.colParamID.FieldName = "ParamID"
        Me.colParamID.Name = "colParamID"
        '
        'colParamName
        '
        Me.colParamName.FieldName = "ParamName"
        Me.colParamName.Name = "colParamName"
        Me.colParamName.OptionsColumn.AllowEdit = False
        Me.colParamName.Visible = True
        Me.colParamName.VisibleIndex = 0
        '
        'colDataSourceID
        '
        Me.colDataSourceID.FieldName = "DataSourceID"
        Me.colDataSourceID.Name = "colDataSourceID"
        '
        'colDataSourceField
        '
        Me.colDataSourceField.FieldName = "DataSourceField"
        Me.colDataSourceField.Name = "colDataSourceField"
        Me.colDataSourceField.OptionsColumn.AllowEdit = False
        Me.colDataSourceField.Visible = True
        Me.colDataSourceField.VisibleIndex = 2
        '
        'colFieldType
        '
        Me.colFieldType.FieldName = "FieldType"
        Me.colFieldType.Name = "colFieldType"
        Me.colFieldType.OptionsColumn.AllowEdit = False
        '
        'colDataSourceName
        '
        Me.colDataSourceName.FieldName = "DataSourceName"
        Me.colDataSourceName.Name = "colDataSourceName"
        Me.colDataSourceName.Visible = True
        Me.colDataSourceName.VisibleIndex = 1
        '
        'colList
        '
        Me.colList.FieldName = "List"
        Me.colList.Name = "colList"
        Me.colList.OptionsColumn.AllowEdit = False
        Me.colList.Visible = True
        Me.colList.VisibleIndex = 3
        '
        'Vw_ParamTableAdapter
        '
        Me.Vw_ParamTableAdapter.ClearBeforeFill = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefresh.Location = New System.Drawing.Point(13, 475)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnEditView
        '
        Me.btnEditView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditView.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnEditView.Location = New System.Drawing.Point(628, 475)
        Me.btnEditView.Name = "btnEditView"
        Me.btnEditView.Size = New System.Drawing.Size(88, 23)
        Me.btnEditView.TabIndex = 2
        Me.btnEditView.Text = "Edit/View"
        Me.btnEditView.UseVisualStyleBackColor = False
        '
        'btnAddNew
        '
        Me.btnAddNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddNew.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAddNew.Location = New System.Drawing.Point(535, 475)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(87, 23)
        Me.btnAddNew.TabIndex = 3
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.UseVisualStyleBackColor = False
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Enabled = False
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.Buttons.CancelEdit.Visible = False
        Me.DataNavigator1.Buttons.EndEdit.Visible = False
        Me.DataNavigator1.Buttons.Remove.Visible = False
        Me.DataNavigator1.DataSource = Me.VwParamBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(1, 445)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(727, 24)
        Me.DataNavigator1.TabIndex = 4
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.DataNavigator1.TextStringFormat = "Parameter {0} of {1}"
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(501, 475)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frm_ParameterList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 510)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.btnEditView)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ParameterList"
        Me.Text = "Data Parameter"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwParamBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents VwParamBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_ParamTableAdapter As Reporter.DataSet1TableAdapters.vw_ParamTableAdapter
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnEditView As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents colParamID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSourceField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFieldType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSourceName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colList As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
