''' <summary>
''' Shows the statistics frm_QB writes into textBox: used objects, columns and output expressions.
''' </summary>
Public Class QueryStatisticsForm
    Inherits System.Windows.Forms.Form
    Public textBox As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(textBox)
        ClientSize = New Size(500, 400)
        StartPosition = FormStartPosition.CenterParent
        Text = "Query Statistics"
    End Sub
End Class
