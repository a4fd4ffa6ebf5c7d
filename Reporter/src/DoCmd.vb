' Runs one non-query SQL statement against the settings database or a given Jet file, returning
' the affected-row count, or 0 after showing the error.
Imports System.Data.OleDb
Public Class DoCmd
    Public Shared Function RunSQL(ByVal strSQL As String, Optional ByVal mdb As String = "") As Integer
        Dim cnn As New OleDbConnection
        Dim cmd As OleDbCommand
        Dim hr As Integer

        On Error GoTo L0
        If mdb = "" Then
            cnn.ConnectionString = My.Settings.db_reporterConnectionString
        Else
            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdb
        End If
        cnn.Open()

        cmd = New OleDbCommand(strSQL, cnn)
        hr = cmd.ExecuteNonQuery
        cnn.Close()
        Return hr
L0:
        cnn.Dispose()
        ' Any failure, including a failed open, ends here, so 0 also covers errors.
        sfp_msgbox(Err.Description & ":" & strSQL, MsgBoxStyle.Critical, "ERROR")
        Return 0
    End Function

End Class
