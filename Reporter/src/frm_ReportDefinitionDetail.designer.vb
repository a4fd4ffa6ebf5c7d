<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ReportDefinitionDetail
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents DataSet1 As Reporter.DataSet1
    Friend WithEvents TblRptDefBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefTableAdapter
    Friend WithEvents TblRptDesignBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDesignTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDesignTableAdapter
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PageCategories As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PageBatchGroups As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PageParameters As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RptDefNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RptDefDescriptionMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RptDefPrivateCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RptDesignIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Title1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Title2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TblRptDefCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colRptDefCategoryID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategoryID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Tbl_RptDefCategoryTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefCategoryTableAdapter
    Friend WithEvents TblCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptCategoryTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptCategoryTableAdapter
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TblRptDefBatchGroupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colRptDefBatchGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBatchGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Tbl_RptDefBatchGroupTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefBatchGroupTableAdapter
    Friend WithEvents TblBatchGroupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptBatchGroupTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptBatchGroupTableAdapter
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlText As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlNumeric As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlDate As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRptDefParamID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFieldType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOperator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefParamID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefID4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamName2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFieldType2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefaultValue2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOperator2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefParamID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRptDefID3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParamName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFieldType1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefaultValue1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOperator1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TblRptDefParamTextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefParamTextTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefParamTextTableAdapter
    Friend WithEvents TblRptDefParamNumericBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblRptDefParamDateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefParamDateTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefParamDateTableAdapter
    Friend WithEvents Tbl_RptDefParamNumericTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefParamNumericTableAdapter
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents DataNavigator2 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents DataNavigator3 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents TblDateLookupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_DateLookupTableAdapter As Reporter.DataSet1TableAdapters.tbl_DateLookupTableAdapter
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LookUpDateRange As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TblRptDefParamDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Tbl_RptDefParamDataTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptDefParamDataTableAdapter
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TblParamBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbl_RptParamTableAdapter As Reporter.DataSet1TableAdapters.tbl_RptParamTableAdapter
    Friend WithEvents RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents btnDesign As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdFileName As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
End Class
