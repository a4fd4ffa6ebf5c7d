Imports System.IO

' The tests share the program's settings, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Points the Reporter's settings at a fresh copy of the built my_reports.rdb, in batch mode so that
' sfp_msgbox writes to a log file instead of showing a box.
Public Module TestDb
    Public Function Fresh() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rpt-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim rdb As String = Path.Combine(dir, "my_reports.rdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "my_reports.rdb"), rdb)
        With Reporter.My.MySettings.Default
            .Item("db_reporterConnectionString") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rdb
            .RunningBatch = True
            .UserFile = rdb
        End With
        Return rdb
    End Function

    Public Function Log(ByVal rdb As String) As String
        Dim f As String = Left(rdb, Len(rdb) - 3) & "log"
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    ''' <summary>Adds a row through the program's KARecordset: names and values in turn; AddRowIn on the
    ''' connection given, AddRow on the storage file.</summary>
    Public Sub AddRowIn(ByVal cnn As String, ByVal table As String, ByVal ParamArray nameValues As Object())
        Dim rs As New KARecordset With {.SQLFrom = table}
        If cnn <> "" Then rs.ConnectionString = cnn
        rs.Open(KARecordset.DataMode.ReadWrite)
        rs.AddNew()
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            rs(nameValues(i)) = nameValues(i + 1)
        Next
        rs.Update()
        rs.Close()
    End Sub

    Public Sub AddRow(ByVal table As String, ByVal ParamArray nameValues As Object())
        AddRowIn("", table, nameValues)
    End Sub
End Module
