' A plain DevExpress form with its real designer code: editors bound through EditValue to DataSet1.
Public Class EditorTests
    <Fact>
    Public Sub ParameterFormEditsItsRowThroughBoundEditors()
        TestDb.Fresh()
        AddRow("tbl_RptParam", "ParamName", "Region", "List", "North")
        Dim id As Integer = CInt(dlookup("ParamID", "tbl_RptParam", "ParamName = 'Region'"))
        Using f As New frm_Parameter
            f.Show(id)
            Assert.Same(f.DataSet1, f.TblParamBindingSource.DataSource)
            Assert.Equal("Region", f.ParamNameTextEdit.EditValue)
            Assert.Equal(id, CInt(f.ParamIDSpinEdit.EditValue))
            Assert.True(f.ListMemoEdit.Focus())
            f.ListMemoEdit.Text = "North,South"
            f.ParamNameTextEdit.Focus()
            f.Close()
        End Using
        Assert.Equal("North,South", dlookup("List", "tbl_RptParam", "ParamID = " & id))
    End Sub
End Class
