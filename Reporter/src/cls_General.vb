' Reads every row of the Reports table from the Jet database at the shared QBDFile path, which
' must be set before the call.
Imports System.Data.OleDb

Public Class cls_General
    Public Shared QBDFile As String

    Public Shared Function ReportListDataSet() As DataSet
        Dim Data As DataSet = New DataSet

        Dim CS As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Persist Security Info=False", QBDFile)
        Dim SQL As String = "Select * from Reports"
        Dim BDA As New OleDbDataAdapter(SQL, CS)
        ' Fill opens and closes the connection itself.
        BDA.Fill(Data)

        Return Data
    End Function
    
End Class
