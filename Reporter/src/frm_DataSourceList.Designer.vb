<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DataSourceList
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DataSourceList))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.TblDataSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDataSourceID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDataSourceName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTableQueryView = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tbl_RptDataSourceTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnEditView = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.btnAutoLoadPDC = New System.Windows.Forms.Button
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.btnAutoLoadSDC = New System.Windows.Forms.Button
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.TblDataSourceBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(648, 493)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'TblDataSourceBindingSource
        '
        Me.TblDataSourceBindingSource.DataMember = "tbl_RptDataSource"
        Me.TblDataSourceBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDataSourceID, Me.colDataSourceName, Me.colTableQueryView})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDataSourceName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDataSourceID
        '
        Me.colDataSourceID.FieldName = "DataSourceID"
        Me.colDataSourceID.Name = "colDataSourceID"
        '
        'colDataSourceName
        '
        Me.colDataSourceName.FieldName = "DataSourceName"
        Me.colDataSourceName.Name = "colDataSourceName"
        Me.colDataSourceName.Visible = True
        Me.colDataSourceName.VisibleIndex = 0
        '
        'colTableQueryView
        '
        Me.colTableQueryView.FieldName = "TableQueryView"
        Me.colTableQueryView.Name = "colTableQueryView"
        '
        'tbl_RptDataSourceTableAdapter
        '
        Me.tbl_RptDataSourceTableAdapter.ClearBeforeFill = True
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.DataSource = Me.TblDataSourceBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 499)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(648, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.DataNavigator1.TextStringFormat = "Data Source {0} of {1}"
        '
        'btnRefresh
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnRefresh, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefresh.Location = New System.Drawing.Point(12, 529)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 23)
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnEditView
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnEditView, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnEditView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditView.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnEditView.Location = New System.Drawing.Point(505, 529)
        Me.btnEditView.Name = "btnEditView"
        Me.btnEditView.Size = New System.Drawing.Size(131, 23)
        Me.btnEditView.TabIndex = 4
        Me.btnEditView.Text = "Edit/View Data Source"
        Me.btnEditView.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnNew, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnNew.Location = New System.Drawing.Point(427, 529)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(72, 23)
        Me.btnNew.TabIndex = 6
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnCopy
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnCopy, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCopy.Location = New System.Drawing.Point(345, 529)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(76, 23)
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.cmdHelp, DevExpress.Utils.DefaultBoolean.[Default])
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(199, 529)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'btnAutoLoadPDC
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnAutoLoadPDC, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnAutoLoadPDC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAutoLoadPDC.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAutoLoadPDC.Location = New System.Drawing.Point(108, 529)
        Me.btnAutoLoadPDC.Name = "btnAutoLoadPDC"
        Me.btnAutoLoadPDC.Size = New System.Drawing.Size(106, 23)
        ToolTipTitleItem1.Text = "Auto Load Data Sources from PDC"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DefaultToolTipController1.SetSuperTip(Me.btnAutoLoadPDC, SuperToolTip1)
        Me.btnAutoLoadPDC.TabIndex = 22
        Me.btnAutoLoadPDC.Text = "Auto Load PDC"
        Me.btnAutoLoadPDC.UseVisualStyleBackColor = False
        '
        'btnAutoLoadSDC
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.btnAutoLoadSDC, DevExpress.Utils.DefaultBoolean.[Default])
        Me.btnAutoLoadSDC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAutoLoadSDC.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAutoLoadSDC.Location = New System.Drawing.Point(220, 529)
        Me.btnAutoLoadSDC.Name = "btnAutoLoadSDC"
        Me.btnAutoLoadSDC.Size = New System.Drawing.Size(106, 23)
        ToolTipTitleItem2.Text = "Auto Load Data Sources from PDC"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DefaultToolTipController1.SetSuperTip(Me.btnAutoLoadSDC, SuperToolTip2)
        Me.btnAutoLoadSDC.TabIndex = 23
        Me.btnAutoLoadSDC.Text = "Auto Load SDC"
        Me.btnAutoLoadSDC.UseVisualStyleBackColor = False
        '
        'frm_DataSourceList
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 564)
        Me.Controls.Add(Me.btnAutoLoadSDC)
        Me.Controls.Add(Me.btnAutoLoadPDC)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnEditView)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.cmdHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_DataSourceList"
        Me.Text = "Data Source List"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblDataSourceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptDataSourceTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
    Friend WithEvents colDataSourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataSourceName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTableQueryView As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnEditView As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController
    Friend WithEvents btnAutoLoadPDC As System.Windows.Forms.Button
    Friend WithEvents btnAutoLoadSDC As System.Windows.Forms.Button
End Class
