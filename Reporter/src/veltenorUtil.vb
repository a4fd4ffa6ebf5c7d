Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Data.OracleClient

Public Class veltenorUtil
    'GLOBALS
    Public Shared _MasterFile As String

    ''' <summary>
    ''' Returns the sorted names from the "Tables" schema of an Access file, leaving out names that
    ''' begin with "MSys". An empty Filename returns Nothing without opening anything. Any failure
    ''' while opening or reading (missing file, wrong password) shows a message and also returns
    ''' Nothing, so callers must handle Nothing as well as an empty list.
    ''' </summary>
    Public Shared Function GetAccessTables(ByVal Filename As String, ByVal Password As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsData As DataRow
        Dim rsSchema As System.Data.DataTable = Nothing
        Dim rsList As New ArrayList
        Dim objConnection As New OleDbConnection

        If Filename = "" Then
            Return Nothing
        End If

        ' The provider is chosen by the last five characters, upper-cased. "Sales.accdb" gives
        ' "ACCDB" and uses ACE 12.0. Any other ending, ".mdb" included, falls to Jet 4.0. The same
        ' selection is repeated in GetAccessFields and GetAccessList.
        If UCase(Right(Filename, 5)) = "ACCDB" Then
            'Opening an Access 2007 .accdb database
            If Password = "" Then
                ' With no password, the string carries only provider, data source and Persist
                ' Security Info. A non-empty password is instead sent as the database password
                ' property.
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "JET OLEDB:Database Password=" & Password & ";"
            End If
        Else
            'Opening an Access 97-2003 .mdb database
            If Password = "" Then
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Jet OLEDB:Database Password=" & Password & ";"
            End If

        End If

        ' The schema is copied into a DataTable, so the connection can be closed before the rows
        ' are walked.
        objConnection.Open()
        rsSchema = objConnection.GetSchema("Tables")
        objConnection.Close()

        For Each rsData In rsSchema.Rows
            ' Item 2 is the third column of the schema row, which holds the table name. Names
            ' starting with "MSys" are the database's own system tables and are dropped here.
            If Left(rsData.Item(2).ToString, 4) <> "MSys" Then 'skip system tables
                rsList.Add(rsData.Item(2))
            End If
        Next

        ' Sorted ascending so that list controls fed from it show names alphabetically.
        rsList.Sort()
        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetDSNTables")
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the column names of a table, sorted, read from the schema of a "SELECT *" reader
    ''' without fetching any rows. An empty Filename or Tablename exits with no value assigned, so
    ''' the result is Nothing. Errors are not caught here; they reach the caller after the Finally
    ''' closes the connection. Tablename is placed into the SQL exactly as given, so it must already
    ''' be valid table syntax for the provider, for example bracketed if it contains spaces.
    ''' </summary>
    Public Shared Function GetAccessFields(ByVal Filename As String, ByVal Password As String, ByVal Tablename As String) As ArrayList

        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim rsSchema As System.Data.DataTable = Nothing
        Dim rsList As New ArrayList

        If Filename = "" Or Tablename = "" Then
            Exit Function 'No table specified
        End If


        If UCase(Right(Filename, 5)) = "ACCDB" Then
            'Opening an Access 2007 .accdb database
            If Password = "" Then
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "JET OLEDB:Database Password=" & Password & ";"
            End If
        Else
            'Opening an Access 97-2003 .mdb database
            If Password = "" Then
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Jet OLEDB:Database Password=" & Password & ";"
            End If
        End If

        ' GetSchemaTable is read while the connection is open. The table it returns stays usable
        ' after the Finally closes the connection.
        Try
            objConnection.Open()
            objCommand.CommandText = "Select * FROM " & Tablename
            objCommand.Connection = objConnection
            Dim rsData As OleDbDataReader = objCommand.ExecuteReader
            rsSchema = rsData.GetSchemaTable
        Finally
            objConnection.Close()
        End Try

        ' Each schema row describes one result column, and item 0 of that row is the column name.
        For Each rsCol As DataRow In rsSchema.Rows
            rsList.Add(rsCol(0))
        Next

        rsList.Sort()

        Return rsList

    End Function

    ''' <summary>
    ''' Returns the distinct non-null values of one field, using GROUP BY to collapse repeats. For
    ''' FieldName "Region" and Tablename "Sales" the query is "Select Region FROM Sales Where Region
    ''' is not Null Group By Region Order by Region". Values B, Null, A, B come back as A, B. Any
    ''' empty argument returns Nothing, and errors propagate once the connection is closed.
    ''' </summary>
    Public Shared Function GetAccessList(ByVal Filename As String, ByVal Password As String, ByVal Tablename As String, ByVal FieldName As String) As ArrayList

        Dim objConnection As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim rsSchema As New DataTable
        Dim rsList As New ArrayList

        If Filename = "" Or Tablename = "" Or FieldName = "" Then
            Exit Function 'No table specified
        End If

        If UCase(Right(Filename, 5)) = "ACCDB" Then
            'Opening an Access 2007 .accdb database
            If Password = "" Then
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "JET OLEDB:Database Password=" & Password & ";"
            End If
        Else
            'Opening an Access 97-2003 .mdb database
            If Password = "" Then
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Persist Security Info=False;"
            Else
                objConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                    "Data Source=" & Filename & ";" & _
                    "Jet OLEDB:Database Password=" & Password & ";"
            End If
        End If

        Try
            objConnection.Open()
            objCommand.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
                " is not Null Group By " & FieldName & " Order by " & FieldName
            objCommand.Connection = objConnection
            Dim rsData As OleDbDataReader = objCommand.ExecuteReader
            ' DataTable.Load pulls every row into memory before the Finally closes the connection,
            ' so the loop below does not need the reader.
            rsSchema.Load(rsData)
        Finally
            objConnection.Close()
        End Try

        For Each rsCol As DataRow In rsSchema.Rows
            rsList.Add(rsCol(0))
        Next

        ' The list is sorted again with the default comparer even though the SQL already ordered
        ' it, so the final order follows .NET comparison rather than the database collation.
        rsList.Sort()

        Return rsList

    End Function

    ''' <summary>
    ''' Lists table and view names for an ODBC DSN, sorted and without repeats. An empty DSN, or any
    ''' error after a message, returns Nothing.
    ''' </summary>
    Public Shared Function GetDSNTables(ByVal DSN As String, ByVal UserName As String, ByVal Password As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsData As DataRow
        Dim rsSchema As System.Data.DataTable = Nothing
        Dim rsList As New ArrayList
        Dim DSNcnn As New OdbcConnection
        Dim i, iCount As Integer

        If DSN = "" Then
            Return Nothing
        End If

        ' Credentials are added only when a user name or a password is supplied. DSN "Sales" with
        ' user "u" and an empty password gives "DSN=Sales;UID=u; Pwd=;", and both empty gives just
        ' "DSN=Sales".
        If UserName = "" And Password = "" Then
            DSNcnn.ConnectionString = "DSN=" & DSN
        Else
            DSNcnn.ConnectionString = "DSN=" & DSN & ";" & _
                "UID=" & UserName & "; " & _
                "Pwd=" & Password & ";"
        End If

        DSNcnn.Open()
        rsSchema = DSNcnn.GetSchema("Tables")
        For Each rsData In rsSchema.Rows
            rsList.Add(rsData.Item(2))
        Next

        ' The views are read on the same open connection before closing, and their names go into
        ' the same list as the tables.
        rsSchema = DSNcnn.GetSchema("Views")
        DSNcnn.Close()

        For Each rsData In rsSchema.Rows

            rsList.Add(rsData.Item(2))
        Next

        rsList.Sort()
        ' Duplicates are removed by comparing neighbours, which only works because the list was
        ' just sorted. Tables Orders and Cust plus a view Cust sort to Cust, Cust, Orders, and
        ' this leaves Cust, Orders.
        iCount = rsList.Count
        ' The loop runs backwards so RemoveAt never shifts an entry that has not yet been
        ' compared. For an empty list or a list of one entry the loop body never runs.
        For i = iCount - 1 To 1 Step -1
            If rsList(i).ToString = rsList(i - 1).ToString Then rsList.RemoveAt(i)
        Next

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetDSNTables")
        Return Nothing
    End Function


    ''' <summary>
    ''' ODBC counterpart of GetAccessFields: it returns the column names of a table, sorted. An
    ''' empty DSN or table name skips the query, and unlike the Access version it returns an empty
    ''' list rather than Nothing. Query errors propagate after the Finally closes the connection.
    ''' </summary>
    Public Shared Function GetDSNFields(ByVal DSN As String, ByVal TableName As String, ByVal username As String, ByVal password As String) As ArrayList

        Dim DSNcnn As New OdbcConnection
        Dim rsCounter As OdbcCommand = New OdbcCommand()

        Dim rsData As OdbcDataReader
        Dim rsSchema As DataTable = Nothing
        Dim rsList As New ArrayList
        Dim iCount As Integer

        If DSN <> "" And TableName <> "" Then

            If username = "" And password = "" Then
                DSNcnn.ConnectionString = "DSN=" & DSN
            Else
                DSNcnn.ConnectionString = "DSN=" & DSN & ";" & _
                    "UID=" & username & "; " & _
                    "Pwd=" & password & ";"
            End If
            Try
                DSNcnn.Open()
                rsCounter.CommandText = "Select * FROM " & TableName
                rsCounter.Connection = DSNcnn
                rsData = rsCounter.ExecuteReader
                rsSchema = rsData.GetSchemaTable
            Finally
                DSNcnn.Close()
            End Try

            For Each rsCol As DataRow In rsSchema.Rows
                rsList.Add(rsCol(0))
            Next

        End If

        rsList.Sort()
        Return rsList

    End Function
    ''' <summary>
    ''' Returns the names of the configured ODBC data sources. On Windows these are the value names
    ''' under the machine-wide "ODBC Data Sources" registry key. Any error shows a warning, and the
    ''' function then returns Nothing.
    ''' </summary>
    Public Shared Function GetDSNList() As Array
        On Error GoTo GetError
        'gets list of DSN from the operating system
        Dim sysBase As RegistryKey
        sysBase = Registry.LocalMachine
        Dim dbSource As RegistryKey
        ' OpenSubKey returns Nothing when the key is absent, which triggers the odbc.ini fallback.
        ' That fallback checks the ODBCINI variable, ~/.odbc.ini and /etc/odbc.ini, skipping files
        ' that do not exist. Each line beginning with "[" becomes an entry with its brackets
        ' trimmed, so "[Sales]" gives "Sales", and Distinct keeps a name found in more than one
        ' file only once.
        dbSource = sysBase.OpenSubKey("SOFTWARE\ODBC\ODBC.INI\ODBC Data Sources")
        'no such key off Windows: unixODBC's DSNs are the sections of the user's and the system's odbc.ini
        If dbSource Is Nothing Then Return (From f In {Environment.GetEnvironmentVariable("ODBCINI"), Environment.GetEnvironmentVariable("HOME") & "/.odbc.ini", "/etc/odbc.ini"} Where File.Exists(f) From l In File.ReadAllLines(f) Where l.StartsWith("[") Select l.Trim.Trim("[]".ToCharArray)).Distinct.ToArray
        'creates array of DSN from the windows registry
        Dim _regDSNArray As Array = dbSource.GetValueNames

        'Set the items as the DSN names
        Return _regDSNArray

GetError:
        MsgBox("Unable to get list of ODBC sources", MsgBoxStyle.Exclamation, "Warning")

    End Function

    ''' <summary>
    ''' Returns the distinct non-null values of FieldName from a table reached through an ODBC DSN,
    ''' using the same GROUP BY query as GetAccessList. The rows are copied into the list inside the
    ''' Try, before the connection closes. An empty DSN or table name returns an empty list.
    ''' </summary>
    Public Shared Function GetDSNDataList(ByVal DSN As String, ByVal TableName As String, ByVal username As String, ByVal password As String, ByVal FieldName As String) As ArrayList

        Dim DSNcnn As New OdbcConnection
        Dim rsCounter As OdbcCommand = New OdbcCommand()

        Dim rsData As OdbcDataReader
        Dim rsSchema As New DataTable
        Dim rsList As New ArrayList
        Dim iCount As Integer

        If DSN <> "" And TableName <> "" Then

            If username = "" And password = "" Then
                DSNcnn.ConnectionString = "DSN=" & DSN
            Else
                DSNcnn.ConnectionString = "DSN=" & DSN & ";" & _
                    "UID=" & username & "; " & _
                    "Pwd=" & password & ";"
            End If
            Try
                DSNcnn.Open()
                rsCounter.CommandText = "Select " & FieldName & " FROM " & TableName & " Where " & FieldName & _
                    " is not Null Group By " & FieldName & " Order by " & FieldName
                rsCounter.Connection = DSNcnn
                rsData = rsCounter.ExecuteReader
                rsSchema.Load(rsData)

                For Each rsCol As DataRow In rsSchema.Rows
                    rsList.Add(rsCol(0))
                Next
            Finally
                DSNcnn.Close()
            End Try

        End If

        rsList.Sort()

        Return rsList


    End Function

    ''' <summary>
    ''' Lists the tables of the primary connection stored under the "PDC" preference. When no
    ''' connection string is stored, it exits silently with Nothing; otherwise the work is done by
    ''' GetPDCSDCTables.
    ''' </summary>
    Public Shared Function GetPDCTables() As ArrayList
        On Error GoTo ErrHandler

        Dim strConnect As String
        strConnect = GetPref("PDC")

        Dim rsList As New ArrayList

        If strConnect = "" Then
            Exit Function 'Primary data Connection not entered
        End If

        rsList = GetPDCSDCTables(strConnect)
        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCTables")
        Return Nothing
    End Function

    ''' <summary>
    ''' Same as GetPDCTables but for the "SDC" preference.
    ''' </summary>
    Public Shared Function GetSDCTables() As ArrayList
        On Error GoTo ErrHandler

        Dim strConnect As String
        strConnect = GetPref("SDC")

        Dim rsList As New ArrayList

        If strConnect = "" Then Exit Function 'Secondary data Connection not entered

        rsList = GetPDCSDCTables(strConnect)
        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetSDCTables")
        Return Nothing
    End Function

    ''' <summary>
    ''' Lists the sorted tables for a stored connection string. The ADO.NET connection class is
    ''' chosen by the first keyword found, matched case-insensitively, so the order of the tests
    ''' matters. "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=x.mdb" contains "OLEDB" and goes to
    ''' OleDb, even though it also contains "Data Source=". A bare "Data Source=" string goes to
    ''' SqlClient, and "server=" goes to MySQL. An empty string exits with Nothing, and errors show
    ''' a message and return Nothing.
    ''' </summary>
    Public Shared Function GetPDCSDCTables(ByVal strCNN As String) As ArrayList
        On Error GoTo ErrHandler

        Dim i As Integer
        Dim ConnectionDBType As String
        Dim DBType As Integer
        Dim rsSchema As DataTable = Nothing
        Dim rsList As New ArrayList

        If strCNN = "" Then Exit Function

        If InStr(strCNN, "SQLNC", vbTextCompare) > 0 Then
            Dim cnn As New SqlConnection
            ' For SQL Native Client strings, everything up to the first ";" is dropped, which
            ' assumes the Provider entry comes first. The empty Server SPN entry and the Prompt
            ' setting are then removed. "Provider=SQLNCLI10;Integrated Security=SSPI;Server
            ' SPN="";Data Source=srv" becomes "Integrated Security=SSPI;Data Source=srv", which
            ' SqlConnection can parse.
            strCNN = Mid(strCNN, InStr(strCNN, ";") + 1)
            strCNN = Replace(strCNN, "Server SPN=" & Chr(34) & Chr(34) & ";", "")
            strCNN = Replace(strCNN, "Prompt=CompleteRequired", "")
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "OLEDB", vbTextCompare) > 0 Then
            Dim cnn As New OleDbConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "ODBC", vbTextCompare) > 0 Then
            Dim cnn As New OdbcConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "DSN", vbTextCompare) > 0 Then
            Dim cnn As New OdbcConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "Oracle", vbTextCompare) > 0 Then
            Dim cnn As New OracleConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "Data Source=", vbTextCompare) > 0 Then
            Dim cnn As New SqlConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        ElseIf InStr(strCNN, "server=", vbTextCompare) > 0 Then
            Dim cnn As New MySqlConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        Else
            Dim cnn As System.Data.Common.DbConnection
            cnn.ConnectionString = strCNN
            cnn.Open()
            rsSchema = cnn.GetSchema("Tables")
            cnn.Close()

        End If

        ' The third column of each schema row is taken as the table name for whichever provider
        ' produced it.
        For Each rsData As DataRow In rsSchema.Rows
            rsList.Add(rsData.Item(2))
        Next
        rsList.Sort()

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCSDCTables")
        Return Nothing
    End Function

    ''' <summary>
    ''' Lists the column names of a table on the "PDC" connection. It returns Nothing when no
    ''' connection string is stored or on error.
    ''' </summary>
    Public Shared Function GetPDCFields(ByVal TableName As String) As ArrayList

        On Error GoTo ErrHandler

        Dim strConnect As String
        strConnect = GetPref("PDC")

        Dim rsList As New ArrayList

        If strConnect = "" Then
            Exit Function 'Primary data Connection not entered
        End If

        rsList = GetPDCSDCFields(strConnect, TableName)
        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCFields")
        Return Nothing

    End Function

    ''' <summary>
    ''' Same as GetPDCFields but for the "SDC" preference.
    ''' </summary>
    Public Shared Function GetSDCFields(ByVal TableName As String) As ArrayList
        On Error GoTo ErrHandler

        Dim strConnect As String
        strConnect = GetPref("SDC")

        Dim rsList As New ArrayList

        If strConnect = "" Then
            Exit Function 'Secondary data Connection not entered
        End If

        rsList = GetPDCSDCFields(strConnect, TableName)
        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetSDCFields")
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the sorted column names of a table for a stored connection string. It tests fewer
    ''' keywords than GetPDCSDCTables, in the order OLEDB, ODBC, Oracle, "Data Source=". A bare
    ''' "DSN=Sales" string or a MySQL "server=" string reaches the unsupported message and returns
    ''' Nothing. SQL Native Client strings are recognised only inside the "Data Source=" branch.
    ''' </summary>
    Public Shared Function GetPDCSDCFields(ByVal strCNN As String, ByVal TableName As String) As ArrayList
        On Error GoTo ErrHandler

        Dim i As Integer
        Dim rsSchema As DataTable = Nothing
        Dim rscounter As OleDbCommand
        Dim rsData As OleDbDataReader
        Dim rscounterODBC As OdbcCommand
        Dim rsDataODBC As OdbcDataReader
        Dim rscounterOrcl As OracleCommand
        Dim rsDataOrcl As OracleDataReader
        Dim rscounterSQL As SqlCommand
        Dim rsDataSQL As SqlDataReader
        Dim rsList As New ArrayList

        If InStr(strCNN, "OLEDB", vbTextCompare) > 0 Then
            rscounter = New OleDbCommand
            Dim cnn2 As New OleDbConnection
            cnn2.ConnectionString = strCNN
            cnn2.Open()
            rscounter.CommandText = "Select * FROM " & TableName
            rscounter.Connection = cnn2
            rsData = rscounter.ExecuteReader
            rsSchema = rsData.GetSchemaTable
            cnn2.Close()

        ElseIf InStr(strCNN, "ODBC", vbTextCompare) > 0 Then
            rscounterODBC = New OdbcCommand
            Dim cnn3 As New OdbcConnection
            cnn3.ConnectionString = strCNN
            cnn3.Open()
            rscounterODBC.CommandText = "Select * FROM " & TableName
            rscounterODBC.Connection = cnn3
            rsDataODBC = rscounterODBC.ExecuteReader
            rsSchema = rsDataODBC.GetSchemaTable
            cnn3.Close()

        ElseIf InStr(strCNN, "Oracle", vbTextCompare) > 0 Then
            rscounterOrcl = New OracleCommand
            Dim cnn4 As New OracleConnection
            cnn4.ConnectionString = strCNN
            cnn4.Open()
            rscounterOrcl.CommandText = "Select * FROM " & TableName
            rscounterOrcl.Connection = cnn4
            rsDataOrcl = rscounterOrcl.ExecuteReader
            rsSchema = rsDataOrcl.GetSchemaTable
            cnn4.Close()

        ElseIf InStr(strCNN, "Data Source=", vbTextCompare) > 0 Then
            rscounterSQL = New SqlCommand
            Dim cnn5 As New SqlConnection
            ' Same Provider, Server SPN and Prompt stripping as in GetPDCSDCTables, so that
            ' SqlConnection accepts the string.
            If InStr(strCNN, "SQLNC", vbTextCompare) > 0 Then
                strCNN = Mid(strCNN, InStr(strCNN, ";") + 1)
                strCNN = Replace(strCNN, "Server SPN=" & Chr(34) & Chr(34) & ";", "")
                strCNN = Replace(strCNN, "Prompt=CompleteRequired", "")
            End If
            cnn5.ConnectionString = strCNN
            cnn5.Open()
            rscounterSQL.CommandText = "Select * FROM " & TableName
            rscounterSQL.Connection = cnn5
            rsDataSQL = rscounterSQL.ExecuteReader
            rsSchema = rsDataSQL.GetSchemaTable
            cnn5.Close()


        Else
            sfp_msgbox("This provider type is not supported yet", MsgBoxStyle.Information, "Warning")
            Exit Function

        End If

        ' Item 0 of each schema row is the column name.
        For Each rsCol As DataRow In rsSchema.Rows
            rsList.Add(rsCol(0))
        Next

        rsList.Sort()

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCSDCFields")
        Return Nothing

    End Function

    ''' <summary>
    ''' Distinct values of one field on the "PDC" connection. An empty table name or field name, a
    ''' missing connection string, or an error all end with Nothing. Otherwise it returns
    ''' GetPDCSDCList's result unchanged.
    ''' </summary>
    Public Shared Function GetPDCList(ByVal Tablename As String, ByVal FieldName As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsList As New ArrayList

        If Tablename <> "" And FieldName <> "" Then
            Dim strConnect As String
            strConnect = GetPref("PDC")

            If strConnect = "" Then
                Exit Function 'Primary data Connection not entered
            End If

            rsList = GetPDCSDCList(strConnect, Tablename, FieldName)
            Return rsList

        End If

        Exit Function

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCList")
        Exit Function

    End Function

    ''' <summary>
    ''' Same as GetPDCList but for the "SDC" preference.
    ''' </summary>
    Public Shared Function GetSDCList(ByVal Tablename As String, ByVal FieldName As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsList As New ArrayList

        If Tablename <> "" And FieldName <> "" Then
            Dim strConnect As String
            strConnect = GetPref("SDC")

            If strConnect = "" Then Exit Function 'Secondary data Connection not entered

            rsList = GetPDCSDCList(strConnect, Tablename, FieldName)
            Return rsList

        End If

        Exit Function

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetSDCList")
        Exit Function

    End Function

    ''' <summary>
    ''' Returns the distinct non-null values of FieldName, using the same provider tests as
    ''' GetPDCSDCTables except that there is no MySQL or generic branch. Every branch runs the same
    ''' GROUP BY ... ORDER BY query. The list is not re-sorted afterwards, so its order is the
    ''' database's ORDER BY order. An unsupported provider shows a message and returns Nothing.
    ''' </summary>
    Public Shared Function GetPDCSDCList(ByVal strCNN As String, ByVal Tablename As String, ByVal FieldName As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsData As DataTable = New DataTable
        Dim rsList As New ArrayList

        If InStr(strCNN, "SQLNC", vbTextCompare) > 0 Then
            Dim cnT As New SqlConnection
            Dim rsT As SqlCommand = New SqlCommand
            Dim rsD As SqlDataReader

            ' Converts the SQL Native Client string into SqlClient form, as in GetPDCSDCTables.
            strCNN = Mid(strCNN, InStr(strCNN, ";") + 1)
            strCNN = Replace(strCNN, "Server SPN=" & Chr(34) & Chr(34) & ";", "")
            strCNN = Replace(strCNN, "Prompt=CompleteRequired", "")
            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        ElseIf InStr(strCNN, "OLEDB", vbTextCompare) > 0 Then
            Dim cnT As New OleDbConnection
            Dim rsT As OleDbCommand = New OleDbCommand
            Dim rsD As OleDbDataReader

            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        ElseIf InStr(strCNN, "ODBC", vbTextCompare) > 0 Then
            Dim cnT As New OdbcConnection
            Dim rsT As OdbcCommand = New OdbcCommand
            Dim rsD As OdbcDataReader

            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        ElseIf InStr(strCNN, "DSN", vbTextCompare) > 0 Then
            Dim cnT As New OdbcConnection
            Dim rsT As OdbcCommand = New OdbcCommand
            Dim rsD As OdbcDataReader

            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        ElseIf InStr(strCNN, "Oracle", vbTextCompare) > 0 Then
            Dim cnT As New OracleConnection
            Dim rsT As OracleCommand = New OracleCommand
            Dim rsD As OracleDataReader

            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        ElseIf InStr(strCNN, "Data Source=", vbTextCompare) > 0 Then
            Dim cnT As New SqlConnection
            Dim rsT As SqlCommand = New SqlCommand
            Dim rsD As SqlDataReader

            cnT.ConnectionString = strCNN
            cnT.Open()
            rsT.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            rsT.Connection = cnT
            rsD = rsT.ExecuteReader
            rsData.Load(rsD)
            cnT.Close()

        Else
            sfp_msgbox("This provider is not supported yet", MsgBoxStyle.OkOnly)
            Exit Function

        End If

        ' Only the first column is kept, and the query selects exactly that one field.
        For Each rsCol As DataRow In rsData.Rows
            rsList.Add(rsCol(0))
        Next

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetPDCSDCList")
        Exit Function

    End Function

    ''' <summary>
    ''' Returns the sorted column names produced by an arbitrary query, without reading its rows.
    ''' QBType picks the provider: "Access" or "OLEDB" uses OleDb, "MSSQL" uses SqlClient, "ODBC"
    ''' uses Odbc and "Oracle" uses OracleClient. An empty connection string returns Nothing. Any
    ''' other QBType leaves rsSchema as Nothing; the loop then raises, and the handler shows the
    ''' message and returns Nothing.
    ''' </summary>
    Public Shared Function GetQBFields(ByVal QBType As String, ByVal QBConnection As String, ByVal QBSQL As String) As ArrayList
        On Error GoTo ErrHandler

        Dim i As Integer
        Dim rsSchema As DataTable = Nothing
        Dim rscounter As OleDbCommand
        Dim rsData As OleDbDataReader
        Dim rscounterODBC As OdbcCommand
        Dim rsDataODBC As OdbcDataReader
        Dim rscounterOrcl As OracleCommand
        Dim rsDataOrcl As OracleDataReader
        Dim rscounterSQL As SqlCommand
        Dim rsDataSQL As SqlDataReader
        Dim rsList As New ArrayList

        If QBConnection = "" Then Exit Function

        Dim rsCol As DataRow
        Select Case QBType
            Case "Access", "OLEDB"
                Dim cnn2 As New OleDbConnection
                rscounter = New OleDbCommand
                cnn2.ConnectionString = QBConnection
                cnn2.Open()
                rscounter.CommandText = QBSQL
                rscounter.Connection = cnn2
                rsData = rscounter.ExecuteReader
                ' Only the reader's schema is taken. The reader is never advanced, so no data rows
                ' are fetched.
                rsSchema = rsData.GetSchemaTable
                cnn2.Close()

            Case "MSSQL"
                Dim cnn4 As New SqlConnection
                rscounterSQL = New SqlCommand
                cnn4.ConnectionString = QBConnection
                cnn4.Open()
                rscounterSQL.CommandText = QBSQL
                rscounterSQL.Connection = cnn4
                rsDataSQL = rscounterSQL.ExecuteReader
                rsSchema = rsDataSQL.GetSchemaTable
                cnn4.Close()

            Case "ODBC"
                Dim cnn3 As New OdbcConnection
                rscounterODBC = New OdbcCommand
                cnn3.ConnectionString = QBConnection
                cnn3.Open()
                rscounterODBC.CommandText = QBSQL
                rscounterODBC.Connection = cnn3
                rsDataODBC = rscounterODBC.ExecuteReader
                rsSchema = rsDataODBC.GetSchemaTable
                cnn3.Close()

            Case "Oracle"
                Dim cnn5 As New OracleConnection
                rscounterOrcl = New OracleCommand
                cnn5.ConnectionString = QBConnection
                cnn5.Open()
                rscounterOrcl.CommandText = QBSQL
                rscounterOrcl.Connection = cnn5
                rsDataOrcl = rscounterOrcl.ExecuteReader
                rsSchema = rsDataOrcl.GetSchemaTable
                cnn5.Close()

        End Select

        For Each rsCol In rsSchema.Rows
            rsList.Add(rsCol(0))
        Next

        rsList.Sort()

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetQBFields")
        Return Nothing

    End Function

    ''' <summary>
    ''' Runs an arbitrary query and returns the sorted, de-duplicated values of the column named
    ''' DataSourceField, taking every row. An empty connection string, an unknown QBType or any
    ''' error returns Nothing. The column is looked up by name in each row, so it must appear in
    ''' QBSQL's result.
    ''' </summary>
    Public Shared Function GetQBList(ByVal QBType As String, ByVal QBConnection As String, ByVal QBSQL As String, ByVal DataSourceField As String) As ArrayList
        On Error GoTo ErrHandler

        Dim rsData As DataTable = New DataTable
        Dim rsList As New ArrayList

        If QBConnection = "" Then Exit Function

        Select Case QBType
            Case "Access", "OLEDB"
                Dim cnT As New OleDbConnection
                Dim rsT As OleDbCommand = New OleDbCommand
                Dim rsD As OleDbDataReader

                cnT.ConnectionString = QBConnection
                cnT.Open()
                rsT.CommandText = QBSQL
                rsT.Connection = cnT
                rsD = rsT.ExecuteReader
                rsData.Load(rsD)
                cnT.Close()

            Case "MSSQL"
                Dim cnT As New SqlConnection
                Dim rsT As SqlCommand = New SqlCommand
                Dim rsD As SqlDataReader

                cnT.ConnectionString = QBConnection
                cnT.Open()
                rsT.CommandText = QBSQL
                rsT.Connection = cnT
                rsD = rsT.ExecuteReader
                rsData.Load(rsD)
                cnT.Close()

            Case "ODBC"
                Dim cnT As New OdbcConnection
                Dim rsT As OdbcCommand = New OdbcCommand
                Dim rsD As OdbcDataReader

                cnT.ConnectionString = QBConnection
                cnT.Open()
                rsT.CommandText = QBSQL
                rsT.Connection = cnT
                rsD = rsT.ExecuteReader
                rsData.Load(rsD)
                cnT.Close()

            Case "Oracle"
                Dim cnT As New OracleConnection
                Dim rsT As OracleCommand = New OracleCommand
                Dim rsD As OracleDataReader

                cnT.ConnectionString = QBConnection
                cnT.Open()
                rsT.CommandText = QBSQL
                rsT.Connection = cnT
                rsD = rsT.ExecuteReader
                rsData.Load(rsD)
                cnT.Close()

            Case Else
                sfp_msgbox("This provider is not supported yet", MsgBoxStyle.OkOnly)
                Exit Function

        End Select

        ' All rows are loaded first and the chosen column is picked by name, so the query may
        ' return other columns as well.
        For Each rsCol As DataRow In rsData.Rows
            rsList.Add(rsCol(DataSourceField))
        Next

        rsList.Sort()
        Dim iCount As Integer
        Dim i As Integer

        ' Duplicates are removed by neighbour comparison after sorting, walking backwards so
        ' removals do not disturb unvisited entries. Values b, a, b sort to a, b, b and end as a,
        ' b.
        iCount = rsList.Count
        For i = iCount - 1 To 1 Step -1
            If rsList(i).ToString = rsList(i - 1).ToString Then rsList.RemoveAt(i)
        Next

        Return rsList

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-GetSDCFields")
        Exit Function

    End Function

    ''' <summary>
    ''' Replaces only DBNull with ValueIfNull, which defaults to 0. nz(DBNull.Value, "") returns "",
    ''' and Nothing or any other value passes through unchanged.
    ''' </summary>
    Public Shared Function nz(ByVal Value As Object, Optional ByVal ValueIfNull As Object = 0) As Object
        If IsDBNull(Value) Then
            Return ValueIfNull
        Else
            Return Value
        End If
    End Function

    ''' <summary>
    ''' Copies a report definition and its child rows in tbl_RptDefBatchGroup, tbl_RptDefCategory
    ''' and tbl_RptDefParam, and returns the new RptDefID. It returns 0 when the source definition
    ''' does not exist, when the copied row cannot be found again, or after an error message. The
    ''' new ID is found by inserting a placeholder row and re-reading it by name. That name is the
    ''' only link between the insert and the lookup, so it must not already be in use.
    ''' </summary>
    Public Shared Function CopyRptDef(ByVal RptDefID As Long, Optional ByVal Temp As Boolean = False) As Long
        On Error GoTo ErrHandler

        Dim rs1, rs2 As KARecordset
        Dim iNewRptDefID As Long

        rs1 = New KARecordset
        rs2 = New KARecordset

        rs1.SQLFrom = "tbl_RptDef"
        rs1.SQLWhere = "RptDefID = " & RptDefID
        rs1.Open()

        If rs1.EOF Then
            rs1.Close()
            rs1 = Nothing
            Exit Function
        End If

        'need to assign new RptDefID first
        With rs2
            .SQLFrom = "tbl_RptDef"
            .Open(KARecordset.DataMode.ReadWrite)
            .AddNew()
            ' The placeholder name is "Copy of " plus the source ID, so copying definition 42
            ' inserts a row named "Copy of 42".
            .Item("RptDefName") = "Copy of " & RptDefID.ToString
            .Update()
            .Close()
        End With

        rs2 = Nothing
        rs2 = New KARecordset

        With rs2
            .SQLFrom = "tbl_RptDef"
            ' Re-opens the placeholder by name to learn the RptDefID the database assigned, then
            ' overwrites its fields in the same recordset.
            .SQLWhere = "RptDefName = 'Copy of " & RptDefID.ToString & "'"
            .Open(KARecordset.DataMode.ReadWrite)
            If .EOF Then
                sfp_msgbox("Error copying report definition", MsgBoxStyle.Critical, "ERROR-CopyRptDef-1")
                .Close()
                rs2 = Nothing
                rs1.Close()
                rs1 = Nothing
                Exit Function
            Else
                iNewRptDefID = .GetField("RptDefID") 'get the newRptDefID
                ' A temporary copy keeps the original name and belongs to user "temp". A normal
                ' copy appends " (copy)" to the name and belongs to "system" in system mode, or
                ' otherwise to the part of the login after the backslash: "DOMAIN\name" gives
                ' "name". A login with no backslash gives "", because getarg returns "" for a
                ' missing second field.
                If Temp Then
                    .Item("RptDefName") = rs1.GetField("RptDefName") 'change the name back
                    .Item("UserID") = "temp"
                Else
                    .Item("RptDefName") = rs1.GetField("RptDefName") & " (copy)"
                    If My.Settings.SystemMode Then
                        .Item("UserID") = "system"
                    Else
                        .Item("UserID") = getarg(My.User.Name, 2, "\")
                    End If
                End If
                ' Only the listed columns are carried over; any other column of the new row keeps
                ' the value the placeholder insert gave it.
                .Item("RptDefDescription") = rs1.GetField("RptDefDescription")
                .Item("RptDefPrivate") = rs1.GetField("RptDefPrivate")
                .Item("RptDesignID") = rs1.GetField("RptDesignID")
                .Item("Title1") = rs1.GetField("Title1")
                .Item("Title2") = rs1.GetField("Title2")
                .Item("UseCustomFilter") = rs1.GetField("UseCustomFilter")
                .Update()

            End If
            .Close()
        End With
        rs2 = Nothing
        rs1.Close()
        rs1 = Nothing

        rs1 = New KARecordset
        rs2 = New KARecordset
        rs1.SQLFrom = "tbl_RptDefBatchGroup"
        rs1.SQLWhere = "RptDefID = " & RptDefID
        rs1.Open()

        ' A definition without batch groups skips the copy; otherwise each child row is re-added
        ' under the new RptDefID with its BatchGroupID unchanged.
        If rs1.EOF Then
            rs1.Close()
            rs1 = Nothing
        Else
            With rs2
                .SQLFrom = "tbl_RptDefBatchGroup"
                .Open(KARecordset.DataMode.ReadWrite)
                Do While rs1.EOF = False
                    .AddNew()
                    .Item("RptDefID") = iNewRptDefID
                    .Item("BatchGroupID") = rs1.GetField("BatchGroupID")
                    .Update()

                    rs1.MoveNext()
                Loop
                .Close()
            End With
            rs2 = Nothing
            rs2 = New KARecordset
            rs1.Close()
            rs1 = Nothing
        End If

        rs1 = New KARecordset
        rs2 = New KARecordset
        rs1.SQLFrom = "tbl_RptDefCategory"
        rs1.SQLWhere = "RptDefID = " & RptDefID
        rs1.Open()

        ' The categories are copied the same way as the batch groups, keeping each CategoryID and
        ' pointing it at the new definition.
        If rs1.EOF Then
            rs1.Close()
            rs1 = Nothing
        Else
            With rs2
                .SQLFrom = "tbl_RptDefCategory"
                .Open(KARecordset.DataMode.ReadWrite)
                Do While rs1.EOF = False
                    .AddNew()
                    .Item("RptDefID") = iNewRptDefID
                    .Item("CategoryID") = rs1.GetField("CategoryID")
                    .Update()

                    rs1.MoveNext()
                Loop
                .Close()
            End With
            rs2 = Nothing
            rs2 = New KARecordset
            rs1.Close()
            rs1 = Nothing
        End If

        rs1 = New KARecordset
        rs2 = New KARecordset

        rs1.SQLFrom = "tbl_RptDefParam"
        rs1.SQLWhere = "RptDefID = " & RptDefID
        rs1.Open()

        ' With no parameter rows, the copy is complete and the new ID is returned here.
        If rs1.EOF Then
            rs1.Close()
            rs1 = Nothing
            Return iNewRptDefID
        End If

        With rs2
            .SQLFrom = "tbl_RptDefParam"
            .Open(KARecordset.DataMode.ReadWrite)
            ' Each parameter row is duplicated field by field under the new RptDefID. The ParamID
            ' values are kept as they are, not renumbered.
            Do While rs1.EOF = False
                .AddNew()
                .Item("RptDefID") = iNewRptDefID
                .Item("ParamID") = rs1.GetField("ParamID")
                .Item("ParamName") = rs1.GetField("ParamName")
                .Item("FieldType") = rs1.GetField("FieldType")
                .Item("Operator") = rs1.GetField("Operator")
                .Item("DefaultValue") = rs1.GetField("DefaultValue")

                .Update()
                rs1.MoveNext()

            Loop
            .Close()
        End With

        rs2 = Nothing
        rs2 = New KARecordset

        rs1.Close()
        rs1 = Nothing

        Return iNewRptDefID

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-CopyRptDef")
        Exit Function

    End Function

    ''' <summary>
    ''' Removes a definition's parameter, category and batch-group rows, and then the definition row
    ''' itself, so children go before the parent. On Error Resume Next lets every later statement
    ''' run even if an earlier one fails. The function returns no value.
    ''' </summary>
    Public Shared Function DeleteRptDef(ByVal RptDefID As Long)
        On Error Resume Next

        DoCmd.RunSQL("Delete * FROM tbl_RptDefParam Where RptDefID = " & RptDefID, "")
        DoCmd.RunSQL("Delete * FROM tbl_RptDefCategory Where RptDefID = " & RptDefID, "")
        DoCmd.RunSQL("Delete * FROM tbl_RptDefBatchGroup Where RptDefID = " & RptDefID, "")
        DoCmd.RunSQL("Delete * FROM tbl_RptDef Where RptDefID = " & RptDefID, "")

    End Function

    ''' <summary>
    ''' Turns a date description into SQL criteria text (ReturnType 0), a start date (1) or an end
    ''' date (2); ReturnType 3 and any other value give "". Inputs starting with BETWEEN or FROM are
    ''' passed through or split apart. Named periods such as "THIS MONTH" and patterns such as "Last
    ''' 10 Days" become a start/end pair, and anything else is tried as a literal date. Delimiter is
    ''' wrapped around each date in the criteria, for example "#" for Access date literals.
    ''' </summary>
    Public Shared Function ConvertDate(ByVal strDate As Object, Optional ByVal Delimiter As String = "'", Optional ByVal ReturnType As Integer = 0)
        Dim dRet As Object
        Dim dateStart, dateEnd As Date
        Dim dbVal As Double
        Dim iVal As Integer

        ' For a DBNull input, ToString gives "", so these prefix tests fail quietly and the null
        ' check below is reached.
        If UCase(Left(strDate.ToString, 7)) = "BETWEEN" Then
            ' Hash marks become apostrophes, so "Between #A# and #B#" becomes "Between 'A' and
            ' 'B'". Splitting that on "'" gives "Between ", "A", " and ", "B", so the second field
            ' is the start and the fourth is the end.
            strDate = Replace(strDate.ToString, "#", "'")
            Select Case ReturnType
                Case 0 'as before
                    dRet = strDate
                Case 1 'start date
                    dRet = getarg(strDate, 2, "'")
                Case 2 'end date
                    dRet = getarg(strDate, 4, "'")
                Case 3 'only the items between the delimiters
                    sfp_msgbox("Return Type 3 for function ConvertDate")
                    dRet = ""
                Case Else
                    dRet = ""
            End Select
            Return dRet

        ElseIf UCase(Left(strDate.ToString, 4)) = "FROM" Then
            Select Case ReturnType
                Case 0 'as before
                    dRet = strDate
                Case 1 'start date
                    dRet = getarg(strDate, 2, " ")
                Case 2 'end date
                    dRet = getarg(strDate, 4, " ")
                Case 3 'only the items between the delimiters
                    sfp_msgbox("Return Type 3 for function ConvertDate")
                    dRet = ""
                Case Else
                    dRet = ""
            End Select

            Return dRet

        End If

        If IsDBNull(strDate) Then
            sfp_msgbox("strDate is Null for function ConvertDate")
            dRet = ""
            Return dRet
        End If
        ' Each named period sets dateStart, and usually dateEnd as well. A period that sets only
        ' dateStart becomes a single whole day further down. Unrecognised text goes to the Case
        ' Else pattern match.
        Select Case UCase(strDate.ToString)
            Case "ALL"
                ' ALL spans the earliest to the latest ColumnDate in tbl_QBD_ReportData; one day
                ' is then added to the end.
                dateStart = dmin("ColumnDate", "tbl_QBD_ReportData", "ColumnDate is not null")
                dateEnd = dmax("ColumnDate", "tbl_QBD_ReportData", "ColumnDate is not null")
                dateEnd = dateEnd.AddDays(1)
            Case "TODAY"
                dateStart = Date.Today
            Case "ANY TIME TODAY"
                dateStart = Date.Today
            Case "TOMORROW"
                dateStart = Date.Today.AddDays(1)
            Case "YESTERDAY"
                dateStart = Date.Today.AddDays(-1)
            Case "START OF WEEK"
                ' DayOfWeek counts Sunday as 0, so subtracting it lands on the Sunday on or before
                ' today. On a Wednesday (3), the result is three days back.
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(0)
            Case "THIS WEEK-TO-DATE"
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(0)
                dateEnd = Date.Today
            Case "END OF WEEK"
                ' Weekday counts Sunday as 1, so adding 7 minus it lands on the Saturday on or
                ' after today. On a Wednesday (4), the result is three days ahead.
                dateStart = DateAdd("d", 7 - Weekday(Date.Today), Date.Today)

            Case "START OF MONTH"
                ' Moves back by (day - 1) days: on the 17th, 16 days are subtracted, which gives
                ' the 1st.
                dateStart = DateAdd("d", DateAndTime.Day(Date.Today) * -1 + 1, Date.Today)
            Case "END OF MONTH"
                ' Day 0 of the next month is the last day of this month. For month 12, month 13
                ' rolls into the next year, so the result is still the last day of month 12.
                dateStart = DateSerial(Year(Date.Today), Month(Date.Today) + 1, 0)

            Case "START OF QUARTER"
                ' DatePart "q" returns 1 to 4. After subtracting 1, each case maps to the
                ' quarter's first month 1, 4, 7 or 10. Month 8 is quarter 3, which is case 2,
                ' giving day 1 of month 7.
                Select Case DatePart("q", Date.Today) - 1 'q1 = 0 q2 = 3 for following as parameters
                    Case 0
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                    Case 1
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 4, 1)
                    Case 2
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 7, 1)
                    Case 3
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 10, 1)

                End Select
            Case "END OF QUARTER"
                Select Case DatePart("q", Date.Today) - 1 'q1 = 0 q2 = 3 for following as parameters
                    Case 0
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 3, 31)
                    Case 1
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 6, 30)
                    Case 2
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 9, 30)
                    Case 3
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 12, 31)
                End Select

            Case "START OF YEAR"
                dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
            Case "END OF YEAR"
                dateStart = DateSerial(DatePart("yyyy", Date.Today), 12, 31)

            Case "THIS WEEK"
                dateStart = Date.Today.AddDays(0 - Date.Today.DayOfWeek)
                ' THIS WEEK runs from Sunday to Saturday, using the same offsets as START OF WEEK
                ' and END OF WEEK.
                dateEnd = DateAdd("d", 7 - Weekday(Date.Today), Date.Today)
            Case "LAST WEEK"
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(-7)
                ' LAST WEEK and NEXT WEEK shift both ends of THIS WEEK by seven days.
                dateEnd = DateAdd("d", 7 - Weekday(Date.Today) - 7, Date.Today)
            Case "NEXT WEEK"
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(7)
                dateEnd = DateAdd("d", 14 - Weekday(Date.Today), Date.Today)

            Case "LAST WEEK-TO-DATE"
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(-7)
                dateEnd = Date.Today

            Case "NEXT MONTH"
                ' NEXT MONTH starts on the 1st of the following month and ends on that month's
                ' last day, using the same day-0 method.
                dateStart = DateAdd("m", 1, DateSerial(Year(Date.Today), Month(Date.Today), 1))
                dateEnd = DateSerial(Year(dateStart), Month(dateStart) + 1, 0)
            Case "THIS MONTH"
                dateStart = DateAdd("d", DateAndTime.Day(Date.Today) * -1 + 1, Date.Today)
                dateEnd = DateSerial(Year(Date.Today), Month(Date.Today) + 1, 0)
            Case "THIS MONTH-TO-DATE"
                dateStart = DateAdd("d", DateAndTime.Day(Date.Today) * -1 + 1, Date.Today)
                dateEnd = Date.Today
            Case "LAST MONTH"
                ' Month - 1 may be 0 in January, which DateSerial rolls back to the previous
                ' year's last month. The end is day 0 of the current month, which is the previous
                ' month's last day.
                dateStart = DateSerial(Year(Date.Today), Month(Date.Today) - 1, 1)
                dateEnd = DateSerial(Year(Date.Today), Month(Date.Today), 0)
            Case "LAST MONTH-TO-DATE"
                dateStart = DateSerial(Year(Date.Today), Month(Date.Today) - 1, 1)
                dateEnd = Date.Today

            Case "THIS QUARTER"
                Select Case DatePart("q", Date.Today) - 1 'q1 = 0 q2 = 3 for following as parameters
                    Case 0
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 3, 31)
                    Case 1
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 4, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 6, 30)
                    Case 2
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 7, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 9, 30)
                    Case 3
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 10, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 12, 31)
                End Select

            Case "LAST QUARTER"
                Select Case DatePart("q", Date.Today) - 1 'q1 = 0 q2 = 3 for following as parameters
                    Case 0
                        ' In the first quarter, LAST QUARTER is the previous year's fourth
                        ' quarter.
                        dateStart = DateSerial(DatePart("yyyy", DateAdd("yyyy", -1, Date.Today)), 10, 1)
                        dateEnd = DateSerial(DatePart("yyyy", DateAdd("yyyy", -1, Date.Today)), 12, 31)
                    Case 1
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 3, 31)
                    Case 2
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 4, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 6, 30)
                    Case 3
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 7, 1)
                        dateEnd = DateSerial(DatePart("yyyy", Date.Today), 9, 30)

                End Select

            Case "THIS YEAR"
                dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                dateEnd = DateSerial(DatePart("yyyy", Date.Today), 12, 31)
            Case "LAST YEAR"
                dateStart = DateSerial(DatePart("yyyy", Date.Today) - 1, 1, 1)
                dateEnd = DateSerial(DatePart("yyyy", Date.Today) - 1, 12, 31)

            Case "WEEK TO DATE"
                dateStart = (Date.Today.AddDays(0 - Date.Today.DayOfWeek)).AddDays(0)
                dateEnd = Date.Today
            Case "MONTH TO DATE"
                dateStart = DateAdd("d", DateAndTime.Day(Date.Today) * -1 + 1, Date.Today)
                dateEnd = Date.Today
            Case "QUARTER TO DATE"
                Select Case DatePart("q", Date.Today) - 1 'q1 = 0 q2 = 3 for following as parameters
                    Case 0
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                        dateEnd = Date.Today
                    Case 1
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 4, 1)
                        dateEnd = Date.Today
                    Case 2
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 7, 1)
                        dateEnd = Date.Today
                    Case 3
                        dateStart = DateSerial(DatePart("yyyy", Date.Today), 10, 1)
                        dateEnd = Date.Today

                End Select

            Case "YEAR TO DATE"
                dateStart = DateSerial(DatePart("yyyy", Date.Today), 1, 1)
                dateEnd = Date.Today

            Case "LAST FISCAL QUARTER"
                ' Goes back three months from the current fiscal quarter's start. The end is two
                ' months after the start, then moved to that month's last day. With a fiscal year
                ' starting in month 4 and today in month 8, the current quarter starts on day 1 of
                ' month 7. The last quarter then starts on day 1 of month 4 and ends on the last
                ' day of month 6.
                dateStart = DateAdd("m", -3, StartOfFiscalQuarter(Date.Today))
                dateEnd = DateAdd("m", 2, dateStart)
                dateEnd = DateSerial(Year(dateEnd), Month(dateEnd) + 1, 0)
            Case "LAST FISCAL QUARTER-TO-DATE"
                dateStart = DateAdd("m", -3, StartOfFiscalQuarter(Date.Today))
                dateEnd = Date.Today
            Case "THIS FISCAL QUARTER"
                dateStart = StartOfFiscalQuarter(Date.Today)
                ' Three-month fiscal quarter: the start month plus two, then the last day of that
                ' month.
                dateEnd = DateAdd("m", 2, dateStart)
                dateEnd = DateSerial(Year(dateEnd), Month(dateEnd) + 1, 0)
            Case "THIS FISCAL QUARTER-TO-DATE"
                dateStart = StartOfFiscalQuarter(Date.Today)
                dateEnd = Date.Today
            Case "NEXT FISCAL QUARTER"
                dateStart = DateAdd("m", 3, StartOfFiscalQuarter(Date.Today))
                dateEnd = DateAdd("m", 2, dateStart)
                dateEnd = DateSerial(Year(dateEnd), Month(dateEnd) + 1, 0)
            Case "LAST FISCAL YEAR"
                ' A month earlier than the fiscal start month means the current fiscal year began
                ' last calendar year. With the fiscal year starting in month 7 and today in month
                ' 3, THIS FISCAL YEAR starts on day 1 of month 7 last year, and LAST FISCAL YEAR
                ' starts two years back.
                If Month(Date.Today) < GetFirstMonthOfFiscalYear() Then
                    dateStart = DateSerial(Year(Date.Today) - 2, GetFirstMonthOfFiscalYear, 1)
                Else
                    dateStart = DateSerial(Year(Date.Today) - 1, GetFirstMonthOfFiscalYear, 1)
                End If
                ' The fiscal year ends eleven months after its start, on the last day of that
                ' month.
                dateEnd = DateAdd("m", 11, dateStart)
                dateEnd = DateSerial(Year(dateEnd), Month(dateEnd) + 1, 0)

            Case "LAST FISCAL YEAR-TO-DATE"
                If Month(Date.Today) < GetFirstMonthOfFiscalYear() Then
                    dateStart = DateSerial(Year(Date.Today) - 2, GetFirstMonthOfFiscalYear, 1)
                Else
                    dateStart = DateSerial(Year(Date.Today) - 1, GetFirstMonthOfFiscalYear, 1)
                End If
                ' The to-date end is today's month and day one year earlier.
                dateEnd = DateSerial(Year(Date.Today) - 1, Month(Date.Today), DateAndTime.Day(Date.Today))
            Case "THIS FISCAL YEAR"
                If Month(Date.Today) < GetFirstMonthOfFiscalYear() Then
                    dateStart = DateSerial(Year(Date.Today) - 1, GetFirstMonthOfFiscalYear, 1)
                Else
                    dateStart = DateSerial(Year(Date.Today), GetFirstMonthOfFiscalYear, 1)
                End If
                dateEnd = DateAdd("m", 11, dateStart)
                dateEnd = DateSerial(Year(dateEnd), Month(dateEnd) + 1, 0)

            Case "THIS FISCAL YEAR-TO-DATE"
                If Month(Date.Today) < GetFirstMonthOfFiscalYear() Then
                    dateStart = DateSerial(Year(Date.Today) - 1, GetFirstMonthOfFiscalYear, 1)
                Else
                    dateStart = DateSerial(Year(Date.Today), GetFirstMonthOfFiscalYear, 1)
                End If
                dateEnd = Date.Today

            Case "NEXT FISCAL YEAR"
                ' These three phrases have no date logic. They leave both dates unset, so the
                ' criteria fall back to "= " followed by the original text.
                sfp_msgbox("strDate is '" & strDate.ToString & "' for function ConvertDate")
            Case "ENTER RANGE"
                sfp_msgbox("strDate is 'Enter Range' for function ConvertDate")
            Case "ENTER DATE"
                sfp_msgbox("strDate is 'Enter Date' for function ConvertDate")
            Case Else

                ' Matches inputs shaped as word, number, word by replacing the middle word with
                ' "X". "Last 10 Days" becomes "LAST X DAYS", and Val reads the 10 from the second
                ' field. A non-numeric middle word gives 0.
                Select Case UCase(getarg(strDate, 1, " ")) & " X " & UCase(getarg(strDate, 3, " "))
                    Case "LAST X DAYS"
                        dbVal = Val(getarg(strDate, 2, " "))
                        dateStart = Date.Today.AddDays(0 - dbVal)
                        dateEnd = Date.Today
                    Case "NEXT X DAYS"
                        dbVal = Val(getarg(strDate, 2, " "))
                        dateStart = Date.Today
                        dateEnd = Date.Today.AddDays(1 * dbVal)
                    Case "LAST X WEEKS"
                        dbVal = Val(getarg(strDate, 2, " "))
                        dateStart = Date.Today.AddDays(-7 * dbVal)
                        dateEnd = Date.Today
                    Case "LAST X MONTHS"
                        dbVal = Val(getarg(strDate, 2, " "))
                        ' Whole months ending with last month. For n = 3 in month 5, the start is
                        ' day 1 of month 4 moved back two months, which is day 1 of month 2. The
                        ' end is day 0 of month 5, the last day of month 4.
                        dateStart = DateAdd("m", dbVal * -1 + 1, DateSerial(Year(Date.Today), Month(Date.Today) - 1, 1))
                        dateEnd = DateSerial(Year(Date.Today), Month(Date.Today), 0)
                    Case "NEXT X WEEKS"
                        dbVal = Val(getarg(strDate, 2, " "))
                        dateStart = Date.Today
                        dateEnd = Date.Today.AddDays(7 * dbVal)
                    Case Else
                        ' Anything IsDate accepts becomes a single day. Anything else leaves both
                        ' dates at Date.MinValue.
                        If IsDate(strDate) Then
                            dateStart = CDate(strDate)
                            Exit Select
                        End If
                End Select

        End Select

        ' An end that is missing (MinValue) or earlier than the start is set to the start, so a
        ' single day becomes a one-day range.
        If dateEnd < dateStart Then dateEnd = dateStart
        ' 0.99999 of a day is about 86399.1 seconds, which moves the end to roughly 23:59:59 so
        ' the whole final day is included.
        dateEnd = dateEnd.AddDays(0.99999) 'make the time at the end

        Select Case ReturnType
            Case 0 'as before
                ' After the step above, dateEnd is never MinValue. So any resolved period, even
                ' TODAY, produces "Is Between" with both dates wrapped in Delimiter, and only
                ' input that resolved to no start date falls to "= " plus the original text.
                If dateStart <> Date.MinValue And dateEnd = Date.MinValue Then
                    dRet = "= " & Delimiter & dateStart & Delimiter
                ElseIf dateStart <> Date.MinValue And dateEnd <> Date.MinValue Then
                    dRet = "Is Between " & Delimiter & dateStart & Delimiter & " AND " & Delimiter & dateEnd & Delimiter
                Else
                    dRet = " = " & CStr(strDate)
                End If
            Case 1 'start date
                dRet = dateStart
            Case 2 'end date
                ' The end date includes the 23:59:59 time added above.
                If dateEnd = Date.MinValue Then
                    dRet = dateStart
                Else
                    dRet = dateEnd
                End If
            Case 3 'only the items between the delimiters
                sfp_msgbox("Return Type 3 for function ConvertDate")
                dRet = ""
            Case Else
                dRet = ""
        End Select

        Return dRet
    End Function

    ''' <summary>
    ''' Returns the comparable earlier period as an Access-style "Between #start# and #end#" string.
    ''' The gap in whole days between ConvertDate's start and end decides the shift. TODAY (0 days)
    ''' or THIS WEEK (6 days) move back seven days, while THIS MONTH or longer moves back one year.
    ''' Feeding the result into ConvertDate again goes through its BETWEEN branch.
    ''' </summary>
    Public Shared Function PreviousPeriod(ByVal DateRange As String) As String
        Dim dtStart As Date
        Dim dtEnd As Date
        Dim thediff As Long


        dtStart = ConvertDate(DateRange, "'", 1)
        dtEnd = ConvertDate(DateRange, "'", 2)
        thediff = DateDiff("d", dtStart, dtEnd)
        If thediff <= 7 Then
            dtStart = DateAdd("d", -7, dtStart)
            dtEnd = DateAdd("d", -7, dtEnd)
        Else
            dtStart = DateAdd("yyyy", -1, dtStart)
            dtEnd = DateAdd("yyyy", -1, dtEnd)
        End If
        Return "Between #" & dtStart & "# and #" & dtEnd & "#"

    End Function

    ''' <summary>
    ''' Returns the i-th field, counting from 1, of str split on the first character of d; a
    ''' position past the last field returns "". For example, getarg("a,b,c", 2) is "b", and
    ''' getarg("a,b,c", 4) is "". Adjacent delimiters produce empty fields. i must be at least 1,
    ''' because i - 1 is used as the array index.
    ''' </summary>
    Public Shared Function getarg(ByVal str As String, ByVal i As Integer, Optional ByVal d As String = ",") As String
        Dim ary() As String
        Dim s As String
        s = str
        Dim cd(0) As Char
        cd(0) = d
        ary = s.Split(cd)

        If i <= ary.GetUpperBound(0) + 1 Then
            Return ary(i - 1)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Counts fields as the number of delimiter occurrences plus one, and returns 0 only for "".
    ''' For example, "a,b,,c" gives 4, "a," gives 2, and "a" gives 1.
    ''' </summary>
    Public Shared Function countargs(ByVal str As String, Optional ByVal d As String = ",") As Integer
        Dim iCount, i As Integer

        If str = "" Then
            Return 0
        End If

        iCount = 1
        i = InStr(str, d)

        Do While i > 0
            iCount += 1
            ' The search restarts one character after the previous match, so every occurrence is
            ' counted.
            i = InStr(i + 1, str, d)
        Loop
        Return iCount

    End Function


    ''' <summary>
    ''' Last day of xDate's month: day 0 of the following month, which also works in month 12.
    ''' </summary>
    Public Shared Function EOM(ByVal xDate As Date) As Date
        Return DateSerial(Year(xDate), Month(xDate) + 1, 0)
    End Function

    ''' <summary>
    ''' Returns day 1 of the first month of the fiscal quarter that contains xDate. Fiscal quarters
    ''' begin every three months from the fiscal start month, so starts 1, 4, 7 and 10 share one
    ''' offset table, 2, 5, 8 and 11 share another, and 3, 6, 9 and 12 a third. Choose picks the
    ''' month offset by xDate's month. With fiscal start 2 and xDate in month 7, the offset is -2,
    ''' giving month 5. If the start month matches none of 1 to 12, the offset stays 0 and the
    ''' result is day 1 of xDate's own month.
    ''' </summary>
    Public Shared Function StartOfFiscalQuarter(ByVal xDate As Date) As Date
        Dim i As Integer
        Dim sFirstMonth As String

        sFirstMonth = GetFirstMonthOfFiscalYear()

        If sFirstMonth = 1 Then
            i = Choose(Month(xDate), _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2 _
                )
        ElseIf sFirstMonth = 2 Then
            i = Choose(Month(xDate), _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1 _
                )
        ElseIf sFirstMonth = 3 Then
            i = Choose(Month(xDate), _
                -1, -2, 0, _
                -1, -2, 0, _
                -1, -2, 0, _
                -1, -2, 0 _
                )
        ElseIf sFirstMonth = 4 Then
            i = Choose(Month(xDate), _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2 _
                )
        ElseIf sFirstMonth = 5 Then
            i = Choose(Month(xDate), _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1 _
                )
        ElseIf sFirstMonth = 6 Then
            i = Choose(Month(xDate), _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0 _
               )
        ElseIf sFirstMonth = 7 Then
            i = Choose(Month(xDate), _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2 _
                )
        ElseIf sFirstMonth = 8 Then
            i = Choose(Month(xDate), _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1 _
                )
        ElseIf sFirstMonth = 9 Then
            i = Choose(Month(xDate), _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0 _
               )
        ElseIf sFirstMonth = 10 Then
            i = Choose(Month(xDate), _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2, _
                0, -1, -2 _
                )
        ElseIf sFirstMonth = 11 Then
            i = Choose(Month(xDate), _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1, _
                -2, 0, -1 _
                )
        ElseIf sFirstMonth = 12 Then
            i = Choose(Month(xDate), _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0, _
               -1, -2, 0 _
               )
        End If
        StartOfFiscalQuarter = DateAdd("m", i, xDate)
        ' Resets the day to 1 after the month shift, so a day clamped by DateAdd (the 31st moving
        ' into a shorter month) has no effect.
        StartOfFiscalQuarter = DateSerial(Year(StartOfFiscalQuarter), Month(StartOfFiscalQuarter), 1)

    End Function

    ''' <summary>
    ''' Reports whether a query on DataSource with the optional filter returns any row. On error it
    ''' shows a message and returns False.
    ''' </summary>
    Public Shared Function dHasRecords(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Boolean
        Dim rs As KARecordset = New KARecordset
        On Error GoTo ErrHandler

        With rs
            .SQLSelect = FieldNames
            .SQLFrom = DataSource
            .SQLWhere = Filter
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                dHasRecords = True
            Else
                dHasRecords = False
            End If
        End With
        rs.Close()
        rs = Nothing

        Exit Function
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Exit Function
    End Function
    ''' <summary>
    ''' Counts rows by stepping through the whole result, so it reads every matching row. Zero rows
    ''' give 0. On error it shows a message and returns the count reached so far.
    ''' </summary>
    Public Shared Function dcount(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "") As Integer
        Dim rs As KARecordset = New KARecordset
        On Error GoTo ErrHandler

        With rs
            .SQLSelect = FieldNames
            .SQLFrom = DataSource
            .SQLWhere = Filter
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                Do While Not .EOF
                    dcount = dcount + 1
                    .MoveNext()
                Loop
            Else
                dcount = 0
            End If
        End With
        rs.Close()
        rs = Nothing

        Exit Function
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Exit Function
    End Function
    ''' <summary>
    ''' Returns the first row's value of FieldNames, which may be an expression such as "Max(x)", or
    ''' Nothing when no row matches. Aliasing the expression as "FieldNames" lets the value be read
    ''' back by a fixed column name whatever the expression is.
    ''' </summary>
    Public Shared Function dlookup(ByVal FieldNames As String, ByVal DataSource As String, Optional ByVal Filter As String = "")
        Dim rs As KARecordset = New KARecordset
        On Error GoTo ErrHandler

        With rs
            .SQLSelect = FieldNames & " as FieldNames"
            .SQLFrom = DataSource
            .SQLWhere = Filter
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                dlookup = .GetField("FieldNames")
            Else
                dlookup = Nothing
            End If
        End With
        rs.Close()
        rs = Nothing

        Exit Function
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Exit Function
    End Function
    ''' <summary>
    ''' Returns the smallest non-null FieldName by ordering ascending and taking the first row, or
    ''' Nothing when none exists. A filter is combined with the null test, so "UserID='system'"
    ''' becomes "UserID='system' AND ColumnDate is Not Null". FieldName is also used as the column
    ''' to read back, so it must be a plain column name.
    ''' </summary>
    Public Shared Function dmin(ByVal FieldName As String, ByVal DataSource As String, Optional ByVal Filter As String = "")
        Dim rs As KARecordset = New KARecordset
        On Error GoTo ErrHandler

        With rs
            .SQLSelect = FieldName
            .SQLFrom = DataSource
            If Filter <> "" Then
                .SQLWhere = Filter & " AND " & FieldName & " is Not Null"
            Else
                .SQLWhere = FieldName & " is Not Null"
            End If
            .SQLOrderBy = FieldName & " ASC"
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                dmin = .GetField(FieldName)
            Else
                dmin = Nothing
            End If
        End With
        rs.Close()
        rs = Nothing

        Exit Function
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Exit Function
    End Function
    ''' <summary>
    ''' Mirror of dmin: it orders descending and returns the largest non-null value, or Nothing.
    ''' </summary>
    Public Shared Function dmax(ByVal FieldName As String, ByVal DataSource As String, Optional ByVal Filter As String = "")
        Dim rs As KARecordset = New KARecordset
        On Error GoTo ErrHandler

        With rs
            .SQLSelect = FieldName
            .SQLFrom = DataSource
            If Filter <> "" Then
                .SQLWhere = Filter & " AND " & FieldName & " is Not Null"
            Else
                .SQLWhere = FieldName & " is Not Null"
            End If
            .SQLOrderBy = FieldName & " DESC"
            .Open(KARecordset.DataMode.Read)
            If .HasRecords Then
                dmax = .GetField(FieldName)
            Else
                dmax = Nothing
            End If
        End With
        rs.Close()
        rs = Nothing

        Exit Function
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR")
        Exit Function
    End Function

    ''' <summary>
    ''' Converts the "Start Month of Fiscal Year" preference from a three-letter English month
    ''' abbreviation, matched exactly ("Jan" to "Dec"), into the month number 1 to 12, returned as a
    ''' string. A missing or empty preference defaults to "Jan", which gives 1. A value that matches
    ''' no abbreviation leaves the result unassigned.
    ''' </summary>
    Public Shared Function GetFirstMonthOfFiscalYear() As String
        Dim sTest As String

        sTest = GetPref("Start Month of Fiscal Year", "Jan")
        If sTest = "Jan" Then
            GetFirstMonthOfFiscalYear = 1
        ElseIf sTest = "Feb" Then
            GetFirstMonthOfFiscalYear = 2
        ElseIf sTest = "Mar" Then
            GetFirstMonthOfFiscalYear = 3
        ElseIf sTest = "Apr" Then
            GetFirstMonthOfFiscalYear = 4
        ElseIf sTest = "May" Then
            GetFirstMonthOfFiscalYear = 5
        ElseIf sTest = "Jun" Then
            GetFirstMonthOfFiscalYear = 6
        ElseIf sTest = "Jul" Then
            GetFirstMonthOfFiscalYear = 7
        ElseIf sTest = "Aug" Then
            GetFirstMonthOfFiscalYear = 8
        ElseIf sTest = "Sep" Then
            GetFirstMonthOfFiscalYear = 9
        ElseIf sTest = "Oct" Then
            GetFirstMonthOfFiscalYear = 10
        ElseIf sTest = "Nov" Then
            GetFirstMonthOfFiscalYear = 11
        ElseIf sTest = "Dec" Then
            GetFirstMonthOfFiscalYear = 12
        End If

        Return GetFirstMonthOfFiscalYear
    End Function

    ''' <summary>
    ''' Reads PrefData for PrefName from tbl_rptPreferences. Apostrophes in the name are doubled for
    ''' the SQL literal, so "it's" is sent as 'it''s'. A missing row, a null value or an empty value
    ''' all give DefaultValue. PrefName is ByRef but is never changed.
    ''' </summary>
    Public Shared Function GetPref(ByRef PrefName As String, Optional ByVal DefaultValue As String = "") As String
        Dim rs As KARecordset = New KARecordset

        rs.SQLFrom = "tbl_rptPreferences"
        rs.SQLWhere = "PrefName = '" & Replace(PrefName, "'", "''") & "'"
        rs.Open(KARecordset.DataMode.Read)
        If Not rs.EOF() Then
            GetPref = nz(rs.GetField("PrefData"), "")
        End If
        If GetPref = "" Then
            GetPref = DefaultValue
        End If
        rs.Close()
        rs = Nothing
    End Function

    ''' <summary>
    ''' Stores a preference in tbl_rptPreferences. If the name exists, only PrefData is updated and
    ''' the existing category and note are kept; otherwise a new row is added with all four fields.
    ''' </summary>
    Public Shared Function SetPref(ByRef PrefName As String, ByVal PrefData As String, Optional ByVal PrefCategory As String = "", Optional ByVal Note As String = "")
        Dim rs As KARecordset = New KARecordset

        rs.SQLFrom = "tbl_rptPreferences"
        rs.SQLWhere = "PrefName = '" & Replace(PrefName, "'", "''") & "'"
        rs.Open(KARecordset.DataMode.ReadWrite)
        If Not rs.EOF() Then
            rs.Item("PrefData") = PrefData
            rs.Update()
        Else
            rs.AddNew()
            rs.Item("PrefName") = PrefName
            rs.Item("PrefData") = PrefData
            rs.Item("PrefCategory") = PrefCategory
            rs.Item("Note") = Note
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
    End Function

    ''' <summary>
    ''' Deletes every row of the named table; the table name is used as given.
    ''' </summary>
    Public Shared Function PurgeTable(ByVal tablename As String)
        DoCmd.RunSQL("Delete FROM " & tablename, "") 'purge the raw data table
    End Function


    ''' <summary>
    ''' Lists the names in the "Views" schema of the reporter database from My.Settings, skipping
    ''' names that begin with "MSys". The list keeps schema order, without sorting, and errors
    ''' propagate to the caller.
    ''' </summary>
    Public Shared Function GetEvraVanQueries() As ArrayList

        Dim rsData As DataRow
        Dim rsSchema As System.Data.DataTable = Nothing
        Dim rsList As New ArrayList
        Dim objConnection As New OleDbConnection

        objConnection.ConnectionString = My.Settings.db_reporterConnectionString
        objConnection.Open()
        rsSchema = objConnection.GetSchema("Views")
        objConnection.Close()

        For Each rsData In rsSchema.Rows
            If Left(rsData.Item(2).ToString, 4) <> "MSys" Then 'skip system tables
                rsList.Add(rsData.Item(2))
            End If
        Next

        Return rsList
    End Function

    ''' <summary>
    ''' Returns the column names of a table or view in the reporter database, in result order and
    ''' without sorting. An empty Tablename returns Nothing.
    ''' </summary>
    Public Shared Function GetEvraVanFields(ByVal Tablename As String) As ArrayList

        Dim objConnection As New OleDbConnection
        Dim objCounter As New OleDbCommand
        Dim rsSchema As DataTable = Nothing
        Dim rsList As New ArrayList

        If Tablename <> "" Then
            objConnection.ConnectionString = My.Settings.db_reporterConnectionString
            Try
                objConnection.Open()
                objCounter.CommandText = "Select * FROM " & Tablename
                objCounter.Connection = objConnection
                Dim rsData As OleDbDataReader = objCounter.ExecuteReader
                rsSchema = rsData.GetSchemaTable
            Finally
                objConnection.Close()
            End Try

            For Each rsCol As DataRow In rsSchema.Rows
                rsList.Add(rsCol(0))
            Next
            Return rsList

        Else

        End If

    End Function

    ''' <summary>
    ''' Returns the distinct non-null values of FieldName from the reporter database, in the query's
    ''' ORDER BY order. An empty table or field name returns Nothing.
    ''' </summary>
    Public Shared Function GetEvraVanList(ByVal Tablename As String, ByVal FieldName As String) As ArrayList

        Dim objConnection As New OleDbConnection
        Dim objCounter As New OleDbCommand
        Dim rsData As DataTable = New DataTable
        Dim rsList As New ArrayList

        If Tablename <> "" And FieldName <> "" Then
            objConnection.ConnectionString = My.Settings.db_reporterConnectionString
            objConnection.Open()
            objCounter.CommandText = "Select " & FieldName & " FROM " & Tablename & " Where " & FieldName & _
            " is not Null Group By " & FieldName & " Order by " & FieldName
            objCounter.Connection = objConnection
            Dim rsReader As OleDbDataReader = objCounter.ExecuteReader
            rsData.Load(rsReader)
            objConnection.Close()

            For Each rsCol As DataRow In rsData.Rows
                rsList.Add(rsCol(0))
            Next
            Return rsList

        Else

        End If

    End Function

    ''' <summary>
    ''' Rewrites the saved layout of every tbl_RptDesign row whose DataSourceType is 'EvraVan' so
    ''' that its data adapters use the current reporter connection string. The matching rows are
    ''' loaded into memory and the reading connection is closed before any row is written back
    ''' through KARecordset. Rows with an empty layout are skipped. Returns True when all rows are
    ''' processed; the first error stops the loop, shows a message and returns False, leaving the
    ''' earlier rows already saved.
    ''' </summary>
    Public Shared Function ChangeReportDesignConnections() As Boolean
        On Error GoTo ErrHandler

        Dim rsData As DataTable = New DataTable
        Dim rs As OleDbCommand
        Dim cnT As OleDbConnection
        Dim rsDT As OleDbDataReader

        'get a list of the reports that use a EvraVan connection
        cnT = New OleDbConnection(My.Settings.db_reporterConnectionString)
        cnT.Open()
        rs = New OleDbCommand("Select * from tbl_RptDesign Where DataSourceType = 'EvraVan'", cnT)
        rsDT = rs.ExecuteReader
        rsData.Load(rsDT)
        rsDT.Close()
        cnT.Close()

        Dim rsRow As DataRow
        Dim NewCnn As String
        Dim OldCnn As String
        Dim rs1 As KARecordset
        For Each rsRow In rsData.Rows
            OldCnn = rsRow.Item("RptStream").ToString
            If OldCnn <> "" Then 'lets get to work
                ' ChangeReportConnectionString returns the new layout text; an empty result is not
                ' saved.
                NewCnn = ChangeReportConnectionString(OldCnn, My.Settings.db_reporterConnectionString)
                If NewCnn <> "" Then 'lets save it
                    rs1 = New KARecordset
                    rs1.SQLFrom = "tbl_RptDesign"
                    rs1.SQLWhere = "RptDesignID = " & rsRow.Item("RptDesignID").ToString
                    rs1.Open(KARecordset.DataMode.ReadWrite)
                    rs1.Item("RptStream") = NewCnn
                    rs1.Update()
                    rs1.Close()
                    rs1 = Nothing
                End If
            End If

        Next

        Return True

ErrHandler:
        ChangeReportDesignConnections = False
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-ChangeReportDesignConnections")
        Exit Function

    End Function


    ''' <summary>
    ''' Loads a saved report layout from text, sets strConnection on the report's own data adapter
    ''' and on the adapters of pivot grid, chart and subreport controls in its bands, and returns
    ''' the re-saved layout as text. Controls without an adapter are left alone. The layout is
    ''' passed through memory streams only, with no file involved.
    ''' </summary>
    Public Shared Function ChangeReportConnectionString(ByVal strReport As String, ByVal strConnection As String) As String

        Dim da As System.Data.Common.DbDataAdapter
        Dim newReport As String
        Dim stream As StreamWriter = New StreamWriter(New MemoryStream())

        ' Flush pushes the buffered text into the MemoryStream so LoadLayout can read it from the
        ' writer's base stream.
        stream.Write(strReport)
        stream.Flush()

        Dim Report As New DevExpress.XtraReports.UI.XtraReport()

        Report.LoadLayout(stream.BaseStream)

        da = Report.DataAdapter

        If Not da Is Nothing Then
            da.SelectCommand.Connection.ConnectionString = strConnection
        End If

        For Each band As Band In Report
            For Each [control] As XRControl In band

                If [control].ControlType = "XRPivotGrid" Then
                    Dim Pgrid As XRPivotGrid = CType([control], XRPivotGrid)
                    Dim dt As System.Data.Common.DbDataAdapter = Pgrid.DataAdapter
                    If Not dt Is Nothing Then
                        dt.SelectCommand.Connection.ConnectionString = strConnection
                    End If
                ElseIf [control].ControlType = "XRChart" Then
                    Dim chrt As XRChart = CType([control], XRChart)
                    Dim dt As System.Data.Common.DbDataAdapter = chrt.DataAdapter
                    If Not dt Is Nothing Then
                        dt.SelectCommand.Connection.ConnectionString = strConnection
                    End If
                ElseIf [control].ControlType = "XRSubreport" Then
                    Dim sReport As XRSubreport = CType([control], XRSubreport)
                    Dim dt As System.Data.Common.DbDataAdapter = Nothing
                    ' A subreport with no ReportSource has no adapter to change.
                    If Not sReport.ReportSource Is Nothing Then dt = sReport.ReportSource.DataAdapter
                    If Not dt Is Nothing Then
                        dt.SelectCommand.Connection.ConnectionString = strConnection
                    End If

                End If

            Next
        Next


        ' Return the updated report stream
        Dim strm As MemoryStream = New MemoryStream()
        Report.SaveLayout(strm)
        ' SaveLayout leaves the position at the end of the stream, so it is rewound to 0;
        ' otherwise ReadToEnd would return "".
        strm.Position = 0
        Dim reader As StreamReader = New StreamReader(strm)
        Dim str As String = reader.ReadToEnd()
        ChangeReportConnectionString = str
        ' Close the opened resources.
        reader = Nothing
        strm = Nothing
        stream = Nothing

        Report = Nothing
        da = Nothing

    End Function

    ''' <summary>
    ''' Makes a saved layout's main data adapter use the current "PDC" connection string. The
    ''' original text is returned unchanged when the strings already match exactly, when the layout
    ''' has no adapter, or when any error occurs. Only the report's own adapter is checked; adapters
    ''' of charts, pivot grids and subreports are not touched here.
    ''' </summary>
    Public Shared Function CheckPDCReportConnectionString(ByVal strReport As String) As String
        On Error GoTo ErrHandler


        Dim da As System.Data.Common.DbDataAdapter
        Dim newReport As String
        Dim stream As StreamWriter = New StreamWriter(New MemoryStream())
        Dim strConnection As String
        stream.Write(strReport)
        stream.Flush()

        Dim Report As New DevExpress.XtraReports.UI.XtraReport()

        Report.LoadLayout(stream.BaseStream)

        da = Report.DataAdapter

        If Not da Is Nothing Then
            strConnection = da.SelectCommand.Connection.ConnectionString
            Select Case strConnection
                ' The current preference is read for this exact string comparison, and read again
                ' below when it has to be written into the adapter.
                Case GetPref("PDC")
                    'no change needed
                    CheckPDCReportConnectionString = strReport
                Case Else
                    da.SelectCommand.Connection.ConnectionString = GetPref("PDC")
                    Dim strm As MemoryStream = New MemoryStream()
                    Report.SaveLayout(strm)
                    strm.Position = 0
                    Dim reader As StreamReader = New StreamReader(strm)
                    Dim str As String = reader.ReadToEnd()
                    CheckPDCReportConnectionString = str
                    reader = Nothing
                    strm = Nothing
            End Select
        Else
            CheckPDCReportConnectionString = strReport
        End If

        stream = Nothing
        Report = Nothing
        da = Nothing

        Exit Function
ErrHandler:
        Return strReport
    End Function

    ''' <summary>
    ''' Same as CheckPDCReportConnectionString but compares against and applies the "SDC"
    ''' preference.
    ''' </summary>
    Public Shared Function CheckSDCReportConnectionString(ByVal strReport As String) As String
        On Error GoTo ErrHandler


        Dim da As System.Data.Common.DbDataAdapter
        Dim newReport As String
        Dim stream As StreamWriter = New StreamWriter(New MemoryStream())
        Dim strConnection As String
        stream.Write(strReport)
        stream.Flush()

        Dim Report As New DevExpress.XtraReports.UI.XtraReport()

        Report.LoadLayout(stream.BaseStream)

        da = Report.DataAdapter

        If Not da Is Nothing Then
            strConnection = da.SelectCommand.Connection.ConnectionString
            Select Case strConnection
                Case GetPref("SDC")
                    'no change needed
                    CheckSDCReportConnectionString = strReport
                Case Else
                    da.SelectCommand.Connection.ConnectionString = GetPref("SDC")
                    Dim strm As MemoryStream = New MemoryStream()
                    Report.SaveLayout(strm)
                    strm.Position = 0
                    Dim reader As StreamReader = New StreamReader(strm)
                    Dim str As String = reader.ReadToEnd()
                    CheckSDCReportConnectionString = str
                    reader = Nothing
                    strm = Nothing
            End Select
        Else
            CheckSDCReportConnectionString = strReport
        End If

        stream = Nothing
        Report = Nothing
        da = Nothing

        Exit Function
ErrHandler:
        Return strReport
    End Function

    ''' <summary>
    ''' Same walk as ChangeReportDesignConnections, but it selects designs whose DataSourceType is
    ''' 'PDC' and applies the "PDC" preference, read again for each row.
    ''' </summary>
    Public Shared Function ChangePDCReportDesignConnections() As Boolean
        On Error GoTo ErrHandler

        Dim rsData As DataTable = New DataTable
        Dim rs As OleDbCommand
        Dim cnT As OleDbConnection
        Dim rsDT As OleDbDataReader

        'get a list of the reports that use a PDC connection
        cnT = New OleDbConnection(My.Settings.db_reporterConnectionString)
        cnT.Open()
        rs = New OleDbCommand("Select * from tbl_RptDesign Where DataSourceType = 'PDC'", cnT)
        rsDT = rs.ExecuteReader
        rsData.Load(rsDT)
        rsDT.Close()
        cnT.Close()

        Dim rsRow As DataRow
        Dim NewCnn As String
        Dim OldCnn As String
        Dim rs1 As KARecordset
        For Each rsRow In rsData.Rows
            OldCnn = rsRow.Item("RptStream").ToString
            If OldCnn <> "" Then 'lets get to work
                NewCnn = ChangeReportConnectionString(OldCnn, GetPref("PDC"))
                If NewCnn <> "" Then 'lets save it
                    rs1 = New KARecordset
                    rs1.SQLFrom = "tbl_RptDesign"
                    rs1.SQLWhere = "RptDesignID = " & rsRow.Item("RptDesignID").ToString
                    rs1.Open(KARecordset.DataMode.ReadWrite)
                    rs1.Item("RptStream") = NewCnn
                    rs1.Update()
                    rs1.Close()
                    rs1 = Nothing
                End If
            End If

        Next

        Return True

ErrHandler:
        ChangePDCReportDesignConnections = False
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-ChangePDCReportDesignConnections")
        Exit Function

    End Function

    ''' <summary>
    ''' Same walk as ChangeReportDesignConnections, but it selects designs whose DataSourceType is
    ''' 'SDC' and applies the "SDC" preference.
    ''' </summary>
    Public Shared Function ChangeSDCReportDesignConnections() As Boolean
        On Error GoTo ErrHandler

        Dim rsData As DataTable = New DataTable
        Dim rs As OleDbCommand
        Dim cnT As OleDbConnection
        Dim rsDT As OleDbDataReader

        'get a list of the reports that use a SDC connection
        cnT = New OleDbConnection(My.Settings.db_reporterConnectionString)
        cnT.Open()
        rs = New OleDbCommand("Select * from tbl_RptDesign Where DataSourceType = 'SDC'", cnT)
        rsDT = rs.ExecuteReader
        rsData.Load(rsDT)
        rsDT.Close()
        cnT.Close()

        Dim rsRow As DataRow
        Dim NewCnn As String
        Dim OldCnn As String
        Dim rs1 As KARecordset
        For Each rsRow In rsData.Rows
            OldCnn = rsRow.Item("RptStream").ToString
            If OldCnn <> "" Then 'lets get to work
                NewCnn = ChangeReportConnectionString(OldCnn, GetPref("SDC"))
                If NewCnn <> "" Then 'lets save it
                    rs1 = New KARecordset
                    rs1.SQLFrom = "tbl_RptDesign"
                    rs1.SQLWhere = "RptDesignID = " & rsRow.Item("RptDesignID").ToString
                    rs1.Open(KARecordset.DataMode.ReadWrite)
                    rs1.Item("RptStream") = NewCnn
                    rs1.Update()
                    rs1.Close()
                    rs1 = Nothing
                End If
            End If

        Next

        Return True

ErrHandler:
        ChangeSDCReportDesignConnections = False
        sfp_msgbox(Err.Description, MsgBoxStyle.Exclamation, "ERROR-ChangeSDCReportDesignConnections")
        Exit Function

    End Function


    ''' <summary>
    ''' Imports the system report content from an Access master file. It adds data sources,
    ''' parameters and categories missing by name, replaces all designs and definitions owned by
    ''' 'system', and then deletes child rows whose definition no longer exists. The order matters:
    ''' data sources come first because parameter and design rows are re-pointed to local data
    ''' sources by name, and designs, categories and parameters come before definitions because the
    ''' definition rows look them up. Any failed step stops the import and returns False.
    ''' </summary>
    Public Shared Function UpdateSystemReports(ByVal MasterFile As String) As Boolean

        On Error GoTo ErrHandler

        ' Dir returns "" when no file matches, so a missing master file is reported before
        ' anything is deleted.
        If Dir(MasterFile, FileAttribute.Normal) = "" Then
            sfp_msgbox("File not found", MsgBoxStyle.Information, "")
            UpdateSystemReports = False
            Exit Function
        End If

        _MasterFile = MasterFile

        'tbl_RptDataSource
        If UpdateTable("tbl_RptDataSource", "DataSourceName") = False Then
            UpdateSystemReports = False
            Exit Function
        End If
        'tbl_RptParam
        If UpdateTable("tbl_RptParam", "ParamName") = False Then
            UpdateSystemReports = False
            Exit Function
        End If
        'tbl_RptDesign
        'first delete all system reports
        DoCmd.RunSQL("Delete * FROM tbl_RptDesign Where UserID = 'system'", "")
        If UpdateTable("tbl_RptDesign", "RptDesignName") = False Then
            UpdateSystemReports = False
            Exit Function
        End If

        'tbl_RptCategory
        If UpdateTable("tbl_RptCategory", "CategoryName") = False Then
            UpdateSystemReports = False
            Exit Function
        End If
        'tbl_RptDef
        'first delete all system report defs
        DoCmd.RunSQL("Delete * FROM tbl_RptDef Where UserID = 'system'", "")
        If UpdateRptDef() = False Then
            UpdateSystemReports = False
            Exit Function
        End If

        'now clean up orphaned rows
        DoCmd.RunSQL("DELETE tbl_RptDefCategory.*, tbl_RptDef.RptDefID FROM tbl_RptDefCategory LEFT JOIN tbl_RptDef ON tbl_RptDefCategory.RptDefID = tbl_RptDef.RptDefID WHERE (((tbl_RptDef.RptDefID) Is Null));", "")

        DoCmd.RunSQL("DELETE tbl_RptDefParam.*, tbl_RptDef.RptDefID FROM tbl_RptDefParam LEFT JOIN tbl_RptDef ON tbl_RptDefParam.RptDefID = tbl_RptDef.RptDefID WHERE (((tbl_RptDef.RptDefID) Is Null));", "")

        DoCmd.RunSQL("DELETE tbl_RptDefBatchGroup.*, tbl_RptDef.RptDefID FROM tbl_RptDefBatchGroup LEFT JOIN tbl_RptDef ON tbl_RptDefBatchGroup.RptDefID = tbl_RptDef.RptDefID WHERE (((tbl_RptDef.RptDefID) Is Null));", "")

        Return True

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-UpdateSystemReports")
        Return False

    End Function

    ''' <summary>
    ''' For each row in the master file's copy of tablename, a row is added locally only if no local
    ''' row has the same FieldToCheck value. Existing rows are never updated. The new row gets every
    ''' field except the first through CopyRecord. For tbl_RptParam and tbl_RptDesign, DataSourceID
    ''' is then replaced by the local ID of the data source with the same name. Returns False after
    ''' a message on any error.
    ''' </summary>
    Public Shared Function UpdateTable(ByVal tablename As String, ByVal FieldToCheck As String) As Boolean
        On Error GoTo ErrHandler

        Dim rs1, rs2 As KARecordset

        rs1 = New KARecordset()
        rs1.SQLFrom = tablename
        ' The master file is opened through Jet 4.0 with no password, whatever its extension.
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()

        Do While Not rs1.EOF

            rs2 = New KARecordset()
            rs2.SQLFrom = tablename
            ' Null values in the master are compared as "", and apostrophes are doubled, so the
            ' name "it's" is searched as 'it''s'.
            rs2.SQLWhere = FieldToCheck & " = '" & Replace(nz(rs1.GetField(FieldToCheck), "").ToString, "'", "''") & "'"
            rs2.Open(KARecordset.DataMode.ReadWrite)
            If rs2.EOF Then
                rs2.AddNew()
                CopyRecord(rs1, rs2)
                Select Case tablename
                    Case "tbl_RptParam"
                        rs2.Item("DataSourceID") = FixDataSourceID(rs1.GetField("DataSourceID"))
                    Case "tbl_RptDesign"
                        rs2.Item("DataSourceID") = FixDataSourceID(rs1.GetField("DataSourceID"))
                End Select

                rs2.Update()

            End If
            rs2.Close()
            rs2 = Nothing
            rs1.MoveNext()
        Loop
        rs1.Close()
        rs1 = Nothing
        Return True
ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-UpdateTable" & tablename)
        Return False

    End Function

    ''' <summary>
    ''' Appends all master definitions and then their category and parameter rows, translating each
    ''' foreign key from the master's ID to the local ID by name. Definitions are added first so
    ''' FixRptDefID can find them by name for the child rows. A child whose definition, category or
    ''' parameter is not found gets 0 for that ID; for definitions, the orphan cleanup in
    ''' UpdateSystemReports then removes the row unless a definition with ID 0 exists.
    ''' </summary>
    Public Shared Function UpdateRptDef() As Boolean
        On Error GoTo ErrHandler

        Dim rs1, rs2 As KARecordset

        rs1 = New KARecordset()
        rs1.SQLFrom = "tbl_RptDef"
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        rs2 = New KARecordset()
        rs2.SQLFrom = "tbl_RptDef"
        rs2.Open(KARecordset.DataMode.ReadWrite)
        Do While rs1.EOF = False
            rs2.AddNew()
            CopyRecord(rs1, rs2)
            ' The master's RptDesignID is replaced by the ID of the local 'system' design with the
            ' same name, which UpdateTable has just imported.
            rs2.Item("RptDesignID") = FixRptDesignID(rs1.GetField("RptDesignID"))
            rs2.Update()
            rs1.MoveNext()
        Loop
        rs2.Close()
        rs2 = Nothing
        rs1.Close()
        rs1 = Nothing

        rs1 = New KARecordset()
        rs1.SQLFrom = "tbl_RptDefCategory"
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        rs2 = New KARecordset()
        rs2.SQLFrom = "tbl_RptDefCategory"
        rs2.Open(KARecordset.DataMode.ReadWrite)
        Do While rs1.EOF = False
            rs2.AddNew()
            rs2.Item("RptDefID") = FixRptDefID(rs1.GetField("RptDefID"))
            rs2.Item("CategoryID") = FixCategoryID(rs1.GetField("CategoryID"))
            rs2.Update()
            rs1.MoveNext()
        Loop
        rs2.Close()
        rs2 = Nothing
        rs1.Close()
        rs1 = Nothing

        rs1 = New KARecordset()
        rs1.SQLFrom = "tbl_RptDefParam"
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        rs2 = New KARecordset()
        rs2.SQLFrom = "tbl_RptDefParam"
        rs2.Open(KARecordset.DataMode.ReadWrite)
        Do While Not rs1.EOF
            rs2.AddNew()
            rs2.Item("RptDefID") = FixRptDefID(rs1.GetField("RptDefID"))
            ' A null ParamID is left unset instead of being looked up.
            If Not IsDBNull(rs1.GetField("ParamID")) Then
                rs2.Item("ParamID") = FixParamID(rs1.GetField("ParamID"))
            End If
            rs2.Item("ParamName") = rs1.GetField("ParamName")
            rs2.Item("FieldType") = rs1.GetField("FieldType")
            rs2.Item("Operator") = rs1.GetField("Operator")
            rs2.Item("DefaultValue") = rs1.GetField("DefaultValue")
            rs2.Update()
            rs1.MoveNext()
        Loop
        rs2.Close()
        rs2 = Nothing
        rs1.Close()
        rs1 = Nothing
        Return True

ErrHandler:
        sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-UpdateRptDef")
        Return False

    End Function

    ''' <summary>
    ''' Copies fields by position from index 1 to the last field, so both recordsets must have the
    ''' same column order. Field 0 is never copied, and null source values are skipped so the
    ''' destination keeps its own value. The function returns no meaningful value.
    ''' </summary>
    Public Shared Function CopyRecord(ByRef rstS As KARecordset, ByRef rstD As KARecordset) As Boolean
        Dim i As Integer

        For i = 1 To rstS.FieldCount - 1
            If Not IsDBNull(rstS.GetFieldNum(i)) Then
                rstD.SetFieldNum(i) = rstS.GetFieldNum(i)
            End If
        Next

    End Function

    ''' <summary>
    ''' Translates a master DataSourceID into the local one by reading its name in the master file
    ''' and then looking that name up locally. For example, master ID 5 named "Sales" maps to
    ''' whatever local ID "Sales" has. Returns 0 when the ID is missing from the master or the name
    ''' is missing locally, because dlookup's Nothing becomes 0.
    ''' </summary>
    Public Shared Function FixDataSourceID(ByVal OldDataSourceID As Long) As Long
        Dim rs1 As New KARecordset
        Dim strDataSourceName As String = ""
        Dim iDataSourceID As Long

        rs1.SQLFrom = "tbl_RptDataSource"
        rs1.SQLWhere = "DataSourceID = " & OldDataSourceID
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        If Not rs1.EOF Then
            strDataSourceName = nz(rs1.GetField("DataSourceName"), "")
        End If
        rs1.Close()
        rs1 = Nothing

        If strDataSourceName <> "" Then
            iDataSourceID = dlookup("DataSourceID", "tbl_RptDataSource", "DataSourceName = '" & Replace(strDataSourceName, "'", "''") & "'")
        End If

        Return iDataSourceID

    End Function

    ''' <summary>
    ''' Same name-based translation for designs, but the local lookup only matches designs whose
    ''' UserID is 'system'.
    ''' </summary>
    Public Shared Function FixRptDesignID(ByVal OldRptDesignID As Long) As Long
        Dim rs1 As New KARecordset
        Dim strRptDesignName As String = ""
        Dim iRptDesignID As Long

        rs1.SQLFrom = "tbl_RptDesign"
        rs1.SQLWhere = "RptDesignID = " & OldRptDesignID
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        If Not rs1.EOF Then
            strRptDesignName = nz(rs1.GetField("RptDesignName"), "")
        End If
        rs1.Close()
        rs1 = Nothing

        If strRptDesignName <> "" Then
            iRptDesignID = dlookup("RptDesignID", "tbl_RptDesign", "RptDesignName = '" & Replace(strRptDesignName, "'", "''") & "' AND UserID = 'system'")
        End If

        Return iRptDesignID

    End Function

    ''' <summary>
    ''' Same name-based translation for definitions, again matching only local definitions whose
    ''' UserID is 'system'.
    ''' </summary>
    Public Shared Function FixRptDefID(ByVal OldRptDefID As Long) As Long
        Dim rs1 As New KARecordset
        Dim strRptDefName As String = ""
        Dim iRptDefID As Long

        rs1.SQLFrom = "tbl_RptDef"
        rs1.SQLWhere = "RptDefID = " & OldRptDefID
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        If Not rs1.EOF Then
            strRptDefName = nz(rs1.GetField("RptDefName"), "")
        End If
        rs1.Close()
        rs1 = Nothing

        If strRptDefName <> "" Then
            iRptDefID = dlookup("RptDefID", "tbl_RptDef", "RptDefName = '" & Replace(strRptDefName, "'", "''") & "' AND UserID = 'system'")
        End If

        Return iRptDefID

    End Function

    ''' <summary>
    ''' Same name-based translation for categories, matched by CategoryName alone.
    ''' </summary>
    Public Shared Function FixCategoryID(ByVal OldCategoryID As Long) As Long
        Dim rs1 As New KARecordset
        Dim strCategoryName As String = ""
        Dim iCategoryID As Long

        rs1.SQLFrom = "tbl_RptCategory"
        rs1.SQLWhere = "CategoryID = " & OldCategoryID
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        If Not rs1.EOF Then
            strCategoryName = nz(rs1.GetField("CategoryName"), "")
        End If
        rs1.Close()
        rs1 = Nothing

        If strCategoryName <> "" Then
            iCategoryID = dlookup("CategoryID", "tbl_RptCategory", "CategoryName = '" & Replace(strCategoryName, "'", "''") & "'")
        End If

        Return iCategoryID

    End Function

    ''' <summary>
    ''' Same name-based translation for parameters, matched by ParamName alone.
    ''' </summary>
    Public Shared Function FixParamID(ByVal OldParamID As Long) As Long
        Dim rs1 As New KARecordset
        Dim strParamName As String = ""
        Dim iParamID As Long

        rs1.SQLFrom = "tbl_RptParam"
        rs1.SQLWhere = "ParamID = " & OldParamID
        rs1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _MasterFile
        rs1.Open()
        If Not rs1.EOF Then
            strParamName = nz(rs1.GetField("ParamName"), "")
        End If
        rs1.Close()
        rs1 = Nothing

        If strParamName <> "" Then
            iParamID = dlookup("ParamID", "tbl_RptParam", "ParamName = '" & Replace(strParamName, "'", "''") & "'")
        End If

        Return iParamID

    End Function

    ''' <summary>
    ''' Closes every open form except the three listed by name. The loop walks backwards because
    ''' closing a form removes it from OpenForms and shifts the later indexes.
    ''' </summary>
    Public Shared Function CloseForms()

        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            Select Case My.Application.OpenForms.Item(i).Name
                Case "frm_Navigator"
                Case "MDIParent1"
                Case "frm_ChangeConnectionSettings"
                Case Else
                    My.Application.OpenForms.Item(i).Close()
            End Select
        Next

    End Function


    ''' <summary>
    ''' Reads PrefData from tbl_Preference. Unlike GetPref, DefaultValue is used only when the row
    ''' is missing; a row with null or empty PrefData returns "".
    ''' </summary>
    Public Shared Function GetEvraVanPref(ByRef PrefName As String, Optional ByVal DefaultValue As String = "") As String
        Dim rs As KARecordset = New KARecordset

        GetEvraVanPref = DefaultValue
        rs.SQLFrom = "tbl_Preference"
        rs.SQLWhere = "PrefName = '" & Replace(PrefName, "'", "''") & "'"
        rs.Open(KARecordset.DataMode.Read)
        If Not rs.EOF() Then
            GetEvraVanPref = nz(rs.GetField("PrefData"), "")
        End If
        rs.Close()
        rs = Nothing
    End Function

    ''' <summary>
    ''' Updates PrefData in tbl_Preference only when the row already exists; a missing name is not
    ''' added.
    ''' </summary>
    Public Shared Function SetEvraVanPref(ByRef PrefName As String, ByVal Value As String)
        Dim rs As KARecordset = New KARecordset

        rs.SQLFrom = "tbl_Preference"
        rs.SQLWhere = "PrefName = '" & Replace(PrefName, "'", "''") & "'"
        rs.Open(KARecordset.DataMode.ReadWrite)
        If Not rs.EOF() Then
            rs.Item("PrefData") = Value
            rs.Update()
        End If
        rs.Close()
        rs = Nothing

    End Function

    ''' <summary>
    ''' Writes strData to FullPath through a StreamWriter, replacing any existing file. Returns True
    ''' on success, and False when any exception is raised.
    ''' </summary>
    Public Shared Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean

        SaveTextToFile = False
        Try
            Dim objReader As New System.IO.StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            SaveTextToFile = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole content of FullPath; when reading throws, the result stays Nothing.
    ''' </summary>
    Public Shared Function ReadTextFromFile(ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As String

        Try
            Dim objReader As New System.IO.StreamReader(FullPath)
            ReadTextFromFile = objReader.ReadToEnd
            objReader.Close()
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Appends one timestamped line to a log file named after My.Settings.UserFile with its last
    ''' three characters replaced by "log", so "reports.usr" gives "reports.log". OpenOrCreate plus
    ''' seeking to the end makes each call add to the file instead of overwriting it.
    ''' </summary>
    Public Shared Function WriteLog(ByVal strText As String)
        Dim filename As String
        filename = Left(My.Settings.UserFile, Len(My.Settings.UserFile) - 3) & "log"

        Dim fs As New FileStream(filename, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sw As StreamWriter = New StreamWriter(fs)
        sw.BaseStream.Seek(0, SeekOrigin.End)
        sw.WriteLine(Now.ToString & " " & strText)
        sw.Flush()
        sw.Close()

    End Function
    ''' <summary>
    ''' Shows a message box and returns the button the user pressed, except during batch runs. There
    ''' it writes "Title - prompt" to the log and returns the default value 0, which matches no
    ''' button, so a caller testing for OK or Yes sees neither.
    ''' </summary>
    Public Shared Function sfp_msgbox(ByVal prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = "") As MsgBoxResult
        If My.Settings.RunningBatch Then
            WriteLog(Title.ToString & " - " & prompt.ToString)
        Else
            sfp_msgbox = MsgBox(prompt, Buttons, Title)
        End If
    End Function
End Class
