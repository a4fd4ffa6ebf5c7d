' Stands in for the DevExpress scheduler (DevExpress.XtraScheduler): the storage keeps its data source, field
' mappings and reminder settings; the control and date navigator keep their view settings. Reminders,
' appointments from rows and the calendar views come with issue 10 and throw NotImplementedException until then.

Namespace DevExpress.XtraScheduler

    Friend Module Scheduler
        Function Later() As Exception
            Return New NotImplementedException("Scheduler reminders, appointments and calendar views come with issue 10.")
        End Function
    End Module

    Public Class AppointmentCustomFieldMapping
        Public ReadOnly Property Name As String
        Public ReadOnly Property Member As String
        Public Sub New(ByVal name As String, ByVal member As String)
            Me.Name = name : Me.Member = member
        End Sub
    End Class

    ''' <summary>The data source columns of the appointment fields.</summary>
    Public Class AppointmentMappingInfo
        Public Property AllDay As String = ""
        Public Property Description As String = ""
        Public Property [End] As String = ""
        Public Property Label As String = ""
        Public Property Location As String = ""
        Public Property RecurrenceInfo As String = ""
        Public Property ReminderInfo As String = ""
        Public Property ResourceId As String = ""
        Public Property Start As String = ""
        Public Property Status As String = ""
        Public Property Subject As String = ""
        Public Property Type As String = ""
    End Class

    Public Class AppointmentStorage
        Public Property DataSource As Object
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New List(Of AppointmentCustomFieldMapping)
    End Class

    Public Class Appointment
        Public ReadOnly Property CustomFields As New Dictionary(Of String, Object)
    End Class

    Public Class Reminder
        Public ReadOnly Property Appointment As Appointment
        Public Sub New(ByVal appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        ''' <summary>Marks the reminder done in the appointment's row.</summary>
        Public Sub Dismiss()
            Throw Later()
        End Sub
    End Class

    Public Class ReminderAlertNotification
        Public ReadOnly Property Reminder As Reminder
        Public Sub New(ByVal reminder As Reminder)
            Me.Reminder = reminder
        End Sub
    End Class

    Public Class ReminderEventArgs
        Inherits EventArgs
        Public ReadOnly Property AlertNotifications As New List(Of ReminderAlertNotification)
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub PersistentObjectsEventHandler(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
    Public Delegate Sub ReminderEventHandler(ByVal sender As Object, ByVal e As ReminderEventArgs)

    ''' <summary>Appointments bound to rows through the mappings, with reminders checked every interval.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As New AppointmentStorage
        Public Property EnableReminders As Boolean = True
        Public Property RemindersCheckInterval As Integer = 15000
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler

        Public Custom Event ReminderAlert As ReminderEventHandler
            AddHandler(ByVal value As ReminderEventHandler)
                Throw Later()
            End AddHandler
            RemoveHandler(ByVal value As ReminderEventHandler)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As ReminderEventArgs)
            End RaiseEvent
        End Event

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TimeRuler
    End Class

    Public Class DayView
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public Property TimeScale As TimeSpan = TimeSpan.FromMinutes(30)
        Public Property TopRowTime As TimeSpan
    End Class

    Public Class WorkWeekView
        Inherits DayView
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView
        Public ReadOnly Property WorkWeekView As New WorkWeekView
    End Class

    Public Class NavigationButtonOptions
        Public Property NextCaption As String = ""
        Public Property PrevCaption As String = ""
    End Class

    Public Class SchedulerOptionsView
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions
    End Class

    ''' <summary>The calendar showing the storage's appointments from Start.</summary>
    Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public Property Start As Date = Today
        Public Property Storage As SchedulerStorage

        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property

        Public Sub GoToToday()
            Throw Later()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A month calendar that moves its scheduler control to the picked dates.</summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Public Property HotDate As Date?
        Public Property SchedulerControl As SchedulerControl
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
