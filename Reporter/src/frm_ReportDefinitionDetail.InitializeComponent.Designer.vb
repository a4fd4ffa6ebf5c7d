Partial Class frm_ReportDefinitionDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ReportDefinitionDetail))
        Me.TblRptDefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.TblRptDesignBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Tbl_RptDefTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
        Me.Tbl_RptDesignTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDesignTableAdapter
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.PageParameters = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl
        Me.TblRptDefParamDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.TblParamBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.cmdFileName = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlText = New DevExpress.XtraGrid.GridControl
        Me.TblRptDefParamTextBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefParamID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefID2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFieldType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOperator = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControlNumeric = New DevExpress.XtraGrid.GridControl
        Me.TblRptDefParamNumericBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefParamID2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefID4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamID2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamName2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFieldType2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDefaultValue2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOperator2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit
        Me.LookUpDateRange = New DevExpress.XtraEditors.LookUpEdit
        Me.TblDateLookupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlDate = New DevExpress.XtraGrid.GridControl
        Me.TblRptDefParamDateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefParamID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefID3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParamName1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFieldType1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDefaultValue1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOperator1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PageCategories = New DevExpress.XtraTab.XtraTabPage
        Me.DataNavigator2 = New DevExpress.XtraEditors.DataNavigator
        Me.TblRptDefCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefCategoryID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCategoryID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.TblCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PageBatchGroups = New DevExpress.XtraTab.XtraTabPage
        Me.DataNavigator3 = New DevExpress.XtraEditors.DataNavigator
        Me.TblRptDefBatchGroupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRptDefBatchGroupID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRptDefID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBatchGroupID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.TblBatchGroupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.btnDesign = New System.Windows.Forms.Button
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.RptDefNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.RptDefDescriptionMemoEdit = New DevExpress.XtraEditors.MemoEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.UserIDTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.RptDefPrivateCheckEdit = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.RptDesignIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.Title1TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.Title2TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.Tbl_RptDefCategoryTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefCategoryTableAdapter
        Me.tbl_RptCategoryTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptCategoryTableAdapter
        Me.Tbl_RptDefBatchGroupTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefBatchGroupTableAdapter
        Me.tbl_RptBatchGroupTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptBatchGroupTableAdapter
        Me.Tbl_RptDefParamTextTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefParamTextTableAdapter
        Me.Tbl_RptDefParamDateTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefParamDateTableAdapter
        Me.Tbl_RptDefParamNumericTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefParamNumericTableAdapter
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.Tbl_DateLookupTableAdapter = New Reporter.DataSet1TableAdapters.tbl_DateLookupTableAdapter
        Me.Tbl_RptDefParamDataTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDefParamDataTableAdapter
        Me.tbl_RptParamTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptParamTableAdapter
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDesignBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.PageParameters.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefParamDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblParamBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControlText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefParamTextBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControlNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefParamNumericBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpDateRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblDateLookupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRptDefParamDateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageCategories.SuspendLayout()
        CType(Me.TblRptDefCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageBatchGroups.SuspendLayout()
        CType(Me.TblRptDefBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDefNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDefDescriptionMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDefPrivateCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDesignIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Title1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Title2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'TblRptDesignBindingSource
        '
        Me.TblRptDesignBindingSource.DataMember = "tbl_RptDesign"
        Me.TblRptDesignBindingSource.DataSource = Me.DataSet1
        '
        'Tbl_RptDefTableAdapter
        '
        Me.Tbl_RptDefTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDesignTableAdapter
        '
        Me.Tbl_RptDesignTableAdapter.ClearBeforeFill = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(14, 256)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.PageParameters
        Me.XtraTabControl1.Size = New System.Drawing.Size(566, 334)
        Me.XtraTabControl1.TabIndex = 3
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PageCategories, Me.PageBatchGroups, Me.PageParameters})
        '
        'PageParameters
        '
        Me.PageParameters.Controls.Add(Me.XtraTabControl2)
        Me.PageParameters.Name = "PageParameters"
        Me.PageParameters.Size = New System.Drawing.Size(560, 308)
        Me.PageParameters.Text = "Parameters"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl2.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl2.Location = New System.Drawing.Point(3, 3)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage4
        Me.XtraTabControl2.Size = New System.Drawing.Size(553, 306)
        Me.XtraTabControl2.TabIndex = 0
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage4, Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControl3)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(497, 300)
        Me.XtraTabPage4.Text = "Data"
        '
        'GridControl3
        '
        Me.GridControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl3.DataSource = Me.TblRptDefParamDataBindingSource
        '
        'GridControl3.EmbeddedNavigator
        '
        Me.GridControl3.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridControl3.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl3.Location = New System.Drawing.Point(3, 3)
        Me.GridControl3.MainView = Me.GridView9
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit3, Me.RepositoryItemComboBox3})
        Me.GridControl3.Size = New System.Drawing.Size(488, 296)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.UseEmbeddedNavigator = True
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9, Me.GridView10})
        '
        'TblRptDefParamDataBindingSource
        '
        Me.TblRptDefParamDataBindingSource.DataMember = "tbl_RptDefParamData"
        Me.TblRptDefParamDataBindingSource.DataSource = Me.DataSet1
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.GridView9.GridControl = Me.GridControl3
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "RptDefParamID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "RptDefID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Parameter Name (no spaces)"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.GridColumn3.FieldName = "ParamID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 169
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ParamName", "Param Name", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit3.DataSource = Me.TblParamBindingSource
        Me.RepositoryItemLookUpEdit3.DisplayMember = "ParamName"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = ""
        Me.RepositoryItemLookUpEdit3.ValueMember = "ParamID"
        '
        'TblParamBindingSource
        '
        Me.TblParamBindingSource.DataMember = "tbl_RptParam"
        Me.TblParamBindingSource.DataSource = Me.DataSet1
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Parameter Name"
        Me.GridColumn4.FieldName = "ParamName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Width = 151
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "FieldType"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "Operator"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 54
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Value"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemComboBox3
        Me.GridColumn7.FieldName = "DefaultValue"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 234
        '
        'RepositoryItemComboBox3
        '
        Me.RepositoryItemComboBox3.AutoHeight = False
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox3.DropDownRows = 15
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        '
        'GridView10
        '
        Me.GridView10.GridControl = Me.GridControl3
        Me.GridView10.Name = "GridView10"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.cmdFileName)
        Me.XtraTabPage1.Controls.Add(Me.GridControlText)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(497, 300)
        Me.XtraTabPage1.Text = "Text"
        '
        'cmdFileName
        '
        Me.cmdFileName.Location = New System.Drawing.Point(357, 269)
        Me.cmdFileName.Name = "cmdFileName"
        Me.cmdFileName.Size = New System.Drawing.Size(134, 23)
        Me.cmdFileName.TabIndex = 1
        Me.cmdFileName.Text = "Add Filename parameter"
        '
        'GridControlText
        '
        Me.GridControlText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControlText.DataSource = Me.TblRptDefParamTextBindingSource
        '
        'GridControlText.EmbeddedNavigator
        '
        Me.GridControlText.EmbeddedNavigator.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridControlText.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControlText.Location = New System.Drawing.Point(3, 3)
        Me.GridControlText.MainView = Me.GridView3
        Me.GridControlText.Name = "GridControlText"
        Me.GridControlText.Size = New System.Drawing.Size(488, 260)
        Me.GridControlText.TabIndex = 0
        Me.GridControlText.UseEmbeddedNavigator = True
        Me.GridControlText.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3, Me.GridView4})
        '
        'TblRptDefParamTextBindingSource
        '
        Me.TblRptDefParamTextBindingSource.DataMember = "tbl_RptDefParamText"
        Me.TblRptDefParamTextBindingSource.DataSource = Me.DataSet1
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefParamID, Me.colRptDefID2, Me.colParamID, Me.colParamName, Me.colFieldType, Me.colOperator, Me.GridColumn8})
        Me.GridView3.GridControl = Me.GridControlText
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'colRptDefParamID
        '
        Me.colRptDefParamID.FieldName = "RptDefParamID"
        Me.colRptDefParamID.Name = "colRptDefParamID"
        '
        'colRptDefID2
        '
        Me.colRptDefID2.FieldName = "RptDefID"
        Me.colRptDefID2.Name = "colRptDefID2"
        '
        'colParamID
        '
        Me.colParamID.FieldName = "ParamID"
        Me.colParamID.Name = "colParamID"
        '
        'colParamName
        '
        Me.colParamName.Caption = "Parameter Name (no spaces)"
        Me.colParamName.FieldName = "ParamName"
        Me.colParamName.Name = "colParamName"
        Me.colParamName.Visible = True
        Me.colParamName.VisibleIndex = 0
        Me.colParamName.Width = 194
        '
        'colFieldType
        '
        Me.colFieldType.FieldName = "FieldType"
        Me.colFieldType.Name = "colFieldType"
        '
        'colOperator
        '
        Me.colOperator.FieldName = "Operator"
        Me.colOperator.Name = "colOperator"
        Me.colOperator.Visible = True
        Me.colOperator.VisibleIndex = 1
        Me.colOperator.Width = 56
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Value"
        Me.GridColumn8.FieldName = "DefaultValue"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 217
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControlText
        Me.GridView4.Name = "GridView4"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridControlNumeric)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(497, 300)
        Me.XtraTabPage2.Text = "Numeric"
        '
        'GridControlNumeric
        '
        Me.GridControlNumeric.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControlNumeric.DataSource = Me.TblRptDefParamNumericBindingSource
        '
        'GridControlNumeric.EmbeddedNavigator
        '
        Me.GridControlNumeric.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControlNumeric.Location = New System.Drawing.Point(3, 3)
        Me.GridControlNumeric.MainView = Me.GridView5
        Me.GridControlNumeric.Name = "GridControlNumeric"
        Me.GridControlNumeric.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.GridControlNumeric.Size = New System.Drawing.Size(488, 296)
        Me.GridControlNumeric.TabIndex = 2
        Me.GridControlNumeric.UseEmbeddedNavigator = True
        Me.GridControlNumeric.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'TblRptDefParamNumericBindingSource
        '
        Me.TblRptDefParamNumericBindingSource.DataMember = "tbl_RptDefParamNumeric"
        Me.TblRptDefParamNumericBindingSource.DataSource = Me.DataSet1
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefParamID2, Me.colRptDefID4, Me.colParamID2, Me.colParamName2, Me.colFieldType2, Me.colDefaultValue2, Me.colOperator2})
        Me.GridView5.GridControl = Me.GridControlNumeric
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'colRptDefParamID2
        '
        Me.colRptDefParamID2.FieldName = "RptDefParamID"
        Me.colRptDefParamID2.Name = "colRptDefParamID2"
        '
        'colRptDefID4
        '
        Me.colRptDefID4.FieldName = "RptDefID"
        Me.colRptDefID4.Name = "colRptDefID4"
        '
        'colParamID2
        '
        Me.colParamID2.FieldName = "ParamID"
        Me.colParamID2.Name = "colParamID2"
        '
        'colParamName2
        '
        Me.colParamName2.Caption = "Parameter Name (no spaces)"
        Me.colParamName2.FieldName = "ParamName"
        Me.colParamName2.Name = "colParamName2"
        Me.colParamName2.Visible = True
        Me.colParamName2.VisibleIndex = 0
        Me.colParamName2.Width = 210
        '
        'colFieldType2
        '
        Me.colFieldType2.FieldName = "FieldType"
        Me.colFieldType2.Name = "colFieldType2"
        '
        'colDefaultValue2
        '
        Me.colDefaultValue2.Caption = "Value"
        Me.colDefaultValue2.FieldName = "DefaultValue"
        Me.colDefaultValue2.Name = "colDefaultValue2"
        Me.colDefaultValue2.Visible = True
        Me.colDefaultValue2.VisibleIndex = 2
        Me.colDefaultValue2.Width = 162
        '
        'colOperator2
        '
        Me.colOperator2.Caption = "Operator"
        Me.colOperator2.ColumnEdit = Me.RepositoryItemComboBox1
        Me.colOperator2.FieldName = "Operator"
        Me.colOperator2.Name = "colOperator2"
        Me.colOperator2.Visible = True
        Me.colOperator2.VisibleIndex = 1
        Me.colOperator2.Width = 81
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"=", ">", ">=", "<", "<=", "<>"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.GridControlNumeric
        Me.GridView6.Name = "GridView6"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupBox1)
        Me.XtraTabPage3.Controls.Add(Me.GridControlDate)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(497, 300)
        Me.XtraTabPage3.Text = "Date"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.LabelControl8)
        Me.GroupBox1.Controls.Add(Me.DateEdit1)
        Me.GroupBox1.Controls.Add(Me.LookUpDateRange)
        Me.GroupBox1.Controls.Add(Me.LabelControl7)
        Me.GroupBox1.Location = New System.Drawing.Point(287, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 41)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose"
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.Location = New System.Drawing.Point(6, 20)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "Specific Date"
        '
        'DateEdit1
        '
        Me.DateEdit1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(74, 18)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.NullDate = ""
        Me.DateEdit1.Properties.NullText = "Choose Specific Date"
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(18, 18)
        Me.DateEdit1.TabIndex = 5
        '
        'LookUpDateRange
        '
        Me.LookUpDateRange.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LookUpDateRange.Location = New System.Drawing.Point(171, 19)
        Me.LookUpDateRange.Name = "LookUpDateRange"
        Me.LookUpDateRange.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LookUpDateRange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpDateRange.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DateRange", "Date Range", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpDateRange.Properties.DataSource = Me.TblDateLookupBindingSource
        Me.LookUpDateRange.Properties.DisplayMember = "DateRange"
        Me.LookUpDateRange.Properties.DropDownRows = 30
        Me.LookUpDateRange.Properties.LookAndFeel.UseWindowsXPTheme = True
        Me.LookUpDateRange.Properties.NullText = "Choose Date Range"
        Me.LookUpDateRange.Properties.ValueMember = "DateRange"
        Me.LookUpDateRange.Size = New System.Drawing.Size(18, 18)
        Me.LookUpDateRange.TabIndex = 4
        '
        'TblDateLookupBindingSource
        '
        Me.TblDateLookupBindingSource.DataMember = "tbl_DateLookup"
        Me.TblDateLookupBindingSource.DataSource = Me.DataSet1
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl7.Location = New System.Drawing.Point(99, 20)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "Dynamic Date"
        '
        'GridControlDate
        '
        Me.GridControlDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControlDate.DataSource = Me.TblRptDefParamDateBindingSource
        '
        'GridControlDate.EmbeddedNavigator
        '
        Me.GridControlDate.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControlDate.Location = New System.Drawing.Point(3, 47)
        Me.GridControlDate.MainView = Me.GridView7
        Me.GridControlDate.Name = "GridControlDate"
        Me.GridControlDate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox2})
        Me.GridControlDate.Size = New System.Drawing.Size(488, 249)
        Me.GridControlDate.TabIndex = 2
        Me.GridControlDate.UseEmbeddedNavigator = True
        Me.GridControlDate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7, Me.GridView8})
        '
        'TblRptDefParamDateBindingSource
        '
        Me.TblRptDefParamDateBindingSource.DataMember = "tbl_RptDefParamDate"
        Me.TblRptDefParamDateBindingSource.DataSource = Me.DataSet1
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefParamID1, Me.colRptDefID3, Me.colParamID1, Me.colParamName1, Me.colFieldType1, Me.colDefaultValue1, Me.colOperator1})
        Me.GridView7.GridControl = Me.GridControlDate
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'colRptDefParamID1
        '
        Me.colRptDefParamID1.FieldName = "RptDefParamID"
        Me.colRptDefParamID1.Name = "colRptDefParamID1"
        '
        'colRptDefID3
        '
        Me.colRptDefID3.FieldName = "RptDefID"
        Me.colRptDefID3.Name = "colRptDefID3"
        '
        'colParamID1
        '
        Me.colParamID1.FieldName = "ParamID"
        Me.colParamID1.Name = "colParamID1"
        '
        'colParamName1
        '
        Me.colParamName1.Caption = "Parameter Name (no spaces)"
        Me.colParamName1.FieldName = "ParamName"
        Me.colParamName1.Name = "colParamName1"
        Me.colParamName1.Visible = True
        Me.colParamName1.VisibleIndex = 0
        Me.colParamName1.Width = 184
        '
        'colFieldType1
        '
        Me.colFieldType1.FieldName = "FieldType"
        Me.colFieldType1.Name = "colFieldType1"
        '
        'colDefaultValue1
        '
        Me.colDefaultValue1.Caption = "Date Range/Specific Date"
        Me.colDefaultValue1.FieldName = "DefaultValue"
        Me.colDefaultValue1.Name = "colDefaultValue1"
        Me.colDefaultValue1.Visible = True
        Me.colDefaultValue1.VisibleIndex = 2
        Me.colDefaultValue1.Width = 200
        '
        'colOperator1
        '
        Me.colOperator1.Caption = "Operator"
        Me.colOperator1.ColumnEdit = Me.RepositoryItemComboBox2
        Me.colOperator1.FieldName = "Operator"
        Me.colOperator1.Name = "colOperator1"
        Me.colOperator1.Visible = True
        Me.colOperator1.VisibleIndex = 1
        Me.colOperator1.Width = 69
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Items.AddRange(New Object() {"=", ">", ">=", "<", "<="})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'GridView8
        '
        Me.GridView8.GridControl = Me.GridControlDate
        Me.GridView8.Name = "GridView8"
        '
        'PageCategories
        '
        Me.PageCategories.Controls.Add(Me.DataNavigator2)
        Me.PageCategories.Controls.Add(Me.GridControl1)
        Me.PageCategories.Name = "PageCategories"
        Me.PageCategories.Size = New System.Drawing.Size(560, 308)
        Me.PageCategories.Text = "Categories"
        '
        'DataNavigator2
        '
        Me.DataNavigator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator2.DataSource = Me.TblRptDefCategoryBindingSource
        Me.DataNavigator2.Location = New System.Drawing.Point(0, 278)
        Me.DataNavigator2.Name = "DataNavigator2"
        Me.DataNavigator2.ShowToolTips = True
        Me.DataNavigator2.Size = New System.Drawing.Size(553, 24)
        Me.DataNavigator2.TabIndex = 2
        Me.DataNavigator2.Text = "DataNavigator2"
        '
        'TblRptDefCategoryBindingSource
        '
        Me.TblRptDefCategoryBindingSource.DataMember = "tbl_RptDefCategory"
        Me.TblRptDefCategoryBindingSource.DataSource = Me.DataSet1
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.TblRptDefCategoryBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(556, 272)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefCategoryID, Me.colRptDefID, Me.colCategoryID})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colRptDefCategoryID
        '
        Me.colRptDefCategoryID.FieldName = "RptDefCategoryID"
        Me.colRptDefCategoryID.Name = "colRptDefCategoryID"
        '
        'colRptDefID
        '
        Me.colRptDefID.FieldName = "RptDefID"
        Me.colRptDefID.Name = "colRptDefID"
        '
        'colCategoryID
        '
        Me.colCategoryID.Caption = "Category"
        Me.colCategoryID.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colCategoryID.FieldName = "CategoryID"
        Me.colCategoryID.Name = "colCategoryID"
        Me.colCategoryID.Visible = True
        Me.colCategoryID.VisibleIndex = 0
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CategoryID", "Category ID", 82, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CategoryName", "Category Name", 85, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.TblCategoryBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "CategoryName"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ValueMember = "CategoryID"
        '
        'TblCategoryBindingSource
        '
        Me.TblCategoryBindingSource.DataMember = "tbl_RptCategory"
        Me.TblCategoryBindingSource.DataSource = Me.DataSet1
        '
        'PageBatchGroups
        '
        Me.PageBatchGroups.Controls.Add(Me.DataNavigator3)
        Me.PageBatchGroups.Controls.Add(Me.GridControl2)
        Me.PageBatchGroups.Name = "PageBatchGroups"
        Me.PageBatchGroups.Size = New System.Drawing.Size(560, 308)
        Me.PageBatchGroups.Text = "Batch Groups"
        '
        'DataNavigator3
        '
        Me.DataNavigator3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator3.DataSource = Me.TblRptDefBatchGroupBindingSource
        Me.DataNavigator3.Location = New System.Drawing.Point(2, 275)
        Me.DataNavigator3.Name = "DataNavigator3"
        Me.DataNavigator3.ShowToolTips = True
        Me.DataNavigator3.Size = New System.Drawing.Size(553, 27)
        Me.DataNavigator3.TabIndex = 2
        Me.DataNavigator3.Text = "DataNavigator3"
        '
        'TblRptDefBatchGroupBindingSource
        '
        Me.TblRptDefBatchGroupBindingSource.DataMember = "tbl_RptDefBatchGroup"
        Me.TblRptDefBatchGroupBindingSource.DataSource = Me.DataSet1
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.DataSource = Me.TblRptDefBatchGroupBindingSource
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(556, 271)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRptDefBatchGroupID, Me.colRptDefID1, Me.colBatchGroupID})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colRptDefBatchGroupID
        '
        Me.colRptDefBatchGroupID.FieldName = "RptDefBatchGroupID"
        Me.colRptDefBatchGroupID.Name = "colRptDefBatchGroupID"
        '
        'colRptDefID1
        '
        Me.colRptDefID1.FieldName = "RptDefID"
        Me.colRptDefID1.Name = "colRptDefID1"
        '
        'colBatchGroupID
        '
        Me.colBatchGroupID.Caption = "Batch Group"
        Me.colBatchGroupID.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colBatchGroupID.FieldName = "BatchGroupID"
        Me.colBatchGroupID.Name = "colBatchGroupID"
        Me.colBatchGroupID.Visible = True
        Me.colBatchGroupID.VisibleIndex = 0
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BatchGroupID", "Batch Group ID", 96, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BatchGroupName", "Batch Group Name", 99, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.TblBatchGroupBindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "BatchGroupName"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.ValueMember = "BatchGroupID"
        '
        'TblBatchGroupBindingSource
        '
        Me.TblBatchGroupBindingSource.DataMember = "tbl_RptBatchGroup"
        Me.TblBatchGroupBindingSource.DataSource = Me.DataSet1
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.GroupControl2.Controls.Add(Me.cmdHelp)
        Me.GroupControl2.Controls.Add(Me.btnDesign)
        Me.GroupControl2.Controls.Add(Me.CheckEdit1)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.RptDefNameTextEdit)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.RptDefDescriptionMemoEdit)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.UserIDTextEdit)
        Me.GroupControl2.Controls.Add(Me.RptDefPrivateCheckEdit)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.RptDesignIDLookUpEdit)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.Title1TextEdit)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.Title2TextEdit)
        Me.GroupControl2.Location = New System.Drawing.Point(16, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(559, 218)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "autoGeneratedGroup0"
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(523, 2)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'btnDesign
        '
        Me.btnDesign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDesign.Location = New System.Drawing.Point(502, 136)
        Me.btnDesign.Name = "btnDesign"
        Me.btnDesign.Size = New System.Drawing.Size(54, 23)
        Me.btnDesign.TabIndex = 13
        Me.btnDesign.Text = "Design"
        Me.btnDesign.UseVisualStyleBackColor = True
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "UseCustomFilter", True))
        Me.CheckEdit1.Location = New System.Drawing.Point(464, 192)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Custom Filter"
        Me.CheckEdit1.Size = New System.Drawing.Size(87, 19)
        ToolTipItem1.Text = "Check this off to override the filter that is part of the report design and inste" & _
            "ad use the Parameters and operators specified on thiis form."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CheckEdit1.SuperTip = SuperToolTip1
        Me.CheckEdit1.TabIndex = 12
        Me.CheckEdit1.ToolTipController = Me.ToolTipController1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Report Def Name"
        '
        'RptDefNameTextEdit
        '
        Me.RptDefNameTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RptDefNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "RptDefName", True))
        Me.RptDefNameTextEdit.Location = New System.Drawing.Point(99, 2)
        Me.RptDefNameTextEdit.Name = "RptDefNameTextEdit"
        Me.RptDefNameTextEdit.Size = New System.Drawing.Size(418, 20)
        Me.RptDefNameTextEdit.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(2, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Description"
        '
        'RptDefDescriptionMemoEdit
        '
        Me.RptDefDescriptionMemoEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RptDefDescriptionMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "RptDefDescription", True))
        Me.RptDefDescriptionMemoEdit.Location = New System.Drawing.Point(99, 26)
        Me.RptDefDescriptionMemoEdit.Name = "RptDefDescriptionMemoEdit"
        Me.RptDefDescriptionMemoEdit.Size = New System.Drawing.Size(452, 82)
        Me.RptDefDescriptionMemoEdit.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(2, 112)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "User ID"
        '
        'UserIDTextEdit
        '
        Me.UserIDTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "UserID", True))
        Me.UserIDTextEdit.Location = New System.Drawing.Point(99, 113)
        Me.UserIDTextEdit.Name = "UserIDTextEdit"
        Me.UserIDTextEdit.Size = New System.Drawing.Size(382, 20)
        Me.UserIDTextEdit.TabIndex = 7
        '
        'RptDefPrivateCheckEdit
        '
        Me.RptDefPrivateCheckEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RptDefPrivateCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "RptDefPrivate", True))
        Me.RptDefPrivateCheckEdit.Location = New System.Drawing.Point(486, 114)
        Me.RptDefPrivateCheckEdit.Name = "RptDefPrivateCheckEdit"
        Me.RptDefPrivateCheckEdit.Properties.Caption = "Private"
        Me.RptDefPrivateCheckEdit.Size = New System.Drawing.Size(65, 19)
        Me.RptDefPrivateCheckEdit.TabIndex = 8
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(2, 142)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "Report Design"
        '
        'RptDesignIDLookUpEdit
        '
        Me.RptDesignIDLookUpEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RptDesignIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "RptDesignID", True))
        Me.RptDesignIDLookUpEdit.Location = New System.Drawing.Point(99, 139)
        Me.RptDesignIDLookUpEdit.Name = "RptDesignIDLookUpEdit"
        Me.RptDesignIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDesignIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDesignName", "Rpt Design Name", 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.True), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RptDesignID", "Rpt Design ID", 89, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.False)})
        Me.RptDesignIDLookUpEdit.Properties.DataSource = Me.TblRptDesignBindingSource
        Me.RptDesignIDLookUpEdit.Properties.DisplayMember = "RptDesignName"
        Me.RptDesignIDLookUpEdit.Properties.DropDownRows = 24
        Me.RptDesignIDLookUpEdit.Properties.NullText = ""
        Me.RptDesignIDLookUpEdit.Properties.ValueMember = "RptDesignID"
        Me.RptDesignIDLookUpEdit.Size = New System.Drawing.Size(397, 20)
        Me.RptDesignIDLookUpEdit.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(2, 168)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Title1"
        '
        'Title1TextEdit
        '
        Me.Title1TextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "Title1", True))
        Me.Title1TextEdit.Location = New System.Drawing.Point(99, 165)
        Me.Title1TextEdit.Name = "Title1TextEdit"
        Me.Title1TextEdit.Size = New System.Drawing.Size(457, 20)
        Me.Title1TextEdit.TabIndex = 10
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(2, 194)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "Title2"
        '
        'Title2TextEdit
        '
        Me.Title2TextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblRptDefBindingSource, "Title2", True))
        Me.Title2TextEdit.Location = New System.Drawing.Point(99, 191)
        Me.Title2TextEdit.Name = "Title2TextEdit"
        Me.Title2TextEdit.Size = New System.Drawing.Size(359, 20)
        Me.Title2TextEdit.TabIndex = 11
        '
        'Tbl_RptDefCategoryTableAdapter
        '
        Me.Tbl_RptDefCategoryTableAdapter.ClearBeforeFill = True
        '
        'tbl_RptCategoryTableAdapter
        '
        Me.tbl_RptCategoryTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefBatchGroupTableAdapter
        '
        Me.Tbl_RptDefBatchGroupTableAdapter.ClearBeforeFill = True
        '
        'tbl_RptBatchGroupTableAdapter
        '
        Me.tbl_RptBatchGroupTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefParamTextTableAdapter
        '
        Me.Tbl_RptDefParamTextTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefParamDateTableAdapter
        '
        Me.Tbl_RptDefParamDateTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefParamNumericTableAdapter
        '
        Me.Tbl_RptDefParamNumericTableAdapter.ClearBeforeFill = True
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Hint = "Add"
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.Buttons.CancelEdit.Hint = "Cancel Edit"
        Me.DataNavigator1.Buttons.EndEdit.Hint = "Save Edit"
        Me.DataNavigator1.Buttons.First.Visible = False
        Me.DataNavigator1.Buttons.Last.Visible = False
        Me.DataNavigator1.Buttons.Next.Visible = False
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.Prev.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.Buttons.Remove.Enabled = False
        Me.DataNavigator1.Buttons.Remove.Hint = "Delete"
        Me.DataNavigator1.Buttons.Remove.Visible = False
        Me.DataNavigator1.DataSource = Me.TblRptDefBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(12, 223)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(563, 25)
        Me.DataNavigator1.TabIndex = 3
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'Tbl_DateLookupTableAdapter
        '
        Me.Tbl_DateLookupTableAdapter.ClearBeforeFill = True
        '
        'Tbl_RptDefParamDataTableAdapter
        '
        Me.Tbl_RptDefParamDataTableAdapter.ClearBeforeFill = True
        '
        'tbl_RptParamTableAdapter
        '
        Me.tbl_RptParamTableAdapter.ClearBeforeFill = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_ReportDefinitionDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 602)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ReportDefinitionDetail"
        Me.Text = "Report Definition Detail"
        CType(Me.TblRptDefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDesignBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.PageParameters.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefParamDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblParamBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControlText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefParamTextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControlNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefParamNumericBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpDateRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblDateLookupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRptDefParamDateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageCategories.ResumeLayout(False)
        CType(Me.TblRptDefCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblCategoryBindingSource.Sort = "CategoryName"
        Me.PageBatchGroups.ResumeLayout(False)
        CType(Me.TblRptDefBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDefNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDefDescriptionMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDefPrivateCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDesignIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Title1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Title2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
