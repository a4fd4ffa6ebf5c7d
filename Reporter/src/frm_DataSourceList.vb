''' <summary>
''' Lists report data source rows in a grid bound to a typed dataset table, and lets the user open,
''' create, copy, refresh and bulk-add them. Before each step that opens the editor, reads the table
''' by other means or reloads it, the table adapter's Update writes pending grid edits to the
''' database, and Fill reloads the table afterwards. Editing happens in a separate form that is
''' shown under the same MDI parent and handed a record ID, with zero passed for a new record. Copy
''' and both bulk-add buttons write rows through KARecordset rather than the dataset, which is why
''' each one ends by refilling the grid.
''' </summary>
Public Class frm_DataSourceList


 
  Private Sub frm_DataSourceList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    ' Writes back edits still held only in the dataset, so they are not lost when the form goes
    ' away.
    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)


  End Sub

  ''' <summary>
  ''' Loads every row, then shows the help button only when the application name setting equals one
  ''' fixed string; any other name hides it.
  ''' </summary>
  Private Sub frm_DataSourceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)

    If My.Settings("ApplicationName") = "EvraVan Report Manager" Then
      Me.cmdHelp.Visible = True
    Else
      Me.cmdHelp.Visible = False
    End If

  End Sub
  

  Private Sub btnEditView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditView.Click

    Dim lngDataSourceID As Long
    ' An empty grid or a row not yet saved gives a zero ID, which skips opening the editor.
    lngDataSourceID = nz(Me.GridView1.GetFocusedRowCellValue("DataSourceID"), 0)
    ' Saving after the ID is read but before the editor opens means the database already holds any
    ' edits made in the grid.
    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)

    If lngDataSourceID <> 0 Then
      ' The editor is used through its default instance, joined to this form's MDI parent and
      ' given the chosen ID.
      frm_DataSourceB.MdiParent = Me.MdiParent
      frm_DataSourceB.Show(lngDataSourceID)
    End If

  End Sub



  Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
    ' Update runs before Fill so that the reload does not discard edits not yet saved.
    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)
    Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
    Me.GridControl1.RefreshDataSource()

  End Sub

  Private Sub btnNew_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
    frm_DataSourceB.MdiParent = Me.MdiParent
    ' Zero is the same value the other handlers treat as no record, used here to open a blank
    ' editor.
    frm_DataSourceB.Show(0)

  End Sub

  ''' <summary>
  ''' Duplicates the focused row as a new row whose name gets " (Copy)" appended, so "Sales" becomes
  ''' "Sales (Copy)".
  ''' </summary>
  Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
    Dim lngDataSourceID As Long
    Dim objRecordset As KARecordset
    Dim objRecordset2 As KARecordset


    lngDataSourceID = nz(Me.GridView1.GetFocusedRowCellValue("DataSourceID"), 0)
    If lngDataSourceID <> 0 Then
      ' Pending edits are saved first so that the copy reads the latest values from the database.
      Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)
      objRecordset2 = New KARecordset
      objRecordset = New KARecordset
      With objRecordset2
        .SQLFrom = "tbl_RptDataSource"
        ' The ID is a Long, so the filter reads, for example, "DataSourceID = 42".
        .SQLWhere = "DataSourceID = " & lngDataSourceID
      End With
      ' The target recordset has no filter and is opened read-write only to append the new row.
      objRecordset.SQLFrom = "tbl_RptDataSource"
      objRecordset2.Open(KARecordset.DataMode.Read)
      objRecordset.Open(KARecordset.DataMode.ReadWrite)

      ' If the source row is not found, nothing is added and the grid is simply reloaded.
      If Not objRecordset2.EOF Then
        objRecordset.AddNew()

        ' Each column is copied only when it is not DBNull, so null columns are left unset on the
        ' new row; DataSourceID is not among the copied columns.
        If Not IsDBNull(objRecordset2.GetField("DataSourceName")) Then
          objRecordset("DataSourceName") = objRecordset2.GetField("DataSourceName").ToString & " (Copy)"
        End If
        If Not IsDBNull(objRecordset2.GetField("DataSourceType")) Then
          objRecordset("DataSourceType") = objRecordset2.GetField("DataSourceType").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("DSN")) Then
          objRecordset("DSN") = objRecordset2.GetField("DSN").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("DataSourceFile")) Then
          objRecordset("DataSourceFile") = objRecordset2.GetField("DataSourceFile").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("TableQueryView")) Then
          objRecordset("TableQueryView") = objRecordset2.GetField("TableQueryView").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("ConnectionString")) Then
          objRecordset("ConnectionString") = objRecordset2.GetField("ConnectionString").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("UserName")) Then
          objRecordset("UserName") = objRecordset2.GetField("UserName").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("Password")) Then
          objRecordset("Password") = objRecordset2.GetField("Password").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("QBType")) Then
          objRecordset("QBType") = objRecordset2.GetField("QBType").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("QBConnection")) Then
          objRecordset("QBConnection") = objRecordset2.GetField("QBConnection").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("QBSQL")) Then
          objRecordset("QBSQL") = objRecordset2.GetField("QBSQL").ToString
        End If
        If Not IsDBNull(objRecordset2.GetField("QBLayout")) Then
          objRecordset("QBLayout") = objRecordset2.GetField("QBLayout").ToString
        End If

        objRecordset.Update()
      End If
      objRecordset.Close()
      objRecordset2.Close()

      objRecordset = Nothing
      objRecordset2 = Nothing
      ' The new row was written outside the dataset, so the grid shows it only after this refill.
      Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
      Me.GridControl1.RefreshDataSource()
    End If

  End Sub

  Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
    Try
      ' The URL is a preference value followed by a fixed page path. Any failure to start it is
      ' shown in a box titled "Not Available".
      Process.Start(GetEvraVanPref("Online Help", "") & "database-reporting-software")
    Catch
      sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")
    End Try

  End Sub

  ''' <summary>
  ''' Does the same as the edit button.
  ''' </summary>
  Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick

    Dim lngDataSourceID As Long
    lngDataSourceID = nz(Me.GridView1.GetFocusedRowCellValue("DataSourceID"), 0)
    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)

    If lngDataSourceID <> 0 Then
      frm_DataSourceB.MdiParent = Me.MdiParent
      frm_DataSourceB.Show(lngDataSourceID)
    End If

  End Sub

 
