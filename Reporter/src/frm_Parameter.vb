''' <summary>
''' A form for editing one report parameter row in tbl_RptParam. Show stores the ID in the shared
''' frm_Parameter_Globals._ParamID, and Load reads it back, so Show(ID) must run before Load. Load
''' then either adds a blank row or fills the matching row, and closing the form writes the row
''' back. When the user enters the field combo or the test list, a handler looks up the chosen data
''' source in tbl_RptDataSource and calls a helper, picked by DataSourceType, to fill that control.
''' </summary>
Public Class frm_Parameter
    Public Overloads Sub Show(ByVal xParamID As Long)
        ' Nothing converts to 0 for a Long, so both tests match only zero, and zero marks a new
        ' parameter.
        If xParamID = 0 Or xParamID = Nothing Then
            frm_Parameter_Globals._ParamID = 0
        Else
            frm_Parameter_Globals._ParamID = xParamID
        End If
        ' Showing the form for the first time raises Load, which reads the global value set just
        ' above.
        MyBase.Show()
    End Sub

    Private Sub frm_Parameter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close writes all pending inserts and edits in tbl_RptParam back to the database;
        ' there is no path that closes without saving. The edit in progress is ended first, so it
        ' is part of the table that Update writes.
        Me.TblParamBindingSource.EndEdit()
        Me.tbl_RptParamTableAdapter.Update(Me.DataSet1.tbl_RptParam)
    End Sub

    Private Sub frm_Parameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
        If frm_Parameter_Globals._ParamID = 0 Then
            ' A new row is added only through the binding source, and the Update in FormClosing
            ' inserts it.
            Me.TblParamBindingSource.AddNew()
        Else
            ' CInt narrows the Long ID, so an ID outside the Int32 range raises an
            ' OverflowException here.
            Me.tbl_RptParamTableAdapter.FillBy(Me.DataSet1.tbl_RptParam, CInt(frm_Parameter_Globals._ParamID))
        End If
    End Sub

    Private Sub DataSourceFieldComboBoxEdit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataSourceFieldComboBoxEdit.Enter
        ' Any error, including a failed conversion of an empty EditValue to Long, jumps to
        ' ErrHand. That path only closes the recordset and shows no message, so the combo keeps
        ' its old items.
        On Error GoTo ErrHand

        Dim xDataSourceID As Long = DataSourceIDComboBoxEdit.EditValue
        Dim lstFieldList As System.Collections.ArrayList
        Dim rs As New KARecordset
        rs.SQLFrom = "tbl_RptDataSource"
        ' The ID is joined straight into the filter text, so ID 5 gives "DataSourceID = 5".
        rs.SQLWhere = "DataSourceID = " & xDataSourceID
        rs.Open(KARecordset.DataMode.Read)
        If rs.EOF() = False Then
            Dim xDatabaseType As Object = rs.GetField("DataSourceType")
            ' Each matched branch clears the items before adding new ones, so entering again
            ' replaces the list rather than adding duplicates. A missing row or an unmatched type
            ' leaves the list unchanged.
            Select Case xDatabaseType
                Case "EvraVan"                          'FIELDS FOR EVRAVAN
                    lstFieldList = GetEvraVanFields(rs.GetField("TableQueryView"))
                    DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                    DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
                Case "Access"
                    ' A null file path skips the lookup and keeps the previous items. A missing
                    ' password is passed as an empty string.
                    If IsDBNull(rs.GetField("DataSourceFile")) = False Then  'FIELDS FOR ACCESS
                        lstFieldList = GetAccessFields(rs.GetField("DataSourceFile"), nz(rs.GetField("Password"), ""), rs.GetField("TableQueryView"))
                        DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                        DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
                    End If
                Case "ODBC"
                    If IsDBNull(rs.GetField("DSN")) = False Then 'FIELDS FOR ODBC (DSN)
                        lstFieldList = GetDSNFields(rs.GetField("DSN"), rs.GetField("TableQueryView"), nz(rs.GetField("UserName"), ""), nz(rs.GetField("Password"), ""))
                        DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                        DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
                    End If
                Case "PDC"
                    lstFieldList = GetPDCFields(rs.GetField("TableQueryView"))
                    DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                    DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
                Case "SDC"
                    lstFieldList = GetSDCFields(rs.GetField("TableQueryView"))
                    DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                    DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
                Case "Query Builder"                 'Returns FIELDS for Query Builder
                    ' Query Builder sources pass their type, connection and SQL instead of
                    ' TableQueryView.
                    lstFieldList = GetQBFields(rs.GetField("QBType"), rs.GetField("QBConnection"), rs.GetField("QBSQL"))
                    DataSourceFieldComboBoxEdit.Properties.Items.Clear()
                    DataSourceFieldComboBoxEdit.Properties.Items.AddRange(lstFieldList)
            End Select
        End If
        rs.Close()
        rs = Nothing
' On success the code runs on into ErrHand, but rs is already Nothing, so Close is not called a
' second time.
ErrHand:
        If rs IsNot Nothing Then rs.Close()
    End Sub

    Private Sub TestList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestList.Enter
        'Put the entries into the test list
        On Error GoTo ErrHand
        Dim rs As KARecordset = Nothing
        ' The list is cleared on every entry, so a branch that adds nothing leaves the list empty.
        TestList.Properties.Items.Clear()
        ' Typed text takes priority over the data source. Splitting on commas keeps spaces, so "A,
        ' B" gives "A" and " B".
        If ListMemoEdit.Text <> "" Then
            Dim lstList() As String
            lstList = Split(ListMemoEdit.Text, ",")
            TestList.Properties.Items.AddRange(lstList)
        Else
            ' Both DBNull and Nothing are ruled out before the value is placed in the filter.
            If IsDBNull(DataSourceIDComboBoxEdit.EditValue) = False AndAlso DataSourceIDComboBoxEdit.EditValue IsNot Nothing Then
                Dim lstFieldList As ArrayList
                rs = New KARecordset
                rs.SQLFrom = "tbl_RptDataSource"
                rs.SQLWhere = "DataSourceID = " & DataSourceIDComboBoxEdit.EditValue
                rs.Open(KARecordset.DataMode.Read)
                If rs.EOF() = False Then
                    Dim xDatabaseType As Object = rs.GetField("DataSourceType")
                    Select Case xDatabaseType
                        Case "Access"
                            If IsDBNull(rs.GetField("DataSourceFile")) = False Then   'FILLS LIST WITH VALUES FROM ACCESS DB
                                ' Sample values come from the field currently shown in
                                ' DataSourceFieldComboBoxEdit.
                                lstFieldList = GetAccessList(rs.GetField("DataSourceFile"), nz(rs.GetField("Password"), ""), rs.GetField("TableQueryView"), DataSourceFieldComboBoxEdit.Text)
                                TestList.Properties.Items.AddRange(lstFieldList)
                            End If
                        Case "EvraVan"
                            lstFieldList = GetEvraVanList(rs.GetField("TableQueryView"), DataSourceFieldComboBoxEdit.Text)
                            TestList.Properties.Items.AddRange(lstFieldList)
                        ' ODBC sources add nothing, so the test list stays empty.
                        Case "ODBC"
                            'NO VALUES PULLED FOR ODBC
                        Case "PDC"
                            lstFieldList = GetPDCList(rs.GetField("TableQueryView"), DataSourceFieldComboBoxEdit.Text)
                            TestList.Properties.Items.AddRange(lstFieldList)
                        Case "SDC"
                            lstFieldList = GetSDCList(rs.GetField("TableQueryView"), DataSourceFieldComboBoxEdit.Text)
                            TestList.Properties.Items.AddRange(lstFieldList)
                        Case "Query Builder"
                            lstFieldList = GetQBList(rs.GetField("QBType"), rs.GetField("QBConnection"), rs.GetField("QBSQL"), DataSourceFieldComboBoxEdit.Text)
                            TestList.Properties.Items.AddRange(lstFieldList)
                    End Select
                End If
                rs.Close()
                rs = Nothing
            End If
        End If
        ' This exit keeps a successful run from reaching the message in ErrHand.
        Exit Sub
ErrHand:
        ' Unlike the field combo handler, this one shows the error text to the user.
        sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ERROR - TestList_Enter")
        If rs IsNot Nothing Then rs.Close()
    End Sub

End Class
