<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BatchGroup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BatchGroup))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TblBatchGroupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBatchGroupID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBatchGroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbl_RptBatchGroupTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptBatchGroupTableAdapter()
        Me.btnAddToQueue = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.TblBatchGroupBindingSource
        Me.GridControl1.EmbeddedNavigator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl1.EmbeddedNavigator.TextStringFormat = "Batch Group {0} of {1}"
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(342, 444)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'TblBatchGroupBindingSource
        '
        Me.TblBatchGroupBindingSource.DataMember = "tbl_RptBatchGroup"
        Me.TblBatchGroupBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBatchGroupID, Me.colBatchGroupName})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colBatchGroupName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colBatchGroupID
        '
        Me.colBatchGroupID.FieldName = "BatchGroupID"
        Me.colBatchGroupID.Name = "colBatchGroupID"
        '
        'colBatchGroupName
        '
        Me.colBatchGroupName.FieldName = "BatchGroupName"
        Me.colBatchGroupName.Name = "colBatchGroupName"
        Me.colBatchGroupName.Visible = True
        Me.colBatchGroupName.VisibleIndex = 0
        '
        'tbl_RptBatchGroupTableAdapter
        '
        Me.tbl_RptBatchGroupTableAdapter.ClearBeforeFill = True
        '
        'btnAddToQueue
        '
        Me.btnAddToQueue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddToQueue.Location = New System.Drawing.Point(128, 449)
        Me.btnAddToQueue.Name = "btnAddToQueue"
        Me.btnAddToQueue.Size = New System.Drawing.Size(202, 24)
        Me.btnAddToQueue.TabIndex = 1
        Me.btnAddToQueue.Text = "Add Selected Batch Group to Queue"
        Me.btnAddToQueue.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(94, 450)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 22
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frm_BatchGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 478)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnAddToQueue)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_BatchGroup"
        Me.Text = "Batch Group Edit"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblBatchGroupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblBatchGroupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptBatchGroupTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptBatchGroupTableAdapter
    Friend WithEvents colBatchGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBatchGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAddToQueue As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
