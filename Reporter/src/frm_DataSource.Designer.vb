<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DataSource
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DataSource))
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.DataSourceIDSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TblDataSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1()
        Me.DataSourceNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConnectionStringTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DataSourceTypeTextEdit = New DevExpress.XtraEditors.RadioGroup()
        Me.DataSourceFileTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.DSNTextEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UsernameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TableQueryViewComboBoxEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.ItemForDataSourceID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForConnectionString = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForDataSourceName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForDataSourceType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForDSN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForDataSourceFile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForTableQueryView = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForUsername = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TestSelectFieldValue = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbl_RptDataSourceTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter()
        Me.cmdViewData = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.DataSourceIDSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionStringTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSNTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableQueryViewComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForTableQueryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceIDSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ConnectionStringTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceTypeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceFileTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DSNTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.UsernameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.PasswordTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.TableQueryViewComboBoxEdit)
        Me.DataLayoutControl1.Controls.Add(Me.btnBrowse)
        Me.DataLayoutControl1.DataSource = Me.TblDataSourceBindingSource
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForDataSourceID, Me.ItemForConnectionString})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(664, 272)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'DataSourceIDSpinEdit
        '
        Me.DataSourceIDSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceID", True))
        Me.DataSourceIDSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DataSourceIDSpinEdit.Location = New System.Drawing.Point(0, 0)
        Me.DataSourceIDSpinEdit.Name = "DataSourceIDSpinEdit"
        Me.DataSourceIDSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DataSourceIDSpinEdit.Size = New System.Drawing.Size(0, 20)
        Me.DataSourceIDSpinEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceIDSpinEdit.TabIndex = 4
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
        'DataSourceNameTextEdit
        '
        Me.DataSourceNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceName", True))
        Me.DataSourceNameTextEdit.Location = New System.Drawing.Point(112, 12)
        Me.DataSourceNameTextEdit.Name = "DataSourceNameTextEdit"
        Me.DataSourceNameTextEdit.Size = New System.Drawing.Size(430, 20)
        Me.DataSourceNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceNameTextEdit.TabIndex = 5
        '
        'ConnectionStringTextEdit
        '
        Me.ConnectionStringTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "ConnectionString", True))
        Me.ConnectionStringTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ConnectionStringTextEdit.Name = "ConnectionStringTextEdit"
        Me.ConnectionStringTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ConnectionStringTextEdit.StyleController = Me.DataLayoutControl1
        Me.ConnectionStringTextEdit.TabIndex = 10
        '
        'DataSourceTypeTextEdit
        '
        Me.DataSourceTypeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceType", True))
        Me.DataSourceTypeTextEdit.Location = New System.Drawing.Point(112, 36)
        Me.DataSourceTypeTextEdit.Name = "DataSourceTypeTextEdit"
        Me.DataSourceTypeTextEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Access", "Access"), New DevExpress.XtraEditors.Controls.RadioGroupItem("ODBC", "ODBC"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PDC", "PDC"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EvraVan", "EvraVan")})
        Me.DataSourceTypeTextEdit.Size = New System.Drawing.Size(430, 25)
        Me.DataSourceTypeTextEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceTypeTextEdit.TabIndex = 6
        Me.DataSourceTypeTextEdit.TabStop = False
        '
        'DataSourceFileTextEdit
        '
        Me.DataSourceFileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceFile", True))
        Me.DataSourceFileTextEdit.Location = New System.Drawing.Point(112, 89)
        Me.DataSourceFileTextEdit.Name = "DataSourceFileTextEdit"
        Me.DataSourceFileTextEdit.Properties.LinesCount = 3
        Me.DataSourceFileTextEdit.Size = New System.Drawing.Size(430, 98)
        Me.DataSourceFileTextEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceFileTextEdit.TabIndex = 8
        Me.DataSourceFileTextEdit.TabStop = False
        '
        'DSNTextEdit
        '
        Me.DSNTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DSN", True))
        Me.DSNTextEdit.Location = New System.Drawing.Point(112, 65)
        Me.DSNTextEdit.Name = "DSNTextEdit"
        Me.DSNTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DSNTextEdit.Size = New System.Drawing.Size(430, 20)
        Me.DSNTextEdit.StyleController = Me.DataLayoutControl1
        Me.DSNTextEdit.TabIndex = 7
        Me.DSNTextEdit.TabStop = False
        '
        'UsernameTextEdit
        '
        Me.UsernameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "Username", True))
        Me.UsernameTextEdit.Location = New System.Drawing.Point(112, 191)
        Me.UsernameTextEdit.Name = "UsernameTextEdit"
        Me.UsernameTextEdit.Size = New System.Drawing.Size(540, 20)
        Me.UsernameTextEdit.StyleController = Me.DataLayoutControl1
        Me.UsernameTextEdit.TabIndex = 13
        '
        'PasswordTextEdit
        '
        Me.PasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "Password", True))
        Me.PasswordTextEdit.Location = New System.Drawing.Point(112, 215)
        Me.PasswordTextEdit.Name = "PasswordTextEdit"
        Me.PasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextEdit.Size = New System.Drawing.Size(540, 20)
        Me.PasswordTextEdit.StyleController = Me.DataLayoutControl1
        Me.PasswordTextEdit.TabIndex = 14
        '
        'TableQueryViewComboBoxEdit
        '
        Me.TableQueryViewComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "TableQueryView", True))
        Me.TableQueryViewComboBoxEdit.Location = New System.Drawing.Point(112, 239)
        Me.TableQueryViewComboBoxEdit.Name = "TableQueryViewComboBoxEdit"
        Me.TableQueryViewComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableQueryViewComboBoxEdit.Properties.DropDownRows = 24
        Me.TableQueryViewComboBoxEdit.Properties.NullText = ""
        Me.TableQueryViewComboBoxEdit.Properties.PopupSizeable = False
        Me.TableQueryViewComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TableQueryViewComboBoxEdit.Size = New System.Drawing.Size(540, 20)
        Me.TableQueryViewComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.TableQueryViewComboBoxEdit.TabIndex = 12
        Me.TableQueryViewComboBoxEdit.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.btnBrowse.Location = New System.Drawing.Point(552, 91)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 96)
        Me.btnBrowse.TabIndex = 11
        Me.btnBrowse.Text = "Browse for Access File"
        Me.btnBrowse.UseVisualStyleBackColor = False
        '
        'ItemForDataSourceID
        '
        Me.ItemForDataSourceID.Control = Me.DataSourceIDSpinEdit
        Me.ItemForDataSourceID.CustomizationFormText = "Data Source ID"
        Me.ItemForDataSourceID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForDataSourceID.Name = "ItemForDataSourceID"
        Me.ItemForDataSourceID.Size = New System.Drawing.Size(0, 0)
        Me.ItemForDataSourceID.Text = "Data Source ID"
        Me.ItemForDataSourceID.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForDataSourceID.TextToControlDistance = 5
        '
        'ItemForConnectionString
        '
        Me.ItemForConnectionString.Control = Me.ConnectionStringTextEdit
        Me.ItemForConnectionString.CustomizationFormText = "Connection String"
        Me.ItemForConnectionString.Location = New System.Drawing.Point(0, 0)
        Me.ItemForConnectionString.Name = "ItemForConnectionString"
        Me.ItemForConnectionString.Size = New System.Drawing.Size(0, 0)
        Me.ItemForConnectionString.Text = "Connection String"
        Me.ItemForConnectionString.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForConnectionString.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.ItemForTableQueryView, Me.LayoutControlGroup3, Me.ItemForUsername, Me.ItemForPassword})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(664, 272)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForDataSourceName, Me.ItemForDataSourceType, Me.ItemForDSN, Me.ItemForDataSourceFile, Me.EmptySpaceItem1, Me.SplitterItem1, Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(644, 179)
        Me.LayoutControlGroup2.Text = "autoGeneratedGroup0"
        '
        'ItemForDataSourceName
        '
        Me.ItemForDataSourceName.Control = Me.DataSourceNameTextEdit
        Me.ItemForDataSourceName.CustomizationFormText = "Data Source Name"
        Me.ItemForDataSourceName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForDataSourceName.Name = "ItemForDataSourceName"
        Me.ItemForDataSourceName.Size = New System.Drawing.Size(534, 24)
        Me.ItemForDataSourceName.Text = "Data Source Name"
        Me.ItemForDataSourceName.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDataSourceType
        '
        Me.ItemForDataSourceType.Control = Me.DataSourceTypeTextEdit
        Me.ItemForDataSourceType.CustomizationFormText = "Data Source Type"
        Me.ItemForDataSourceType.Location = New System.Drawing.Point(0, 24)
        Me.ItemForDataSourceType.Name = "ItemForDataSourceType"
        Me.ItemForDataSourceType.Size = New System.Drawing.Size(534, 29)
        Me.ItemForDataSourceType.Text = "Data Source Type"
        Me.ItemForDataSourceType.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDSN
        '
        Me.ItemForDSN.Control = Me.DSNTextEdit
        Me.ItemForDSN.CustomizationFormText = "DSN"
        Me.ItemForDSN.Location = New System.Drawing.Point(0, 53)
        Me.ItemForDSN.Name = "ItemForDSN"
        Me.ItemForDSN.Size = New System.Drawing.Size(534, 24)
        Me.ItemForDSN.Text = "ODBC DSN"
        Me.ItemForDSN.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDataSourceFile
        '
        Me.ItemForDataSourceFile.Control = Me.DataSourceFileTextEdit
        Me.ItemForDataSourceFile.CustomizationFormText = "Data Source File"
        Me.ItemForDataSourceFile.Location = New System.Drawing.Point(0, 77)
        Me.ItemForDataSourceFile.MinSize = New System.Drawing.Size(114, 20)
        Me.ItemForDataSourceFile.Name = "ItemForDataSourceFile"
        Me.ItemForDataSourceFile.Size = New System.Drawing.Size(534, 102)
        Me.ItemForDataSourceFile.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ItemForDataSourceFile.Text = "Access File"
        Me.ItemForDataSourceFile.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(540, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(104, 79)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(534, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(6, 179)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnBrowse
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(540, 79)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(104, 100)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ItemForTableQueryView
        '
        Me.ItemForTableQueryView.Control = Me.TableQueryViewComboBoxEdit
        Me.ItemForTableQueryView.CustomizationFormText = "Table Query View"
        Me.ItemForTableQueryView.Location = New System.Drawing.Point(0, 227)
        Me.ItemForTableQueryView.Name = "ItemForTableQueryView"
        Me.ItemForTableQueryView.Size = New System.Drawing.Size(644, 24)
        Me.ItemForTableQueryView.Text = "Table Query View"
        Me.ItemForTableQueryView.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlGroup3.Name = "item0"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(644, 1)
        Me.LayoutControlGroup3.Text = "item0"
        '
        'ItemForUsername
        '
        Me.ItemForUsername.Control = Me.UsernameTextEdit
        Me.ItemForUsername.CustomizationFormText = "User Name (if req'd)"
        Me.ItemForUsername.Location = New System.Drawing.Point(0, 179)
        Me.ItemForUsername.Name = "ItemForUsername"
        Me.ItemForUsername.Size = New System.Drawing.Size(644, 24)
        Me.ItemForUsername.Text = "User Name (if req'd)"
        Me.ItemForUsername.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForPassword
        '
        Me.ItemForPassword.Control = Me.PasswordTextEdit
        Me.ItemForPassword.CustomizationFormText = "Password (if req'd)"
        Me.ItemForPassword.Location = New System.Drawing.Point(0, 203)
        Me.ItemForPassword.Name = "ItemForPassword"
        Me.ItemForPassword.Size = New System.Drawing.Size(644, 24)
        Me.ItemForPassword.Text = "Password (if req'd)"
        Me.ItemForPassword.TextSize = New System.Drawing.Size(96, 13)
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Buttons.First.Visible = False
        Me.DataNavigator1.Buttons.Last.Visible = False
        Me.DataNavigator1.Buttons.Next.Visible = False
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.Prev.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.DataSource = Me.TblDataSourceBindingSource
        Me.DataNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 376)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(664, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Access files (*.mdb;*.mde)|*.mdb;*.mde|EvraVan (*.qbd)|*.qbd"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(125, 278)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(277, 20)
        Me.LookUpEdit1.TabIndex = 2
        '
        'TestSelectFieldValue
        '
        Me.TestSelectFieldValue.Location = New System.Drawing.Point(12, 281)
        Me.TestSelectFieldValue.Name = "TestSelectFieldValue"
        Me.TestSelectFieldValue.Size = New System.Drawing.Size(107, 13)
        Me.TestSelectFieldValue.TabIndex = 3
        Me.TestSelectFieldValue.Text = "Test Select Field Value"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(122, 301)
        Me.Label1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 33)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "The field value is only here to test the data source.   It is not stored as part" & _
            " of the data source."
        '
        'tbl_RptDataSourceTableAdapter
        '
        Me.tbl_RptDataSourceTableAdapter.ClearBeforeFill = True
        '
        'cmdViewData
        '
        Me.cmdViewData.Location = New System.Drawing.Point(482, 281)
        Me.cmdViewData.Name = "cmdViewData"
        Me.cmdViewData.Size = New System.Drawing.Size(95, 23)
        Me.cmdViewData.TabIndex = 6
        Me.cmdViewData.Text = "View Data"
        '
        'frm_DataSource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 400)
        Me.Controls.Add(Me.cmdViewData)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TestSelectFieldValue)
        Me.Controls.Add(Me.LookUpEdit1)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_DataSource"
        Me.Text = "Data Source Detail"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.DataSourceIDSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblDataSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionStringTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSNTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableQueryViewComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForTableQueryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblDataSourceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptDataSourceTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents DataSourceIDSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DataSourceNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConnectionStringTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForDataSourceID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForTableQueryView As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForConnectionString As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForDataSourceName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForDataSourceType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForDSN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents DataSourceTypeTextEdit As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DataSourceFileTextEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ItemForDataSourceFile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DSNTextEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UsernameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForUsername As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TestSelectFieldValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableQueryViewComboBoxEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents cmdViewData As DevExpress.XtraEditors.SimpleButton
End Class
