' Stands in for the DevExpress scheduler (DevExpress.XtraScheduler): the storage reads appointments from the rows of
' its data source through the field mappings, checks their reminders on a timer and raises ReminderAlert when one is
' due; the control is a plain day or month list of the appointments where an entry can be added, moved and deleted,
' and the date navigator a month of days that picks its day.
' ReminderInfo: <Reminders><Reminder AlertTime="MM/dd/yyyy HH:mm:ss" TimeBeforeStart="hh:mm:ss" /></Reminders>
' (invariant culture; the program's forms write it in the current one). RecurrenceInfo (this stand-in's form):
' <RecurrenceInfo Type="Hourly|Daily|Weekly|Monthly|Yearly" />.
Imports System.Globalization
Imports System.Xml

Namespace DevExpress.XtraScheduler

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

        Friend ReadOnly Property List As IBindingList
            Get
                Return TryCast(DataSource, IBindingList)
            End Get
        End Property

        ''' <summary>One appointment for each row of the data source.</summary>
        Friend Function Items() As List(Of Appointment)
            Items = New List(Of Appointment)
            If List Is Nothing Then Return Items
            For Each row As Object In List
                Items.Add(New Appointment(Me, row))
            Next
        End Function
    End Class

    ''' <summary>A row of the data source seen through the mappings.</summary>
    Public Class Appointment
        Friend ReadOnly Storage As AppointmentStorage
        Friend ReadOnly Row As Object

        Friend Sub New(ByVal storage As AppointmentStorage, ByVal row As Object)
            Me.Storage = storage : Me.Row = row
        End Sub

        ''' <summary>
        ''' Built anew from the row on each read, so storing into the dictionary never reaches the
        ''' row, unlike DevExpress, where setting a custom field changes the appointment.
        ''' </summary>
        Public ReadOnly Property CustomFields As Dictionary(Of String, Object)
            Get
                Dim d As New Dictionary(Of String, Object)
                For Each m As AppointmentCustomFieldMapping In Storage.CustomFieldMappings
                    d(m.Name) = Field(m.Member)
                Next
                Return d
            End Get
        End Property

        Friend Function Field(ByVal member As String) As Object
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(Row).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(Row))
        End Function

        ''' <summary>Sets the mapped columns (name, value, ...) and commits the row.</summary>
        Friend Sub SetFields(ByVal ParamArray nameValues As Object())
            For i As Integer = 0 To nameValues.Length - 1 Step 2
                Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(Row).Find(nameValues(i), True)
                If p IsNot Nothing Then p.SetValue(Row, If(nameValues(i + 1), DBNull.Value))
            Next
            If TypeOf Row Is IEditableObject Then DirectCast(Row, IEditableObject).EndEdit()
        End Sub

        ''' <summary>
        ''' Friend and read-only here, as are End and Subject, while DevExpress makes an
        ''' appointment's Start, End and Subject public and settable.
        ''' </summary>
        Friend ReadOnly Property Start As Date
            Get
                Return If(IsDate(Field(Storage.Mappings.Start)), CDate(Field(Storage.Mappings.Start)), Date.MinValue)
            End Get
        End Property

        Friend ReadOnly Property [End] As Date
            Get
                Return If(IsDate(Field(Storage.Mappings.End)), CDate(Field(Storage.Mappings.End)), Start)
            End Get
        End Property

        Friend ReadOnly Property Subject As String
            Get
                Return If(TypeOf Field(Storage.Mappings.Subject) Is String, Field(Storage.Mappings.Subject), "")
            End Get
        End Property

        ''' <summary>The reminder kept in ReminderInfo, or Nothing.</summary>
        Friend Function Reminder() As Reminder
            Dim info As Object = Field(Storage.Mappings.ReminderInfo)
            If Not TypeOf info Is String OrElse Trim(info) = "" Then Return Nothing
            Dim doc As New XmlDocument
            doc.LoadXml(info)
            Dim r As XmlElement = doc.SelectSingleNode("//Reminder")
            If r Is Nothing Then Return Nothing
            Dim before As TimeSpan = If(r.HasAttribute("TimeBeforeStart"), TimeSpan.Parse(r.GetAttribute("TimeBeforeStart"), CultureInfo.InvariantCulture), TimeSpan.Zero)
            Dim alert As Date = If(r.HasAttribute("AlertTime"), Scheduler.ParseTime(r.GetAttribute("AlertTime")), Start - before)
            Return New Reminder(Me, alert, before)
        End Function

        ''' <summary>Moves the appointment to start with the recurrence, keeping its length and its reminder's lead time.</summary>
        Friend Sub Move(ByVal start As Date, ByVal recurrence As String)
            Dim r As Reminder = Reminder()
            SetFields(Storage.Mappings.End, start + ([End] - Me.Start), Storage.Mappings.Start, start, Storage.Mappings.RecurrenceInfo, recurrence, Storage.Mappings.ReminderInfo, If(r Is Nothing, Nothing, Scheduler.ReminderXml(start - r.TimeBeforeStart, r.TimeBeforeStart)))
        End Sub

        ''' <summary>The Type of the RecurrenceInfo, or Nothing.</summary>
        Friend Function Recurrence() As String
            Dim info As Object = Field(Storage.Mappings.RecurrenceInfo)
            If Not TypeOf info Is String OrElse Trim(info) = "" Then Return Nothing
            Dim doc As New XmlDocument
            doc.LoadXml(info)
            Return doc.DocumentElement.GetAttribute("Type")
        End Function
    End Class

    Friend Module Scheduler
        Public Const TimeFormat As String = "MM/dd/yyyy HH:mm:ss"

        Function ReminderXml(ByVal alert As Date, ByVal before As TimeSpan) As String
            Return "<Reminders><Reminder AlertTime=""" & alert.ToString(TimeFormat, CultureInfo.InvariantCulture) & """ TimeBeforeStart=""" & before.ToString("c") & """ /></Reminders>"
        End Function

        Function ParseTime(ByVal text As String) As Date
            If Date.TryParseExact(text, TimeFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, ParseTime) Then Return ParseTime
            Return Date.ParseExact(text, TimeFormat, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The first occurrence of the RecurrenceInfo from start that is later than after, or Nothing.</summary>
        Function NextOccurrence(ByVal info As String, ByVal start As Date, ByVal after As Date) As Date?
            Dim doc As New XmlDocument
            doc.LoadXml(info)
            Dim k As Integer = 0
            Dim o As Date = start
            Do While o <= after
                k += 1
                Select Case doc.DocumentElement.GetAttribute("Type")
                    Case "Hourly" : o = start.AddHours(k)
                    Case "Daily" : o = start.AddDays(k)
                    Case "Weekly" : o = start.AddDays(7 * k)
                    Case "Monthly" : o = start.AddMonths(k)
                    Case "Yearly" : o = start.AddYears(k)
                    Case Else : Return Nothing
                End Select
            Loop
            Return o
        End Function
    End Module

    Public Class Reminder
        Public ReadOnly Property Appointment As Appointment
        ''' <summary>
        ''' AlertTime and TimeBeforeStart are Friend here, while DevExpress exposes both as public
        ''' properties of the reminder.
        ''' </summary>
        Friend ReadOnly AlertTime As Date
        Friend ReadOnly TimeBeforeStart As TimeSpan

        Friend Sub New(ByVal appointment As Appointment, ByVal alertTime As Date, ByVal timeBeforeStart As TimeSpan)
            Me.Appointment = appointment : Me.AlertTime = alertTime : Me.TimeBeforeStart = timeBeforeStart
        End Sub

        ''' <summary>
        ''' Clears the reminder in the appointment's row; a recurring appointment's reminder moves on to its next
        ''' occurrence after now.
        ''' </summary>
        Public Sub Dismiss()
            Dim m As AppointmentMappingInfo = Appointment.Storage.Mappings
            Dim rec As Object = Appointment.Field(m.RecurrenceInfo)
            Dim nxt As Date? = Nothing
            If TypeOf rec Is String AndAlso Trim(rec) <> "" Then nxt = NextOccurrence(rec, Appointment.Start, Date.Now + TimeBeforeStart)
            Appointment.SetFields(m.ReminderInfo, If(nxt.HasValue, ReminderXml(nxt.Value - TimeBeforeStart, TimeBeforeStart), Nothing))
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

    ''' <summary>
    ''' Carries no appointments, while DevExpress's arguments list the affected ones in Objects.
    ''' </summary>
    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub PersistentObjectsEventHandler(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
    Public Delegate Sub ReminderEventHandler(ByVal sender As Object, ByVal e As ReminderEventArgs)

    ''' <summary>
    ''' Appointments bound to rows through the mappings. With reminders enabled, the reminders are checked soon after
    ''' initialisation and then every RemindersCheckInterval; the due ones are raised together in ReminderAlert.
    ''' </summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As New AppointmentStorage
        Public Property EnableReminders As Boolean = True
        Public Property RemindersCheckInterval As Integer = 15000
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event ReminderAlert As ReminderEventHandler
        Private WithEvents Timer As New Timer With {.Interval = 1000}

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Timer.Enabled = EnableReminders
        End Sub

        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            Timer.Stop()
            Dim args As New ReminderEventArgs
            For Each a As Appointment In Appointments.Items
                Dim r As Reminder = a.Reminder
                If r IsNot Nothing AndAlso r.AlertTime <= Date.Now Then args.AlertNotifications.Add(New ReminderAlertNotification(r))
            Next
            If args.AlertNotifications.Count > 0 Then RaiseEvent ReminderAlert(Me, args)
            Timer.Interval = RemindersCheckInterval
            Timer.Enabled = EnableReminders
        End Sub

        Friend Sub Saved(ByVal inserted As Boolean, ByVal deleted As Boolean)
            If inserted Then
                RaiseEvent AppointmentsInserted(Me, New PersistentObjectsEventArgs)
            ElseIf deleted Then
                RaiseEvent AppointmentsDeleted(Me, New PersistentObjectsEventArgs)
            Else
                RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs)
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then EnableReminders = False : Timer.Dispose()
            MyBase.Dispose(disposing)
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

    ''' <summary>
    ''' The calendar: the appointments of the day (or month) of Start in a list, and below it a time, a subject and
    ''' Add, Move and Delete, each saved at once through the storage's Appointments events.
    ''' </summary>
    Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public Property Storage As SchedulerStorage
        Friend Event Shown As EventHandler
        Friend ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False}
        Friend ReadOnly ViewKind As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 80}
        Friend ReadOnly At As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM-dd HH:mm", .Width = 140}
        Friend ReadOnly Subject As New TextBox With {.Width = 200}
        Friend ReadOnly Repeat As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 80}
        Private ReadOnly Title As New Label With {.AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}
        Private ReadOnly Prev As New Button With {.AutoSize = True}
        Private ReadOnly Nxt As New Button With {.AutoSize = True}
        Private _start As Date = Today

        Public Sub New()
            List.Columns.Add("Start", 130) : List.Columns.Add("End", 130) : List.Columns.Add("Subject", 300)
            ViewKind.Items.AddRange({"Day", "Month"}) : ViewKind.SelectedIndex = 0
            Repeat.Items.AddRange({"Once", "Hourly", "Daily", "Weekly", "Monthly", "Yearly"}) : Repeat.SelectedIndex = 0
            Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
            top.Controls.AddRange({Prev, Nxt, ViewKind, Title})
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
            bottom.Controls.AddRange({At, Subject, Repeat, Command("Add", AddressOf Add), Command("Move", AddressOf Move), Command("Delete", AddressOf Delete)})
            Controls.AddRange({List, top, bottom})
            AddHandler ViewKind.SelectedIndexChanged, Sub() ShowAppointments()
            AddHandler Prev.Click, Sub() Jump(False)
            AddHandler Nxt.Click, Sub() Jump(True)
            AddHandler List.SelectedIndexChanged, Sub()
                                                      If Selected() Is Nothing Then Return
                                                      At.Value = Selected.Start : Subject.Text = Selected.Subject
                                                      Repeat.SelectedItem = If(Selected.Recurrence, "Once")
                                                  End Sub
        End Sub

        Private Shared Function Command(ByVal text As String, ByVal act As Action) As Button
            Command = New Button With {.Text = text, .AutoSize = True}
            AddHandler Command.Click, Sub() act()
        End Function

        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(ByVal value As Date)
                _start = value.Date
                If At.Value.Date <> _start Then At.Value = _start + DayView.TopRowTime
                ShowAppointments()
            End Set
        End Property

        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property

        Public Sub GoToToday()
            Start = Today
        End Sub

        Private ReadOnly Property First As Date
            Get
                Return If(ViewKind.SelectedIndex = 1, New Date(Start.Year, Start.Month, 1), Start)
            End Get
        End Property

        Private ReadOnly Property Last As Date
            Get
                Return If(ViewKind.SelectedIndex = 1, First.AddMonths(1), First.AddDays(1))
            End Get
        End Property

        Friend Function Appointments() As List(Of Appointment)
            Return If(Storage Is Nothing, New List(Of Appointment), Storage.Appointments.Items.OrderBy(Function(a) a.Start).ToList)
        End Function

        Private Function Selected() As Appointment
            Return If(List.SelectedItems.Count = 0, Nothing, DirectCast(List.SelectedItems(0).Tag, Appointment))
        End Function

        ''' <summary>Lists the appointments that start in the day or month shown.</summary>
        Friend Sub ShowAppointments()
            Title.Text = If(ViewKind.SelectedIndex = 1, Start.ToString("MMMM yyyy"), Start.ToLongDateString)
            Prev.Text = OptionsView.NavigationButtons.PrevCaption : Nxt.Text = OptionsView.NavigationButtons.NextCaption
            List.Items.Clear()
            For Each a As Appointment In Appointments()
                If a.Start >= First And a.Start < Last Then List.Items.Add(New ListViewItem({a.Start.ToString("g"), a.End.ToString("g"), a.Subject}) With {.Tag = a})
            Next
            RaiseEvent Shown(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Goes to the day of the next (or previous) appointment outside the view.</summary>
        Private Sub Jump(ByVal forward As Boolean)
            Dim a As Appointment = If(forward, Appointments.FirstOrDefault(Function(x) x.Start >= Last), Appointments.LastOrDefault(Function(x) x.Start < First))
            If a IsNot Nothing Then Start = a.Start
        End Sub

        ''' <summary>The RecurrenceInfo of the chosen repetition, or Nothing.</summary>
        Private Function RecurrenceXml() As String
            Return If(Repeat.SelectedIndex = 0, Nothing, "<RecurrenceInfo Type=""" & Repeat.Text & """ />")
        End Function

        ''' <summary>Adds an entry at the chosen time and repetition, one time scale long, reminded at its start.</summary>
        Friend Sub Add()
            Dim m As AppointmentMappingInfo = Storage.Appointments.Mappings
            Dim a As New Appointment(Storage.Appointments, Storage.Appointments.List.AddNew)
            a.SetFields(m.Start, At.Value, m.End, At.Value + DayView.TimeScale, m.Subject, Subject.Text, m.ReminderInfo, ReminderXml(At.Value, TimeSpan.Zero), m.RecurrenceInfo, RecurrenceXml)
            Storage.Saved(True, False)
            Start = At.Value
        End Sub

        Friend Sub Move()
            If Selected() Is Nothing Then Return
            Selected.Move(At.Value, RecurrenceXml)
            Storage.Saved(False, False)
            Start = At.Value
        End Sub

        Friend Sub Delete()
            If Selected() Is Nothing Then Return
            Storage.Appointments.List.Remove(Selected.Row)
            Storage.Saved(False, True)
            ShowAppointments()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Storage IsNot Nothing AndAlso Storage.Appointments.List IsNot Nothing Then AddHandler Storage.Appointments.List.ListChanged, Sub() ShowAppointments()
        End Sub
    End Class

    ''' <summary>
    ''' A month of days (drawn by itself, as Mono's MonthCalendar leaves the days out): the days with entries are bold,
    ''' the scheduler control's day is marked, and a click on a day moves the scheduler control to it.
    ''' </summary>
    Public Class DateNavigator
        Inherits UserControl
        Implements ISupportInitialize
        Public Property HotDate As Date?
        Private WithEvents _control As SchedulerControl
        Private ReadOnly Title As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly Days As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 7, .RowCount = 7}
        Private Month As Date = New Date(Today.Year, Today.Month, 1)

        Public Sub New()
            BackColor = SystemColors.Window
            Dim prev As New Button With {.Text = "<", .Dock = DockStyle.Left, .Width = 24}
            Dim nxt As New Button With {.Text = ">", .Dock = DockStyle.Right, .Width = 24}
            AddHandler prev.Click, Sub() ShowMonth(Month.AddMonths(-1))
            AddHandler nxt.Click, Sub() ShowMonth(Month.AddMonths(1))
            Title.Controls.AddRange({prev, nxt})
            For i As Integer = 0 To 6
                Days.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 1)) : Days.RowStyles.Add(New RowStyle(SizeType.Percent, 1))
            Next
            For i As Integer = 0 To 48
                Dim day As New Label With {.Dock = DockStyle.Fill, .Margin = Padding.Empty, .TextAlign = ContentAlignment.MiddleCenter}
                If i < 7 Then day.Text = CultureInfo.CurrentCulture.DateTimeFormat.ShortestDayNames((i + FirstDay) Mod 7)
                AddHandler day.Click, Sub() If day.Tag IsNot Nothing AndAlso _control IsNot Nothing Then _control.Start = day.Tag
                Days.Controls.Add(day)
            Next
            Controls.AddRange({Days, Title})
            ShowMonth(Month)
        End Sub

        Private ReadOnly Property FirstDay As Integer
            Get
                Return CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
            End Get
        End Property

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _control
            End Get
            Set(ByVal value As SchedulerControl)
                _control = value
            End Set
        End Property

        Private Sub ShowMonth(ByVal month As Date)
            Me.Month = month
            Title.Text = month.ToString("MMMM yyyy")
            Dim busy As New HashSet(Of Date)(If(_control Is Nothing, New List(Of Appointment), _control.Appointments).Select(Function(a) a.Start.Date))
            Dim d As Date = month.AddDays(-((month.DayOfWeek - FirstDay + 7) Mod 7))
            For i As Integer = 7 To 48
                Dim day As Control = Days.Controls(i)
                day.Text = d.Day : day.Tag = d
                day.ForeColor = If(d.Month = month.Month, SystemColors.WindowText, SystemColors.GrayText)
                day.BackColor = If(_control IsNot Nothing AndAlso d = _control.Start, SystemColors.Highlight, SystemColors.Window)
                day.Font = New Font(Font, If(busy.Contains(d), FontStyle.Bold, FontStyle.Regular))
                d = d.AddDays(1)
            Next
        End Sub

        Private Sub Control_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles _control.Shown
            ShowMonth(New Date(_control.Start.Year, _control.Start.Month, 1))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
