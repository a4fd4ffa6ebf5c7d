<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Parameter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Parameter))
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.ParamNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.TblParamBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.DataSourceFieldComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.DataSourceIDComboBoxEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.TblDataSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ParamIDSpinEdit = New DevExpress.XtraEditors.SpinEdit
        Me.ListMemoEdit = New DevExpress.XtraEditors.MemoEdit
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForParamName = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForDataSourceID = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForDataSourceField = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForList = New DevExpress.XtraLayout.LayoutControlItem
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.tbl_RptParamTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptParamTableAdapter
        Me.tbl_RptDataSourceTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TestList = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.ParamNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblParamBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceFieldComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceIDComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParamIDSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForParamName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataLayoutControl1.Controls.Add(Me.Label1)
        Me.DataLayoutControl1.Controls.Add(Me.ParamNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceFieldComboBoxEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceIDComboBoxEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ParamIDSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ListMemoEdit)
        Me.DataLayoutControl1.DataSource = Me.TblParamBindingSource
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 2)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(525, 206)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'Label1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.Label1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(501, 30)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Enter either a data source for a list or manually enter a list."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ParamNameTextEdit
        '
        Me.ParamNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblParamBindingSource, "ParamName", True))
        Me.ParamNameTextEdit.Location = New System.Drawing.Point(185, 12)
        Me.ParamNameTextEdit.Name = "ParamNameTextEdit"
        Me.ParamNameTextEdit.Size = New System.Drawing.Size(328, 20)
        Me.ParamNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ParamNameTextEdit.TabIndex = 5
        '
        'TblParamBindingSource
        '
        Me.TblParamBindingSource.DataMember = "tbl_RptParam"
        Me.TblParamBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataSourceFieldComboBoxEdit
        '
        Me.DataSourceFieldComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblParamBindingSource, "DataSourceField", True))
        Me.DataSourceFieldComboBoxEdit.Location = New System.Drawing.Point(185, 96)
        Me.DataSourceFieldComboBoxEdit.Name = "DataSourceFieldComboBoxEdit"
        Me.DataSourceFieldComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DataSourceFieldComboBoxEdit.Size = New System.Drawing.Size(328, 20)
        Me.DataSourceFieldComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceFieldComboBoxEdit.TabIndex = 7
        '
        'DataSourceIDComboBoxEdit
        '
        Me.DataSourceIDComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblParamBindingSource, "DataSourceID", True))
        Me.DataSourceIDComboBoxEdit.Location = New System.Drawing.Point(185, 72)
        Me.DataSourceIDComboBoxEdit.Name = "DataSourceIDComboBoxEdit"
        Me.DataSourceIDComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DataSourceIDComboBoxEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DataSourceName", "Data Source Name", 99, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DataSourceID", "Name15", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.DataSourceIDComboBoxEdit.Properties.DataSource = Me.TblDataSourceBindingSource
        Me.DataSourceIDComboBoxEdit.Properties.DisplayMember = "DataSourceName"
        Me.DataSourceIDComboBoxEdit.Properties.NullText = ""
        Me.DataSourceIDComboBoxEdit.Properties.PopupSizeable = False
        Me.DataSourceIDComboBoxEdit.Properties.ValueMember = "DataSourceID"
        Me.DataSourceIDComboBoxEdit.Size = New System.Drawing.Size(328, 20)
        Me.DataSourceIDComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceIDComboBoxEdit.TabIndex = 6
        '
        'TblDataSourceBindingSource
        '
        Me.TblDataSourceBindingSource.DataMember = "tbl_RptDataSource"
        Me.TblDataSourceBindingSource.DataSource = Me.DataSet1
        '
        'ParamIDSpinEdit
        '
        Me.ParamIDSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblParamBindingSource, "ParamID", True))
        Me.ParamIDSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ParamIDSpinEdit.Location = New System.Drawing.Point(100, 132)
        Me.ParamIDSpinEdit.Name = "ParamIDSpinEdit"
        Me.ParamIDSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ParamIDSpinEdit.Size = New System.Drawing.Size(312, 20)
        Me.ParamIDSpinEdit.StyleController = Me.DataLayoutControl1
        Me.ParamIDSpinEdit.TabIndex = 9
        '
        'ListMemoEdit
        '
        Me.ListMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblParamBindingSource, "List", True))
        Me.ListMemoEdit.Location = New System.Drawing.Point(185, 122)
        Me.ListMemoEdit.Name = "ListMemoEdit"
        Me.ListMemoEdit.Size = New System.Drawing.Size(328, 72)
        Me.ListMemoEdit.StyleController = Me.DataLayoutControl1
        Me.ListMemoEdit.TabIndex = 12
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ParamIDSpinEdit
        Me.LayoutControlItem1.CustomizationFormText = "Param ID"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "ItemForParamID"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(404, 24)
        Me.LayoutControlItem1.Text = "Param ID"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(525, 206)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForParamName, Me.ItemForDataSourceID, Me.ItemForDataSourceField, Me.LayoutControlItem3, Me.SimpleSeparator1, Me.SimpleSeparator2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(505, 110)
        Me.LayoutControlGroup2.Text = "autoGeneratedGroup0"
        '
        'ItemForParamName
        '
        Me.ItemForParamName.Control = Me.ParamNameTextEdit
        Me.ItemForParamName.CustomizationFormText = "Parameter Name"
        Me.ItemForParamName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForParamName.Name = "ItemForParamName"
        Me.ItemForParamName.Size = New System.Drawing.Size(505, 24)
        Me.ItemForParamName.Text = "Parameter Name (No Spaces)"
        Me.ItemForParamName.TextSize = New System.Drawing.Size(169, 13)
        '
        'ItemForDataSourceID
        '
        Me.ItemForDataSourceID.Control = Me.DataSourceIDComboBoxEdit
        Me.ItemForDataSourceID.CustomizationFormText = "Data Source"
        Me.ItemForDataSourceID.Location = New System.Drawing.Point(0, 60)
        Me.ItemForDataSourceID.Name = "ItemForDataSourceID"
        Me.ItemForDataSourceID.Size = New System.Drawing.Size(505, 24)
        Me.ItemForDataSourceID.Text = "Data Source"
        Me.ItemForDataSourceID.TextSize = New System.Drawing.Size(169, 13)
        '
        'ItemForDataSourceField
        '
        Me.ItemForDataSourceField.Control = Me.DataSourceFieldComboBoxEdit
        Me.ItemForDataSourceField.CustomizationFormText = "Data Source Field"
        Me.ItemForDataSourceField.Location = New System.Drawing.Point(0, 84)
        Me.ItemForDataSourceField.Name = "ItemForDataSourceField"
        Me.ItemForDataSourceField.Size = New System.Drawing.Size(505, 24)
        Me.ItemForDataSourceField.Text = "Data Source Field"
        Me.ItemForDataSourceField.TextSize = New System.Drawing.Size(169, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Label1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(505, 34)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 108)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(505, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 58)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(505, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AllowDrawBackground = False
        Me.LayoutControlGroup4.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForList})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlGroup4.Name = "item0"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(505, 76)
        Me.LayoutControlGroup4.Text = "item0"
        '
        'ItemForList
        '
        Me.ItemForList.Control = Me.ListMemoEdit
        Me.ItemForList.CustomizationFormText = "List (separate with a comma)"
        Me.ItemForList.Location = New System.Drawing.Point(0, 0)
        Me.ItemForList.MinSize = New System.Drawing.Size(156, 20)
        Me.ItemForList.Name = "ItemForList"
        Me.ItemForList.Size = New System.Drawing.Size(505, 76)
        Me.ItemForList.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ItemForList.Text = "List [separate items with a comma] "
        Me.ItemForList.TextSize = New System.Drawing.Size(169, 13)
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Buttons.Append.Visible = False
        Me.DataNavigator1.Buttons.First.Visible = False
        Me.DataNavigator1.Buttons.Last.Visible = False
        Me.DataNavigator1.Buttons.Next.Visible = False
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.Prev.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.Buttons.Remove.Hint = "Delete"
        Me.DataNavigator1.DataSource = Me.TblParamBindingSource
        Me.DataNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 303)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(518, 24)
        Me.DataNavigator1.TabIndex = 3
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'tbl_RptParamTableAdapter
        '
        Me.tbl_RptParamTableAdapter.ClearBeforeFill = True
        '
        'tbl_RptDataSourceTableAdapter
        '
        Me.tbl_RptDataSourceTableAdapter.ClearBeforeFill = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 203)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(161, 94)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "When an item has an entry with (), the contents of the () will be sent to the rep" & _
            "ort.  For example:  Sales(3) ...the 3 will be sent to the report rather than the " & _
            "whole item."
        '
        'TestList
        '
        Me.TestList.Location = New System.Drawing.Point(301, 239)
        Me.TestList.Name = "TestList"
        Me.TestList.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TestList.Properties.Appearance.Options.UseForeColor = True
        Me.TestList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TestList.Properties.DropDownRows = 25
        Me.TestList.Properties.Items.AddRange(New Object() {" "})
        Me.TestList.Size = New System.Drawing.Size(212, 20)
        Me.TestList.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Location = New System.Drawing.Point(301, 214)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(212, 23)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Test"
        '
        'frm_Parameter
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 327)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TestList)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Parameter"
        Me.Text = "Parameter Detail"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.ParamNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblParamBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceFieldComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceIDComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParamIDSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForParamName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ParamNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DataSourceFieldComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForParamName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForDataSourceID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForDataSourceField As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSourceIDComboBoxEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblParamBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptParamTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptParamTableAdapter
    Friend WithEvents ParamIDSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TblDataSourceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptDataSourceTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TestList As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