#Region "Data Source File options"
  ''' <summary>
  ''' Requires a non-empty PDC preference and a confirmation, then adds one data source per table
  ''' name that GetPDCTables returns.
  ''' </summary>
  Private Sub btnAutoLoadPDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoLoadPDC.Click
    ' Any error jumps to L0 and is reported there, and rows added before the error stay in the
    ' table.
    On Error GoTo L0
    Dim strPDC As String = GetPref("PDC", "")
    Dim strTable As String
    Dim arrPDCList As New ArrayList

    If strPDC = "" Then
      sfp_msgbox("No Primary Data Connection defined", MsgBoxStyle.Critical, "WARNING")
      Exit Sub
    End If

    If MsgBox("Are you sure you want to add data sources from the PDC?", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then Exit Sub

    arrPDCList = GetPDCTables()

    For Each strTable In arrPDCList
      AddPDCDataSource(strTable)
    Next
    MsgBox("Data Sources added", MsgBoxStyle.Exclamation, "Completed")

    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)
    Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
    Me.GridControl1.RefreshDataSource()

    Exit Sub

L0:
    sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-AutoLoadPDC")
  End Sub

  ''' <summary>
  ''' Adds a row of type "PDC" whose name and TableQueryView are both the given table name, for
  ''' example "Orders" for both, but only if no row already has that name.
  ''' </summary>
  Private Function AddPDCDataSource(ByVal DataSourceName As String)
    Dim objRecordset As New KARecordset

    With objRecordset
      .SQLFrom = "tbl_RptDataSource"
      ' Single quotes are doubled, so Cust'List is matched as 'Cust''List'.
      .SQLWhere = "DataSourceName = '" & Replace(DataSourceName, "'", "''") & "'"
      .Open(KARecordset.DataMode.ReadWrite)

      If .EOF Then
        .AddNew()
        !DataSourceName = DataSourceName
        !DataSourceType = "PDC"
        !TableQueryView = DataSourceName
        .Update()
      End If

    End With

    objRecordset.Close()
    ' Always returns Nothing, and the caller ignores the result.
    Return Nothing

  End Function
#End Region

#Region "Secondary Data Source File options"
  ''' <summary>
  ''' Does the same as the PDC button, but uses the SDC preference and GetSDCTables.
  ''' </summary>
  Private Sub btnAutoLoadSDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoLoadSDC.Click
    On Error GoTo L0
    Dim strPDC As String = GetPref("SDC", "")
    Dim strTable As String
    Dim arrPDCList As New ArrayList

    If strPDC = "" Then
      sfp_msgbox("No Secondary Data Connection defined", MsgBoxStyle.Critical, "WARNING")
      Exit Sub
    End If

    If MsgBox("Are you sure you want to add data sources from the SDC?", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then Exit Sub

    arrPDCList = GetSDCTables()

    For Each strTable In arrPDCList
      AddSDCDataSource(strTable)
    Next
    MsgBox("Data Sources added", MsgBoxStyle.Exclamation, "Completed")

    Me.tbl_RptDataSourceTableAdapter.Update(Me.DataSet1.tbl_RptDataSource)
    Me.tbl_RptDataSourceTableAdapter.Fill(Me.DataSet1.tbl_RptDataSource)
    Me.GridControl1.RefreshDataSource()

    Exit Sub

L0:
    sfp_msgbox(Err.Description, MsgBoxStyle.Critical, "ERROR-AutoLoadSDC")

  End Sub

  ''' <summary>
  ''' Matches by name alone, so a name already present from either connection is skipped, whatever
  ''' its type.
  ''' </summary>
  Private Function AddSDCDataSource(ByVal DataSourceName As String)
    Dim objRecordset As New KARecordset

    With objRecordset
      .SQLFrom = "tbl_RptDataSource"
      .SQLWhere = "DataSourceName = '" & Replace(DataSourceName, "'", "''") & "'"
      .Open(KARecordset.DataMode.ReadWrite)

      If .EOF Then
        .AddNew()
        !DataSourceName = DataSourceName
        !DataSourceType = "SDC"
        !TableQueryView = DataSourceName
        .Update()
      End If

    End With

    objRecordset.Close()
    Return Nothing

  End Function
#End Region

End Class
