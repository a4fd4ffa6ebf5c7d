Partial Class frm_ReportDefinitionDetail
    Inherits DevExpress.XtraEditors.XtraForm

End Class
