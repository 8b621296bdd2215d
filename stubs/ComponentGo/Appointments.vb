' Stand-in for the ComponentGo.Calendars library (appointments, resources, event arguments, enums):
' only the members that the program calls. The control itself is in DailyCalendar.vb.
Imports System.ComponentModel

Namespace ComponentGo.Calendars

    <Flags> Public Enum HoursResolutions
        Half = 2048
    End Enum

    <Flags> Public Enum BehaviorOptions
        None = 0
    End Enum

    <Flags> Public Enum FreeDays
        None = 0
    End Enum

    Public Enum ToolTipMode
        None = 0
        Standard = 1
    End Enum

    <Flags> Public Enum DaysOfWeek
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    Public Enum ProposalDbAction
        None = 0
        ReqAdd = 1
        ReqUpdate = 2
        ReqDel = 3
    End Enum

    Public Enum AppointmentChangeReason
        None = 0
        Move = 8
        Stretch = 9
    End Enum

    Public Enum RecurrenceQuery
        CanRecur = 0
    End Enum

    ''' <summary>Imported by the scheduler; none of its members are used.</summary>
    Public NotInheritable Class DateTimeInfo
        Private Sub New()
        End Sub
    End Class

    ''' <summary>Repeat rule of an appointment. The program cancels every recurrence query, so it holds no rule.</summary>
    Public Class Recurrence
        Public Sub CopyTo(ByVal target As Recurrence)
        End Sub
    End Class

    Public Class Appointment
        Private _start As Date = Date.Today
        Private _duration As TimeSpan = TimeSpan.Zero
        Private _text As String = ""
        Private _resourceIndex As Integer
        Private _selected As Boolean
        Private _backColor As Color = Color.White
        Private _foreColor As Color = Color.Black
        Private _busyColor As Color = Color.Blue
        Friend Owner As AppointmentCollection

        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property IsRecurring As Boolean
        Public Property Recurrence As New Recurrence

        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(ByVal value As Date)
                _start = value
                Changed(True)
            End Set
        End Property

        Public Property [End] As Date
            Get
                Return _start.Add(_duration)
            End Get
            Set(ByVal value As Date)
                _duration = value.Subtract(_start)
                If _duration < TimeSpan.Zero Then _duration = TimeSpan.Zero
                Changed(True)
            End Set
        End Property

        Public Property Duration As TimeSpan
            Get
                Return _duration
            End Get
            Set(ByVal value As TimeSpan)
                _duration = If(value < TimeSpan.Zero, TimeSpan.Zero, value)
                Changed(True)
            End Set
        End Property

        Public ReadOnly Property DateBegin As Date
            Get
                Return _start
            End Get
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                Changed(False)
            End Set
        End Property

        Public Property ResourceIndex As Integer
            Get
                Return _resourceIndex
            End Get
            Set(ByVal value As Integer)
                _resourceIndex = value
                Changed(True)
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(ByVal value As Boolean)
                If _selected = value Then Return
                _selected = value
                Changed(False)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                Changed(False)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                Changed(False)
            End Set
        End Property

        Public Property BusyColor As Color
            Get
                Return _busyColor
            End Get
            Set(ByVal value As Color)
                _busyColor = value
                Changed(False)
            End Set
        End Property

        Public Function Clone() As Object
            Dim c As Appointment = CType(MemberwiseClone(), Appointment)
            c.Owner = Nothing
            c.Recurrence = New Recurrence
            Recurrence.CopyTo(c.Recurrence)
            Return c
        End Function

        Private Sub Changed(ByVal placement As Boolean)
            If Owner IsNot Nothing Then Owner.ItemChanged(placement)
        End Sub
    End Class

    ''' <summary>The calendar's appointments, with an index by day built when first needed after a change,
    ''' so that painting and hit tests look only at the visible days.</summary>
    Public Class AppointmentCollection
        Implements IEnumerable(Of Appointment)

        Private ReadOnly _items As New List(Of Appointment)
        Private _byDay As Dictionary(Of Date, List(Of Appointment))
        Friend ReadOnly Calendar As RootCalendar

        Friend Sub New(ByVal owner As RootCalendar)
            Calendar = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Appointment
            Get
                Return _items(index)
            End Get
        End Property

        Public Function Add(ByVal appointment As Appointment) As Integer
            If appointment.Owner IsNot Nothing AndAlso appointment.Owner IsNot Me Then appointment.Owner.Remove(appointment)
            If appointment.Owner Is Me Then Return _items.IndexOf(appointment)
            appointment.Owner = Me
            _items.Add(appointment)
            ItemChanged(True)
            Return _items.Count - 1
        End Function

        Public Sub Remove(ByVal appointment As Appointment)
            If appointment Is Nothing OrElse Not _items.Remove(appointment) Then Return
            appointment.Owner = Nothing
            ItemChanged(True)
        End Sub

        Public Sub Clear()
            For Each a As Appointment In _items
                a.Owner = Nothing
            Next
            _items.Clear()
            ItemChanged(True)
        End Sub

        Public ReadOnly Property SelectedCount As Integer
            Get
                Dim n As Integer = 0
                For Each a As Appointment In _items
                    If a.Selected Then n += 1
                Next
                Return n
            End Get
        End Property

        Public ReadOnly Property FirstSelected As Appointment
            Get
                For Each a As Appointment In _items
                    If a.Selected Then Return a
                Next
                Return Nothing
            End Get
        End Property

        Friend Sub ItemChanged(ByVal placement As Boolean)
            If placement Then _byDay = Nothing
            If Calendar IsNot Nothing Then Calendar.AppointmentsChanged()
        End Sub

        ''' <summary>The appointments that touch the given day.</summary>
        Friend Function OnDay(ByVal day As Date) As List(Of Appointment)
            If _byDay Is Nothing Then
                _byDay = New Dictionary(Of Date, List(Of Appointment))
                For Each a As Appointment In _items
                    Dim d As Date = a.Start.Date
                    Dim last As Date = If(a.Duration > TimeSpan.Zero, a.End.AddTicks(-1).Date, d)
                    If last > d.AddDays(366) Then last = d.AddDays(366)
                    Do While d <= last
                        Dim l As List(Of Appointment) = Nothing
                        If Not _byDay.TryGetValue(d, l) Then
                            l = New List(Of Appointment)
                            _byDay.Add(d, l)
                        End If
                        l.Add(a)
                        d = d.AddDays(1)
                    Loop
                Next
            End If
            Dim found As List(Of Appointment) = Nothing
            If _byDay.TryGetValue(day.Date, found) Then Return found
            Return New List(Of Appointment)
        End Function

        ' Walks by position, so that an Add or Remove made inside a For Each loop does not stop it.
        Public Iterator Function GetEnumerator() As IEnumerator(Of Appointment) Implements IEnumerable(Of Appointment).GetEnumerator
            Dim i As Integer = 0
            Do While i < _items.Count
                Yield _items(i)
                i += 1
            Loop
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Resource
        Private _visible As Boolean = True
        Private _text As String = ""
        Private _imageIndex As Integer = -1
        Friend Owner As ResourceCollection

        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                If Owner IsNot Nothing Then Owner.Calendar.ResourcesChanged()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(ByVal value As Integer)
                _imageIndex = value
                If Owner IsNot Nothing Then Owner.Calendar.ResourcesChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.Calendar.ResourcesChanged()
            End Set
        End Property

        ''' <summary>Position in the calendar's Resources (the number that Appointment.ResourceIndex names); -1 when not added.</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class ResourceCollection
        Implements IEnumerable(Of Resource)

        Private ReadOnly _items As New List(Of Resource)
        Friend ReadOnly Calendar As RootCalendar

        Friend Sub New(ByVal owner As RootCalendar)
            Calendar = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Resource
            Get
                Return _items(index)
            End Get
        End Property

        Public Function Add(ByVal resource As Resource) As Integer
            resource.Owner = Me
            _items.Add(resource)
            Calendar.ResourcesChanged()
            Return _items.Count - 1
        End Function

        Public Sub Clear()
            For Each r As Resource In _items
                r.Owner = Nothing
            Next
            _items.Clear()
            Calendar.ResourcesChanged()
        End Sub

        Friend Function IndexOf(ByVal resource As Resource) As Integer
            Return _items.IndexOf(resource)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Resource) Implements IEnumerable(Of Resource).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public Sub New(ByVal appointment As Appointment, ByVal reason As AppointmentChangeReason, ByVal proposalDbAction As ProposalDbAction)
            Me.Appointment = appointment
            Me.Reason = reason
            Me.ProposalDbAction = proposalDbAction
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Reason As AppointmentChangeReason
        Public ReadOnly Property ProposalDbAction As ProposalDbAction
    End Class

    Public Class AppointmentClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(ByVal appointment As Appointment, ByVal e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
    End Class

    Public Class DateTimeClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(ByVal dateTime As Date, ByVal resourceIndex As Integer, ByVal e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.DateTime = dateTime
            Me.ResourceIndex = resourceIndex
        End Sub
        Public ReadOnly Property DateTime As Date
        Public ReadOnly Property ResourceIndex As Integer
    End Class

    Public Class ResourceClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(ByVal resourceIndex As Integer, ByVal e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.ResourceIndex = resourceIndex
        End Sub
        Public ReadOnly Property ResourceIndex As Integer
    End Class

    Public Class DeleteEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class RecurrenceQueryEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal appointment As Appointment, ByVal query As RecurrenceQuery)
            Me.Appointment = appointment
            Me.Query = query
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Query As RecurrenceQuery
    End Class

End Namespace
