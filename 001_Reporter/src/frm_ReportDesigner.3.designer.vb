Partial Class frm_ReportDesigner
    Inherits System.Windows.Forms.Form

End Class
