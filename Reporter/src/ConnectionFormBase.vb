''' <summary>
''' Layout and Connect of the connection dialogs frm_QB opens (SQL Server, Oracle, Access, OLE DB,
''' ODBC, MySQL), written in code: a caption and a text box per part of the connection string, and
''' Connect, which builds the string and test-opens it and closes the dialog with DialogResult OK
''' only when that succeeds; a failed test keeps the dialog open for another try.
''' </summary>
Public MustInherit Class ConnectionFormBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is set even when the test fails, so check the dialog result before using it.
    ''' </summary>
    Public ConnectionString As String = ""
    Private WithEvents buttonConnect As New Button With {.Text = "Connect", .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right, .Location = New Point(284, 40)}
    Private Y As Integer = 12

    ''' <summary>
    ''' A connection on the string built from the fields.
    ''' </summary>
    Protected MustOverride Function NewConnection() As System.Data.Common.DbConnection

    Protected Sub New(ByVal Title As String)
        Dim buttonCancel As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Anchor = buttonConnect.Anchor, .Location = New Point(365, 40)}
        ClientSize = New Size(452, 75)
        Controls.AddRange({buttonConnect, buttonCancel})
        AcceptButton = buttonConnect
        CancelButton = buttonCancel
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Text = Title
    End Sub

    Protected Function AddField(ByVal Caption As String, Optional ByVal Value As String = "", Optional ByVal Password As Boolean = False) As TextBox
        Dim Field As New TextBox With {.Text = Value, .UseSystemPasswordChar = Password, .Location = New Point(130, Y), .Width = 278}
        Controls.Add(New Label With {.Text = Caption, .AutoSize = True, .Location = New Point(12, Y + 3)})
        Controls.Add(Field)
        Y += 26
        Height += 26
        Return Field
    End Function

    Protected Function AddFileField(ByVal Caption As String, ByVal Filter As String) As TextBox
        Dim Field As TextBox = AddField(Caption)
        Dim Browse As New Button With {.Text = "...", .Location = New Point(414, Field.Top - 1), .Size = New Size(26, 23)}
        AddHandler Browse.Click, Sub()
                                     Using Dialog As New OpenFileDialog With {.Filter = Filter}
                                         If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then Field.Text = Dialog.FileName
                                     End Using
                                 End Sub
        Controls.Add(Browse)
        Return Field
    End Function

    Private Sub buttonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonConnect.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using connection As System.Data.Common.DbConnection = NewConnection()
                Me.ConnectionString = connection.ConnectionString
                connection.Open()
            End Using
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Connection Failure.")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
