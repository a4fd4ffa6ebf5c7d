''' <summary>
''' Loads the preference rows for the value getarg derives from My.User.Name, shows them in a card
''' view for editing and saves them on close. The combo box editor's choices come from the focused
''' row's comma-separated PrefList. New rows are stamped with the same user value. The help button
''' opens a web page.
''' </summary>
Public Class frm_Preferences
    Private Sub frm_Preferences_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' These commit any pending cell edit into the data row first; without them the last edit
        ' would not reach the DataSet before Update writes it back.
        CardView1.PostEditor()
        CardView1.UpdateCurrentRow()
        Me.tbl_rptPreferencesTableAdapter.Update(Me.DataSet1.tbl_rptPreferences)


    End Sub

 
    Private Sub frm_Preferences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tbl_rptPreferencesTableAdapter.Fill(Me.DataSet1.tbl_rptPreferences, getarg(My.User.Name, 2, "\"))
     
    End Sub


    Private Sub CardView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles CardView1.FocusedRowChanged

        ' A null PrefList clears the choices so the previous row's options do not linger.
        If Not IsDBNull(CardView1.GetFocusedRowCellValue("PrefList")) Then
            Dim v = Split(CardView1.GetFocusedRowCellValue("PrefList"), ",")
            RepositoryItemComboBox1.Items.Clear()
            RepositoryItemComboBox1.Items.AddRange(v)
        Else
            RepositoryItemComboBox1.Items.Clear()

        End If

    End Sub

    Private Sub CardView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles CardView1.InitNewRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        ' Using the same value as the Fill filter makes the new row load again next time.
        view.SetRowCellValue(e.RowHandle, view.Columns("PrefUser"), getarg(My.User.Name, 2, "\"))
    End Sub
    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        Try

            Dim hp As String = "Online Help"
            ' The URL is the stored Online Help preference with "reports-tools" appended; any
            ' failure is shown as a message instead of being raised.
            System.Diagnostics.Process.Start(GetEvraVanPref(hp, "") & "reports-tools")
        Catch
            sfp_msgbox(Err.Description, MsgBoxStyle.OkOnly, "Not Available")

        End Try
    End Sub
End Class
