<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DataSourceB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DataSourceB))
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.btnClearForm = New DevExpress.XtraEditors.SimpleButton
        Me.DataSourceIDSpinEdit = New DevExpress.XtraEditors.SpinEdit
        Me.TblDataSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.DataSourceNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.ConnectionStringTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.DataSourceTypeTextEdit = New DevExpress.XtraEditors.RadioGroup
        Me.DataSourceFileTextEdit = New DevExpress.XtraEditors.MemoEdit
        Me.DSNTextEdit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.UsernameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.QBTypeTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.PasswordTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.btnRunQB = New System.Windows.Forms.Button
        Me.TableQueryViewComboBoxEdit = New DevExpress.XtraEditors.LookUpEdit
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.QBConnectionTextEdit = New DevExpress.XtraEditors.MemoEdit
        Me.QBSQLTextEdit = New DevExpress.XtraEditors.MemoEdit
        Me.QBLayoutTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.ItemForDataSourceID = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForConnectionString = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForQBLayout = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForDataSourceName = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForDataSourceType = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForDSN = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForDataSourceFile = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForUsername = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForPassword = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForTableQueryView = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdViewData = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbl_RptDataSourceTableAdapter = New Reporter.DataSet1TableAdapters.tbl_RptDataSourceTableAdapter
        Me.btnSaveAsPDC = New DevExpress.XtraEditors.SimpleButton
        Me.btnSaveAsSDC = New DevExpress.XtraEditors.SimpleButton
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
        CType(Me.QBTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableQueryViewComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QBConnectionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QBSQLTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QBLayoutTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForQBLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForDataSourceFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForTableQueryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.btnClearForm)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceIDSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ConnectionStringTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceTypeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DataSourceFileTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.DSNTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.UsernameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.QBTypeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.PasswordTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.btnRunQB)
        Me.DataLayoutControl1.Controls.Add(Me.TableQueryViewComboBoxEdit)
        Me.DataLayoutControl1.Controls.Add(Me.btnBrowse)
        Me.DataLayoutControl1.Controls.Add(Me.QBConnectionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.QBSQLTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.QBLayoutTextEdit)
        Me.DataLayoutControl1.DataSource = Me.TblDataSourceBindingSource
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForDataSourceID, Me.ItemForConnectionString, Me.ItemForQBLayout})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(693, 366)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'btnClearForm
        '
        Me.btnClearForm.Location = New System.Drawing.Point(572, 12)
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Size = New System.Drawing.Size(109, 22)
        Me.btnClearForm.StyleController = Me.DataLayoutControl1
        Me.btnClearForm.TabIndex = 8
        Me.btnClearForm.Text = "Clear Form"
        '
        'DataSourceIDSpinEdit
        '
        Me.DataSourceIDSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceID", True))
        Me.DataSourceIDSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DataSourceIDSpinEdit.Location = New System.Drawing.Point(0, 0)
        Me.DataSourceIDSpinEdit.Name = "DataSourceIDSpinEdit"
        Me.DataSourceIDSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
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
        Me.DataSourceNameTextEdit.Size = New System.Drawing.Size(450, 20)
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
        Me.DataSourceTypeTextEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Access", "Access"), New DevExpress.XtraEditors.Controls.RadioGroupItem("ODBC", "ODBC"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PDC", "PDC"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SDC", "SDC"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Query Builder", "QB (Query Builder)")})
        Me.DataSourceTypeTextEdit.Size = New System.Drawing.Size(450, 50)
        Me.DataSourceTypeTextEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceTypeTextEdit.TabIndex = 6
        Me.DataSourceTypeTextEdit.TabStop = False
        '
        'DataSourceFileTextEdit
        '
        Me.DataSourceFileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DataSourceFile", True))
        Me.DataSourceFileTextEdit.Location = New System.Drawing.Point(112, 114)
        Me.DataSourceFileTextEdit.Name = "DataSourceFileTextEdit"
        Me.DataSourceFileTextEdit.Properties.LinesCount = 3
        Me.DataSourceFileTextEdit.Size = New System.Drawing.Size(450, 52)
        Me.DataSourceFileTextEdit.StyleController = Me.DataLayoutControl1
        Me.DataSourceFileTextEdit.TabIndex = 8
        Me.DataSourceFileTextEdit.TabStop = False
        '
        'DSNTextEdit
        '
        Me.DSNTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "DSN", True))
        Me.DSNTextEdit.Location = New System.Drawing.Point(112, 90)
        Me.DSNTextEdit.Name = "DSNTextEdit"
        Me.DSNTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DSNTextEdit.Size = New System.Drawing.Size(450, 20)
        Me.DSNTextEdit.StyleController = Me.DataLayoutControl1
        Me.DSNTextEdit.TabIndex = 7
        Me.DSNTextEdit.TabStop = False
        '
        'UsernameTextEdit
        '
        Me.UsernameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "Username", True))
        Me.UsernameTextEdit.Location = New System.Drawing.Point(112, 170)
        Me.UsernameTextEdit.Name = "UsernameTextEdit"
        Me.UsernameTextEdit.Size = New System.Drawing.Size(569, 20)
        Me.UsernameTextEdit.StyleController = Me.DataLayoutControl1
        Me.UsernameTextEdit.TabIndex = 13
        '
        'QBTypeTextEdit
        '
        Me.QBTypeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "QBType", True))
        Me.QBTypeTextEdit.Location = New System.Drawing.Point(112, 242)
        Me.QBTypeTextEdit.Name = "QBTypeTextEdit"
        Me.QBTypeTextEdit.Size = New System.Drawing.Size(127, 20)
        Me.QBTypeTextEdit.StyleController = Me.DataLayoutControl1
        Me.QBTypeTextEdit.TabIndex = 15
        Me.QBTypeTextEdit.Visible = False
        '
        'PasswordTextEdit
        '
        Me.PasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "Password", True))
        Me.PasswordTextEdit.Location = New System.Drawing.Point(112, 194)
        Me.PasswordTextEdit.Name = "PasswordTextEdit"
        Me.PasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextEdit.Size = New System.Drawing.Size(569, 20)
        Me.PasswordTextEdit.StyleController = Me.DataLayoutControl1
        Me.PasswordTextEdit.TabIndex = 14
        '
        'btnRunQB
        '
        Me.btnRunQB.BackColor = System.Drawing.SystemColors.Control
        Me.btnRunQB.Location = New System.Drawing.Point(572, 84)
        Me.btnRunQB.Name = "btnRunQB"
        Me.btnRunQB.Size = New System.Drawing.Size(109, 40)
        Me.btnRunQB.TabIndex = 12
        Me.btnRunQB.Text = "Run Query Builder"
        Me.btnRunQB.UseVisualStyleBackColor = False
        '
        'TableQueryViewComboBoxEdit
        '
        Me.TableQueryViewComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "TableQueryView", True))
        Me.TableQueryViewComboBoxEdit.Location = New System.Drawing.Point(112, 218)
        Me.TableQueryViewComboBoxEdit.Name = "TableQueryViewComboBoxEdit"
        Me.TableQueryViewComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableQueryViewComboBoxEdit.Properties.DropDownRows = 24
        Me.TableQueryViewComboBoxEdit.Properties.NullText = ""
        Me.TableQueryViewComboBoxEdit.Properties.PopupSizeable = False
        Me.TableQueryViewComboBoxEdit.Properties.ShowHeader = False
        Me.TableQueryViewComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TableQueryViewComboBoxEdit.Size = New System.Drawing.Size(569, 20)
        Me.TableQueryViewComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.TableQueryViewComboBoxEdit.TabIndex = 12
        Me.TableQueryViewComboBoxEdit.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.btnBrowse.Location = New System.Drawing.Point(572, 128)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(109, 38)
        Me.btnBrowse.TabIndex = 11
        Me.btnBrowse.Text = "Browse for Access File"
        Me.btnBrowse.UseVisualStyleBackColor = False
        '
        'QBConnectionTextEdit
        '
        Me.QBConnectionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "QBConnection", True))
        Me.QBConnectionTextEdit.EditValue = ""
        Me.QBConnectionTextEdit.Location = New System.Drawing.Point(112, 266)
        Me.QBConnectionTextEdit.MaximumSize = New System.Drawing.Size(0, 50)
        Me.QBConnectionTextEdit.Name = "QBConnectionTextEdit"
        Me.QBConnectionTextEdit.Size = New System.Drawing.Size(569, 38)
        Me.QBConnectionTextEdit.StyleController = Me.DataLayoutControl1
        Me.QBConnectionTextEdit.TabIndex = 16
        '
        'QBSQLTextEdit
        '
        Me.QBSQLTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "QBSQL", True))
        Me.QBSQLTextEdit.Location = New System.Drawing.Point(112, 308)
        Me.QBSQLTextEdit.Name = "QBSQLTextEdit"
        Me.QBSQLTextEdit.Size = New System.Drawing.Size(569, 46)
        Me.QBSQLTextEdit.StyleController = Me.DataLayoutControl1
        Me.QBSQLTextEdit.TabIndex = 17
        '
        'QBLayoutTextEdit
        '
        Me.QBLayoutTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TblDataSourceBindingSource, "QBLayout", True))
        Me.QBLayoutTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.QBLayoutTextEdit.Name = "QBLayoutTextEdit"
        Me.QBLayoutTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.QBLayoutTextEdit.StyleController = Me.DataLayoutControl1
        Me.QBLayoutTextEdit.TabIndex = 18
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
        'ItemForQBLayout
        '
        Me.ItemForQBLayout.Control = Me.QBLayoutTextEdit
        Me.ItemForQBLayout.CustomizationFormText = "QB Layout"
        Me.ItemForQBLayout.Location = New System.Drawing.Point(0, 0)
        Me.ItemForQBLayout.Name = "ItemForQBLayout"
        Me.ItemForQBLayout.Size = New System.Drawing.Size(0, 0)
        Me.ItemForQBLayout.Text = "QB Layout"
        Me.ItemForQBLayout.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForQBLayout.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.ItemForUsername, Me.ItemForPassword, Me.ItemForTableQueryView, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(693, 366)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForDataSourceName, Me.ItemForDataSourceType, Me.ItemForDSN, Me.ItemForDataSourceFile, Me.EmptySpaceItem1, Me.SplitterItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(673, 158)
        Me.LayoutControlGroup2.Text = "autoGeneratedGroup0"
        '
        'ItemForDataSourceName
        '
        Me.ItemForDataSourceName.Control = Me.DataSourceNameTextEdit
        Me.ItemForDataSourceName.CustomizationFormText = "Data Source Name"
        Me.ItemForDataSourceName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForDataSourceName.Name = "ItemForDataSourceName"
        Me.ItemForDataSourceName.Size = New System.Drawing.Size(554, 24)
        Me.ItemForDataSourceName.Text = "Data Source Name"
        Me.ItemForDataSourceName.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDataSourceType
        '
        Me.ItemForDataSourceType.Control = Me.DataSourceTypeTextEdit
        Me.ItemForDataSourceType.CustomizationFormText = "Data Source Type"
        Me.ItemForDataSourceType.Location = New System.Drawing.Point(0, 24)
        Me.ItemForDataSourceType.Name = "ItemForDataSourceType"
        Me.ItemForDataSourceType.Size = New System.Drawing.Size(554, 54)
        Me.ItemForDataSourceType.Text = "Data Source Type*"
        Me.ItemForDataSourceType.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDSN
        '
        Me.ItemForDSN.Control = Me.DSNTextEdit
        Me.ItemForDSN.CustomizationFormText = "DSN"
        Me.ItemForDSN.Location = New System.Drawing.Point(0, 78)
        Me.ItemForDSN.Name = "ItemForDSN"
        Me.ItemForDSN.Size = New System.Drawing.Size(554, 24)
        Me.ItemForDSN.Text = "ODBC DSN"
        Me.ItemForDSN.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForDataSourceFile
        '
        Me.ItemForDataSourceFile.Control = Me.DataSourceFileTextEdit
        Me.ItemForDataSourceFile.CustomizationFormText = "Data Source File"
        Me.ItemForDataSourceFile.Location = New System.Drawing.Point(0, 102)
        Me.ItemForDataSourceFile.MinSize = New System.Drawing.Size(114, 20)
        Me.ItemForDataSourceFile.Name = "ItemForDataSourceFile"
        Me.ItemForDataSourceFile.Size = New System.Drawing.Size(554, 56)
        Me.ItemForDataSourceFile.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ItemForDataSourceFile.Text = "Access File"
        Me.ItemForDataSourceFile.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(560, 26)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(113, 46)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(554, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(6, 158)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnBrowse
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(560, 116)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(113, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnRunQB
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(560, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(113, 44)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnClearForm
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(560, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(113, 26)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'ItemForUsername
        '
        Me.ItemForUsername.Control = Me.UsernameTextEdit
        Me.ItemForUsername.CustomizationFormText = "User Name (if req'd)"
        Me.ItemForUsername.Location = New System.Drawing.Point(0, 158)
        Me.ItemForUsername.Name = "ItemForUsername"
        Me.ItemForUsername.Size = New System.Drawing.Size(673, 24)
        Me.ItemForUsername.Text = "User Name (if req'd)"
        Me.ItemForUsername.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForPassword
        '
        Me.ItemForPassword.Control = Me.PasswordTextEdit
        Me.ItemForPassword.CustomizationFormText = "Password (if req'd)"
        Me.ItemForPassword.Location = New System.Drawing.Point(0, 182)
        Me.ItemForPassword.Name = "ItemForPassword"
        Me.ItemForPassword.Size = New System.Drawing.Size(673, 24)
        Me.ItemForPassword.Text = "Password (if req'd)"
        Me.ItemForPassword.TextSize = New System.Drawing.Size(96, 13)
        '
        'ItemForTableQueryView
        '
        Me.ItemForTableQueryView.Control = Me.TableQueryViewComboBoxEdit
        Me.ItemForTableQueryView.CustomizationFormText = "Table Query View"
        Me.ItemForTableQueryView.Location = New System.Drawing.Point(0, 206)
        Me.ItemForTableQueryView.Name = "ItemForTableQueryView"
        Me.ItemForTableQueryView.Size = New System.Drawing.Size(673, 24)
        Me.ItemForTableQueryView.Text = "Table Query View"
        Me.ItemForTableQueryView.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.QBConnectionTextEdit
        Me.LayoutControlItem4.CustomizationFormText = "QB Connection"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 254)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(673, 42)
        Me.LayoutControlItem4.Text = "QB Connection"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.QBSQLTextEdit
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 50)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(114, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(673, 50)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "QB SQL"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.QBTypeTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "QB Type"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem3.Text = "QB Type"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(231, 230)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(442, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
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
        Me.DataNavigator1.Location = New System.Drawing.Point(0, 505)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.ShowToolTips = True
        Me.DataNavigator1.Size = New System.Drawing.Size(693, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Access files (*.mdb;*.mde;*.accdb)|*.mdb;*.mde;*.accdb|EvraVan (*.qbd)|*.qbd"
        '
        'cmdViewData
        '
        Me.cmdViewData.Location = New System.Drawing.Point(546, 391)
        Me.cmdViewData.Name = "cmdViewData"
        Me.cmdViewData.Size = New System.Drawing.Size(104, 23)
        Me.cmdViewData.TabIndex = 6
        Me.cmdViewData.Text = "View Data"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(11, 453)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(639, 34)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'tbl_RptDataSourceTableAdapter
        '
        Me.tbl_RptDataSourceTableAdapter.ClearBeforeFill = True
        '
        'btnSaveAsPDC
        '
        Me.btnSaveAsPDC.Location = New System.Drawing.Point(14, 372)
        Me.btnSaveAsPDC.Name = "btnSaveAsPDC"
        Me.btnSaveAsPDC.Size = New System.Drawing.Size(167, 23)
        Me.btnSaveAsPDC.TabIndex = 8
        Me.btnSaveAsPDC.Text = "Save Data Connection as PDC"
        '
        'btnSaveAsSDC
        '
        Me.btnSaveAsSDC.Location = New System.Drawing.Point(14, 401)
        Me.btnSaveAsSDC.Name = "btnSaveAsSDC"
        Me.btnSaveAsSDC.Size = New System.Drawing.Size(167, 23)
        Me.btnSaveAsSDC.TabIndex = 9
        Me.btnSaveAsSDC.Text = "Save Data Connection as SDC"
        '
        'frm_DataSourceB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 529)
        Me.Controls.Add(Me.btnSaveAsSDC)
        Me.Controls.Add(Me.btnSaveAsPDC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdViewData)
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_DataSourceB"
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
        CType(Me.QBTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableQueryViewComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QBConnectionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QBSQLTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QBLayoutTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForQBLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForDataSourceFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForTableQueryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Friend WithEvents ItemForUsername As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TableQueryViewComboBoxEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents cmdViewData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRunQB As System.Windows.Forms.Button
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents QBTypeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents QBConnectionTextEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents QBSQLTextEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents QBLayoutTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForQBLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnClearForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSaveAsPDC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveAsSDC As DevExpress.XtraEditors.SimpleButton
End Class
