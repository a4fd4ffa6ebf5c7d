' Stands in for JRO.JetEngine (Jet Replication Objects, COM, not on these machines): compacting a
' Jet file is SQLite's VACUUM INTO, through the OleDb stand-in in stubs/JetOleDb.
Imports System.Data.OleDb

Namespace Global.JRO

    Public Class JetEngine

        ''' <summary>
        ''' Writes a compacted copy of the source database to the destination file, which must not
        ''' exist yet.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Using cnn As New OleDbConnection(SourceConnection)
                cnn.Open()
                Dim cmd As New OleDbCommand("VACUUM INTO ?", cnn)
                cmd.Parameters.AddWithValue("?", OleDbConnection.FilePath(Destconnection))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
