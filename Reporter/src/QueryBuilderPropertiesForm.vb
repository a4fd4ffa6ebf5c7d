Imports ActiveDatabaseSoftware.ActiveQueryBuilder

''' <summary>
''' The property editor frm_QB opens from its Properties menu: a PropertyGrid on the query builder.
''' </summary>
Public Class QueryBuilderPropertiesForm
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal queryBuilder As QueryBuilder, ByVal Title As String, ByVal flags As QueryBuilderProperties, ByVal builder As BaseSQLBuilder)
        Controls.Add(New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = queryBuilder})
        ClientSize = New Size(400, 500)
        StartPosition = FormStartPosition.CenterParent
        Text = Title
    End Sub
End Class
