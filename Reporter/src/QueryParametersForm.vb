''' <summary>
''' Asks the values of the query's parameters before frm_QB's Data tab runs the query and writes them
''' into the command's parameters (frm_QB makes one per builder parameter, in order, named by its
''' FullName and typed by its DataType). A value left empty is passed as Null.
''' </summary>
Public Class QueryParametersForm
    Inherits System.Windows.Forms.Form
    Private ReadOnly Command As System.Data.Common.DbCommand
    Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New(ByVal parameters As Object, ByVal command As System.Data.Common.DbCommand)
        Me.Command = command
        Grid.Columns.Add("Parameter", "Parameter")
        Grid.Columns.Add("Type", "Type")
        Grid.Columns.Add("Value", "Value")
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(1).ReadOnly = True
        For Each p As System.Data.Common.DbParameter In command.Parameters
            Grid.Rows.Add(p.ParameterName, p.DbType.ToString, "")
        Next
        Dim buttonOK As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Dock = DockStyle.Bottom}
        Controls.AddRange({Grid, buttonOK})
        AcceptButton = buttonOK
        StartPosition = FormStartPosition.CenterParent
        Text = "Query Parameters"
    End Sub

    Private Sub QueryParametersForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Grid.EndEdit()
        For i As Integer = 0 To Command.Parameters.Count - 1
            Command.Parameters(i).Value = If(CStr(Grid.Rows(i).Cells(2).Value) = "", DBNull.Value, Grid.Rows(i).Cells(2).Value)
        Next
    End Sub
End Class
