''' <summary>
''' Edits frm_QB's connection string as text. ConnectionString is the edited text after OK and the
''' old string otherwise.
''' </summary>
Public Class ConnectionStringForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the passed string from the start of ShowDialog and is replaced only on OK, so Cancel,
    ''' Esc or closing the window keeps the old value.
    ''' </summary>
    Public ConnectionString As String = ""
    Private ReadOnly Box As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}

    Public Sub New()
        Dim Buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        Dim buttonCancel As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel}
        Buttons.Controls.AddRange({buttonCancel, New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK}})
        ' Box is added first, and docking lays out the last control first, so Buttons takes the
        ' bottom strip and Box fills whatever space remains.
        Controls.AddRange({Box, Buttons})
        CancelButton = buttonCancel
        ClientSize = New Size(500, 160)
        StartPosition = FormStartPosition.CenterParent
        Text = "Connection String"
    End Sub

    Public Overloads Function ShowDialog(ByVal oldString As String) As DialogResult
        ConnectionString = oldString
        Box.Text = oldString
        ShowDialog = MyBase.ShowDialog()
        If ShowDialog = Windows.Forms.DialogResult.OK Then ConnectionString = Box.Text
    End Function
End Class
