<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ViewReportsCustom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ViewReportsCustom))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.VwRptDefBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Reporter.DataSet1
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.colRptDefID = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colRptDefID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colRptDefName = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colRptDefName = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colRptDefDescription = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.layoutViewField_colRptDefDescription = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colUserID = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colUserID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colRptDefPrivate = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colRptDefPrivate = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colRptDesignID = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colRptDesignID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colTitle1 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colTitle1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colTitle2 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colTitle2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colCategoryName = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colCategoryName = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colImage = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.layoutViewField_colImage = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        Me.Vw_RptDefTableAdapter = New Reporter.DataSet1TableAdapters.vw_RptDefTableAdapter
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnAddToQueue = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdUpdateImage = New System.Windows.Forms.Button
        Me.btnZoomImage = New System.Windows.Forms.Button
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwRptDefBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRptDefID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRptDefName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRptDefDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRptDefPrivate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRptDesignID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colCategoryName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl1.DataSource = Me.VwRptDefBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(1, 1)
        Me.GridControl1.MainView = Me.LayoutView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1, Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(939, 608)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LayoutView1})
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
        'LayoutView1
        '
        Me.LayoutView1.Appearance.Card.BackColor = System.Drawing.Color.White
        Me.LayoutView1.Appearance.Card.BackColor2 = System.Drawing.Color.White
        Me.LayoutView1.Appearance.Card.BorderColor = System.Drawing.Color.Black
        Me.LayoutView1.Appearance.Card.Options.UseBackColor = True
        Me.LayoutView1.Appearance.Card.Options.UseBorderColor = True
        Me.LayoutView1.Appearance.FieldCaption.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LayoutView1.Appearance.FieldCaption.Options.UseBackColor = True
        Me.LayoutView1.Appearance.ViewBackground.BackColor = System.Drawing.Color.Orange
        Me.LayoutView1.Appearance.ViewBackground.BackColor2 = System.Drawing.Color.DarkKhaki
        Me.LayoutView1.Appearance.ViewBackground.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LayoutView1.Appearance.ViewBackground.Options.UseBackColor = True
        Me.LayoutView1.CardMinSize = New System.Drawing.Size(610, 292)
        Me.LayoutView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colRptDefID, Me.colRptDefName, Me.colRptDefDescription, Me.colUserID, Me.colRptDefPrivate, Me.colRptDesignID, Me.colTitle1, Me.colTitle2, Me.colCategoryName, Me.colImage})
        Me.LayoutView1.GridControl = Me.GridControl1
        Me.LayoutView1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colRptDefID, Me.layoutViewField_colRptDefPrivate, Me.layoutViewField_colRptDesignID})
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutView1.OptionsBehavior.Editable = False
        Me.LayoutView1.OptionsCarouselMode.BottomCardAlphaLevel = 0.5!
        Me.LayoutView1.OptionsCarouselMode.PitchAngle = 2.0!
        Me.LayoutView1.OptionsCarouselMode.Radius = 275
        Me.LayoutView1.OptionsCarouselMode.RollAngle = 3.1416!
        Me.LayoutView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.LayoutView1.OptionsView.ShowCardCaption = False
        Me.LayoutView1.OptionsView.ShowCardExpandButton = False
        Me.LayoutView1.OptionsView.ShowCardFieldBorders = True
        Me.LayoutView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.LayoutView1.OptionsView.ShowHeaderPanel = False
        Me.LayoutView1.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Carousel
        Me.LayoutView1.TemplateCard = Me.LayoutViewCard1
        '
        'colRptDefID
        '
        Me.colRptDefID.FieldName = "RptDefID"
        Me.colRptDefID.LayoutViewField = Me.layoutViewField_colRptDefID
        Me.colRptDefID.Name = "colRptDefID"
        '
        'layoutViewField_colRptDefID
        '
        Me.layoutViewField_colRptDefID.EditorPreferredWidth = 98
        Me.layoutViewField_colRptDefID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colRptDefID.Name = "layoutViewField_colRptDefID"
        Me.layoutViewField_colRptDefID.Size = New System.Drawing.Size(480, 182)
        Me.layoutViewField_colRptDefID.TextSize = New System.Drawing.Size(97, 20)
        Me.layoutViewField_colRptDefID.TextToControlDistance = 5
        '
        'colRptDefName
        '
        Me.colRptDefName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRptDefName.AppearanceCell.Options.UseFont = True
        Me.colRptDefName.AppearanceCell.Options.UseTextOptions = True
        Me.colRptDefName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRptDefName.Caption = "Report"
        Me.colRptDefName.FieldName = "RptDefName"
        Me.colRptDefName.LayoutViewField = Me.layoutViewField_colRptDefName
        Me.colRptDefName.Name = "colRptDefName"
        '
        'layoutViewField_colRptDefName
        '
        Me.layoutViewField_colRptDefName.AppearanceItemCaption.Options.UseTextOptions = True
        Me.layoutViewField_colRptDefName.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.layoutViewField_colRptDefName.EditorPreferredWidth = 381
        Me.layoutViewField_colRptDefName.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colRptDefName.Name = "layoutViewField_colRptDefName"
        Me.layoutViewField_colRptDefName.Size = New System.Drawing.Size(385, 20)
        Me.layoutViewField_colRptDefName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layoutViewField_colRptDefName.TextLocation = DevExpress.Utils.Locations.Right
        Me.layoutViewField_colRptDefName.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colRptDefName.TextToControlDistance = 0
        Me.layoutViewField_colRptDefName.TextVisible = False
        '
        'colRptDefDescription
        '
        Me.colRptDefDescription.Caption = "Description"
        Me.colRptDefDescription.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colRptDefDescription.FieldName = "RptDefDescription"
        Me.colRptDefDescription.LayoutViewField = Me.layoutViewField_colRptDefDescription
        Me.colRptDefDescription.Name = "colRptDefDescription"
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.LinesCount = 5
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'layoutViewField_colRptDefDescription
        '
        Me.layoutViewField_colRptDefDescription.EditorPreferredWidth = 319
        Me.layoutViewField_colRptDefDescription.Location = New System.Drawing.Point(0, 20)
        Me.layoutViewField_colRptDefDescription.Name = "layoutViewField_colRptDefDescription"
        Me.layoutViewField_colRptDefDescription.Size = New System.Drawing.Size(385, 192)
        Me.layoutViewField_colRptDefDescription.TextSize = New System.Drawing.Size(57, 13)
        Me.layoutViewField_colRptDefDescription.TextToControlDistance = 5
        '
        'colUserID
        '
        Me.colUserID.Caption = "User ID"
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.LayoutViewField = Me.layoutViewField_colUserID
        Me.colUserID.Name = "colUserID"
        '
        'layoutViewField_colUserID
        '
        Me.layoutViewField_colUserID.EditorPreferredWidth = 319
        Me.layoutViewField_colUserID.Location = New System.Drawing.Point(0, 212)
        Me.layoutViewField_colUserID.Name = "layoutViewField_colUserID"
        Me.layoutViewField_colUserID.Size = New System.Drawing.Size(385, 20)
        Me.layoutViewField_colUserID.TextSize = New System.Drawing.Size(57, 13)
        Me.layoutViewField_colUserID.TextToControlDistance = 5
        '
        'colRptDefPrivate
        '
        Me.colRptDefPrivate.FieldName = "RptDefPrivate"
        Me.colRptDefPrivate.LayoutViewField = Me.layoutViewField_colRptDefPrivate
        Me.colRptDefPrivate.Name = "colRptDefPrivate"
        '
        'layoutViewField_colRptDefPrivate
        '
        Me.layoutViewField_colRptDefPrivate.EditorPreferredWidth = 98
        Me.layoutViewField_colRptDefPrivate.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colRptDefPrivate.Name = "layoutViewField_colRptDefPrivate"
        Me.layoutViewField_colRptDefPrivate.Size = New System.Drawing.Size(480, 182)
        Me.layoutViewField_colRptDefPrivate.TextSize = New System.Drawing.Size(97, 20)
        Me.layoutViewField_colRptDefPrivate.TextToControlDistance = 5
        '
        'colRptDesignID
        '
        Me.colRptDesignID.FieldName = "RptDesignID"
        Me.colRptDesignID.LayoutViewField = Me.layoutViewField_colRptDesignID
        Me.colRptDesignID.Name = "colRptDesignID"
        '
        'layoutViewField_colRptDesignID
        '
        Me.layoutViewField_colRptDesignID.EditorPreferredWidth = 98
        Me.layoutViewField_colRptDesignID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colRptDesignID.Name = "layoutViewField_colRptDesignID"
        Me.layoutViewField_colRptDesignID.Size = New System.Drawing.Size(480, 182)
        Me.layoutViewField_colRptDesignID.TextSize = New System.Drawing.Size(97, 20)
        Me.layoutViewField_colRptDesignID.TextToControlDistance = 5
        '
        'colTitle1
        '
        Me.colTitle1.FieldName = "Title1"
        Me.colTitle1.LayoutViewField = Me.layoutViewField_colTitle1
        Me.colTitle1.Name = "colTitle1"
        '
        'layoutViewField_colTitle1
        '
        Me.layoutViewField_colTitle1.EditorPreferredWidth = 319
        Me.layoutViewField_colTitle1.Location = New System.Drawing.Point(0, 232)
        Me.layoutViewField_colTitle1.Name = "layoutViewField_colTitle1"
        Me.layoutViewField_colTitle1.Size = New System.Drawing.Size(385, 20)
        Me.layoutViewField_colTitle1.TextSize = New System.Drawing.Size(57, 13)
        Me.layoutViewField_colTitle1.TextToControlDistance = 5
        '
        'colTitle2
        '
        Me.colTitle2.FieldName = "Title2"
        Me.colTitle2.LayoutViewField = Me.layoutViewField_colTitle2
        Me.colTitle2.Name = "colTitle2"
        '
        'layoutViewField_colTitle2
        '
        Me.layoutViewField_colTitle2.EditorPreferredWidth = 319
        Me.layoutViewField_colTitle2.Location = New System.Drawing.Point(0, 252)
        Me.layoutViewField_colTitle2.Name = "layoutViewField_colTitle2"
        Me.layoutViewField_colTitle2.Size = New System.Drawing.Size(385, 20)
        Me.layoutViewField_colTitle2.TextSize = New System.Drawing.Size(57, 13)
        Me.layoutViewField_colTitle2.TextToControlDistance = 5
        '
        'colCategoryName
        '
        Me.colCategoryName.Caption = "Category"
        Me.colCategoryName.FieldName = "CategoryName"
        Me.colCategoryName.LayoutViewField = Me.layoutViewField_colCategoryName
        Me.colCategoryName.Name = "colCategoryName"
        '
        'layoutViewField_colCategoryName
        '
        Me.layoutViewField_colCategoryName.EditorPreferredWidth = 319
        Me.layoutViewField_colCategoryName.Location = New System.Drawing.Point(0, 272)
        Me.layoutViewField_colCategoryName.Name = "layoutViewField_colCategoryName"
        Me.layoutViewField_colCategoryName.Size = New System.Drawing.Size(385, 20)
        Me.layoutViewField_colCategoryName.TextSize = New System.Drawing.Size(57, 13)
        Me.layoutViewField_colCategoryName.TextToControlDistance = 5
        '
        'colImage
        '
        Me.colImage.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colImage.FieldName = "Image"
        Me.colImage.LayoutViewField = Me.layoutViewField_colImage
        Me.colImage.Name = "colImage"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.ReadOnly = True
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'layoutViewField_colImage
        '
        Me.layoutViewField_colImage.EditorPreferredWidth = 221
        Me.layoutViewField_colImage.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutViewField_colImage.Location = New System.Drawing.Point(385, 0)
        Me.layoutViewField_colImage.MaxSize = New System.Drawing.Size(225, 292)
        Me.layoutViewField_colImage.MinSize = New System.Drawing.Size(225, 292)
        Me.layoutViewField_colImage.Name = "layoutViewField_colImage"
        Me.layoutViewField_colImage.Size = New System.Drawing.Size(225, 292)
        Me.layoutViewField_colImage.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_colImage.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colImage.TextToControlDistance = 0
        Me.layoutViewField_colImage.TextVisible = False
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colRptDefName, Me.layoutViewField_colRptDefDescription, Me.layoutViewField_colUserID, Me.layoutViewField_colTitle1, Me.layoutViewField_colTitle2, Me.layoutViewField_colCategoryName, Me.layoutViewField_colImage})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'Vw_RptDefTableAdapter
        '
        Me.Vw_RptDefTableAdapter.ClearBeforeFill = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(12, 615)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.Location = New System.Drawing.Point(751, 615)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 2
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnAddToQueue
        '
        Me.btnAddToQueue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddToQueue.Location = New System.Drawing.Point(832, 615)
        Me.btnAddToQueue.Name = "btnAddToQueue"
        Me.btnAddToQueue.Size = New System.Drawing.Size(98, 23)
        Me.btnAddToQueue.TabIndex = 3
        Me.btnAddToQueue.Text = "Add To Queue"
        Me.btnAddToQueue.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(642, 615)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(22, 23)
        Me.cmdHelp.TabIndex = 21
        Me.cmdHelp.Text = "?"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(670, 615)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 22
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdUpdateImage
        '
        Me.cmdUpdateImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdUpdateImage.Location = New System.Drawing.Point(93, 615)
        Me.cmdUpdateImage.Name = "cmdUpdateImage"
        Me.cmdUpdateImage.Size = New System.Drawing.Size(102, 23)
        Me.cmdUpdateImage.TabIndex = 23
        Me.cmdUpdateImage.Text = "Update Image"
        Me.cmdUpdateImage.UseVisualStyleBackColor = True
        '
        'btnZoomImage
        '
        Me.btnZoomImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZoomImage.Location = New System.Drawing.Point(201, 615)
        Me.btnZoomImage.Name = "btnZoomImage"
        Me.btnZoomImage.Size = New System.Drawing.Size(102, 23)
        Me.btnZoomImage.TabIndex = 24
        Me.btnZoomImage.Text = "Zoom Image"
        Me.btnZoomImage.UseVisualStyleBackColor = True
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        '
        'frm_ViewReportsCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 650)
        Me.Controls.Add(Me.btnZoomImage)
        Me.Controls.Add(Me.cmdUpdateImage)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.btnAddToQueue)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.GridControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_ViewReportsCustom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Reports"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwRptDefBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRptDefID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRptDefName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRptDefDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRptDefPrivate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRptDesignID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colCategoryName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents VwRptDefBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Vw_RptDefTableAdapter As Reporter.DataSet1TableAdapters.vw_RptDefTableAdapter
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnAddToQueue As System.Windows.Forms.Button
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colRptDefID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colRptDefName As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colRptDefDescription As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colRptDefPrivate As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colRptDesignID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colTitle1 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colTitle2 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colCategoryName As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents colImage As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents cmdUpdateImage As System.Windows.Forms.Button
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents layoutViewField_colRptDefID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colRptDefName As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colRptDefDescription As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colUserID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colRptDefPrivate As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colRptDesignID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colTitle1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colTitle2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colCategoryName As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colImage As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents btnZoomImage As System.Windows.Forms.Button
End Class
