' A plain DevExpress form with its real designer code: editors bound through EditValue to DataSet1.
Public Class EditorTests
    <Fact>
    Public Sub ParameterFormEditsItsRowThroughBoundEditors()
        TestDb.Fresh()
        AddRow("tbl_RptParam", "ParamName", "Region", "List", "North")
        Dim id As Integer = CInt(dlookup("ParamID", "tbl_RptParam", "ParamName = 'Region'"))
        Using f As New frm_Parameter
            f.Show(id)
            Assert.Same(f.DataSet1, f.TblParamBindingSource.DataSource)
            Assert.Equal("Region", f.ParamNameTextEdit.EditValue)
            Assert.Equal(id, CInt(f.ParamIDSpinEdit.EditValue))
            Assert.True(f.ListMemoEdit.Focus())
            f.ListMemoEdit.Text = "North,South"
            f.ParamNameTextEdit.Focus()
            f.Close()
        End Using
        Assert.Equal("North,South", dlookup("List", "tbl_RptParam", "ParamID = " & id))
    End Sub

    ''' <summary>The queue entry takes the time changed in its time editor, or the date changed in its date editor,
    ''' though both editors are bound to StartDate.</summary>
    <Fact>
    Public Sub QueueEntryKeepsTheChangedTimeOrDate()
        TestDb.Fresh()
        Dim start As Date = Today.AddDays(2).AddHours(10)
        AddRow("tbl_RptQueue", "StartDate", start, "EndDate", start)
        Dim id As Integer = dmax("UniqueID", "tbl_RptQueue")
        For Each changed As Date In {start.AddMinutes(30), start.AddDays(1).AddMinutes(30)}
            frm_EditQueueDetail_Globals._RptQueueID = id
            Using f As New frm_EditQueueDetail
                f.Show()
                Dim ed As Windows.Forms.DateTimePicker = If(changed.Date = start.Date, f.zStartTime, CType(f.zStartDate, Windows.Forms.DateTimePicker))
                ed.Focus()
                ed.Value = changed
                f.Close()
            End Using
            Assert.Equal(changed, CDate(dlookup("StartDate", "tbl_RptQueue", "UniqueID = " & id)))
            Assert.Equal(changed.AddMinutes(5), CDate(dlookup("EndDate", "tbl_RptQueue", "UniqueID = " & id)))
        Next
    End Sub

    ''' <summary>Preferences shows the stored queue start time and keeps it, or the time set in it, and
    ''' adding to the queue in mode 2 starts today at that time.</summary>
    <Fact>
    Public Sub QueueStartTimeIsShownKeptAndUsed()
        TestDb.Fresh()
        SetPref("Queue Start Time", "9:15 PM")
        SetPref("Adding To Queue Mode", 2)
        For Each later As Integer In {0, 30}
            Using f As New frm_PreferencesB
                f.Show()
                Dim picker As Windows.Forms.DateTimePicker = f.Pref_QueueStartTime
                Assert.Equal(CDate("9:15 PM").TimeOfDay, picker.Value.TimeOfDay)
                picker.Focus()
                picker.Value = picker.Value.AddMinutes(later)
                f.Close()
            End Using
        Next
        Using q As New frm_AddQueueDetail
            q.Show(0, 0, 0)
            Assert.Equal(Today.AddHours(21.75), q.zStartDate.DateTime)
        End Using
    End Sub
End Class
