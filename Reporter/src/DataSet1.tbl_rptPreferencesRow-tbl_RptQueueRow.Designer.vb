Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_rptPreferencesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefData() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.PrefDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrefData' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrefList() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.PrefListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrefList' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.PrefListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_rptPreferences.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'tbl_rptPreferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_rptPreferences.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefCategoryNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.PrefCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefCategoryNull()
            Me(Me.tabletbl_rptPreferences.PrefCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefNameNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.PrefNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefNameNull()
            Me(Me.tabletbl_rptPreferences.PrefNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefUserNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.PrefUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefUserNull()
            Me(Me.tabletbl_rptPreferences.PrefUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefDataNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.PrefDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefDataNull()
            Me(Me.tabletbl_rptPreferences.PrefDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefListNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.PrefListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefListNull()
            Me(Me.tabletbl_rptPreferences.PrefListColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tabletbl_rptPreferences.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tabletbl_rptPreferences.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbl_RptQueueRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_RptQueue As tbl_RptQueueDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RptQueue = CType(Me.Table,tbl_RptQueueDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RptDefID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.RptDefIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RptDefID' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.RptDefIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priority() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.PriorityColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Priority' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.PriorityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Format() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.FormatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Format' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.FormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestinationFolder() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.DestinationFolderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestinationFolder' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.DestinationFolderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailTo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.EmailToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailTo' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.EmailToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailCC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.EmailCCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailCC' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.EmailCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailSubject() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.EmailSubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailSubject' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.EmailSubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.EmailMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailMessage' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.EmailMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTimeAdded() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.DateTimeAddedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTimeAdded' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.DateTimeAddedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTimeProcessed() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.DateTimeProcessedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTimeProcessed' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.DateTimeProcessedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.StatusMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatusMessage' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.StatusMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.TypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllDay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.AllDayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllDay' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.AllDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Subject() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.SubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subject' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.SubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Label() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.LabelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Label' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.LabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.ResourceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResourceID' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.ResourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecurrenceInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.RecurrenceInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecurrenceInfo' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.RecurrenceInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReminderInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.ReminderInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReminderInfo' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.ReminderInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueID() As Integer
            Get
                Return CType(Me(Me.tabletbl_RptQueue.UniqueIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_RptQueue.UniqueIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Printer() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.PrinterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Printer' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.PrinterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumCopies() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.NumCopiesColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumCopies' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.NumCopiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeStampFile() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.TimeStampFileColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeStampFile' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.TimeStampFileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FTP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_RptQueue.FTPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTP' in table 'tbl_RptQueue' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_RptQueue.FTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRptDefIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.RptDefIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRptDefIDNull()
            Me(Me.tabletbl_RptQueue.RptDefIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriorityNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.PriorityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriorityNull()
            Me(Me.tabletbl_RptQueue.PriorityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormatNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.FormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormatNull()
            Me(Me.tabletbl_RptQueue.FormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestinationFolderNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.DestinationFolderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestinationFolderNull()
            Me(Me.tabletbl_RptQueue.DestinationFolderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailToNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.EmailToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailToNull()
            Me(Me.tabletbl_RptQueue.EmailToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailCCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.EmailCCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailCCNull()
            Me(Me.tabletbl_RptQueue.EmailCCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailSubjectNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.EmailSubjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailSubjectNull()
            Me(Me.tabletbl_RptQueue.EmailSubjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailMessageNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.EmailMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailMessageNull()
            Me(Me.tabletbl_RptQueue.EmailMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeAddedNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.DateTimeAddedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeAddedNull()
            Me(Me.tabletbl_RptQueue.DateTimeAddedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeProcessedNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.DateTimeProcessedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeProcessedNull()
            Me(Me.tabletbl_RptQueue.DateTimeProcessedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tabletbl_RptQueue.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusMessageNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.StatusMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusMessageNull()
            Me(Me.tabletbl_RptQueue.StatusMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tabletbl_RptQueue.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletbl_RptQueue.StartDateColumn)
        End Function
        
    End Class
    
End Class
