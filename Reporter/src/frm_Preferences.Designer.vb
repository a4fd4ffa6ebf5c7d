<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Preferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Preferences))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.TblPreferenceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.colPrefID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrefCategory = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrefName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrefUser = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrefData = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colPrefList = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.tbl_rptPreferencesTableAdapter = New Reporter.DataSet1TableAdapters.tbl_rptPreferencesTableAdapter
        Me.cmdHelp = New System.Windows.Forms.Button
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPreferenceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.TblPreferenceBindingSource
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.CardView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(886, 470)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardView1, Me.GridView2})
        '
        'TblPreferenceBindingSource
        '
        Me.TblPreferenceBindingSource.DataMember = "tbl_rptPreferences"
        Me.TblPreferenceBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CardView1
        '
        Me.CardView1.Appearance.FieldCaption.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CardView1.Appearance.FieldCaption.Options.UseBackColor = True
        Me.CardView1.CardWidth = 350
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPrefID, Me.colPrefCategory, Me.colPrefName, Me.colPrefUser, Me.colPrefData, Me.colPrefList, Me.colNote})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsBehavior.FieldAutoHeight = True
        Me.CardView1.OptionsFilter.AllowColumnMRUFilterList = False
        Me.CardView1.OptionsView.ShowCardCaption = False
        Me.CardView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.CardView1.OptionsView.ShowQuickCustomizeButton = False
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'colPrefID
        '
        Me.colPrefID.FieldName = "PrefID"
        Me.colPrefID.Name = "colPrefID"
        '
        'colPrefCategory
        '
        Me.colPrefCategory.Caption = "Category"
        Me.colPrefCategory.FieldName = "PrefCategory"
        Me.colPrefCategory.Name = "colPrefCategory"
        Me.colPrefCategory.OptionsColumn.AllowEdit = False
        Me.colPrefCategory.OptionsColumn.AllowFocus = False
        Me.colPrefCategory.Visible = True
        Me.colPrefCategory.VisibleIndex = 0
        '
        'colPrefName
        '
        Me.colPrefName.Caption = "Preference"
        Me.colPrefName.FieldName = "PrefName"
        Me.colPrefName.Name = "colPrefName"
        Me.colPrefName.OptionsColumn.AllowEdit = False
        Me.colPrefName.OptionsColumn.AllowFocus = False
        Me.colPrefName.Visible = True
        Me.colPrefName.VisibleIndex = 1
        '
        'colPrefUser
        '
        Me.colPrefUser.Caption = "User ID"
        Me.colPrefUser.FieldName = "PrefUser"
        Me.colPrefUser.Name = "colPrefUser"
        '
        'colPrefData
        '
        Me.colPrefData.Caption = "Value"
        Me.colPrefData.ColumnEdit = Me.RepositoryItemComboBox1
        Me.colPrefData.FieldName = "PrefData"
        Me.colPrefData.Name = "colPrefData"
        Me.colPrefData.Visible = True
        Me.colPrefData.VisibleIndex = 2
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.Appearance.BackColor = System.Drawing.Color.White
        Me.RepositoryItemComboBox1.Appearance.Options.UseBackColor = True
        Me.RepositoryItemComboBox1.AppearanceDropDown.Options.UseBackColor = True
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.DropDownRows = 12
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'colPrefList
        '
        Me.colPrefList.FieldName = "PrefList"
        Me.colPrefList.Name = "colPrefList"
        '
        'colNote
        '
        Me.colNote.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.OptionsColumn.AllowEdit = False
        Me.colNote.OptionsColumn.AllowFocus = False
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 3
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.LinesCount = 5
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'tbl_rptPreferencesTableAdapter
        '
        Me.tbl_rptPreferencesTableAdapter.ClearBeforeFill = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(870, 488)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(28, 23)
        Me.cmdHelp.TabIndex = 22
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frm_Preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 518)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Preferences"
        Me.Text = "Preferences"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPreferenceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblPreferenceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_rptPreferencesTableAdapter As Reporter.DataSet1TableAdapters.tbl_rptPreferencesTableAdapter
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colPrefID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrefList As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
