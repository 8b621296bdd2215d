' Stands in for ComponentOne C1Input's C1DateEdit (C1.Win.C1Input): a date box over the Windows Forms DateTimePicker.
' Value is an Object holding a Date (DBNull or Nothing leave the picker's date as it is).
Imports System.ComponentModel

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        DefaultFormat = 0
        ShortDate = 16
        LongDate = 17
    End Enum

    <Flags()> Public Enum DropDownControlButtonFlags
        None = 0
        UpDown = 1
        DropDown = 2
    End Enum

    Public Enum VisualStyle
        Custom = 0
        System = 1
    End Enum

    Public Class UpDownButtonClickEventArgs
        Inherits EventArgs
        Public Property Delta As Integer
        Public Property Done As Boolean
    End Class

    Public Class DateEditCalendar
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property CurrentMonthDisplayOffset As Integer
        Public Property DayNameLength As Integer
        Public Property Font As Font
        Public Property ShowClearButton As Boolean
        Public Property ShowTodayButton As Boolean
    End Class

    Public Class C1DateEdit
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _picker As New DateTimePicker()
        Private _formatType As FormatTypeEnum = FormatTypeEnum.ShortDate
        Private _visualStyle As VisualStyle

        Public Event ValueChanged As EventHandler
        Public Event BeforeDropDownOpen As CancelEventHandler
        Public Event DropDownOpened As EventHandler
        Public Event UpDownButtonClick As EventHandler(Of UpDownButtonClickEventArgs)
        Public Event VisualStyleChanged As EventHandler

        Public Sub New()
            _picker.Dock = DockStyle.Fill
            _picker.Format = DateTimePickerFormat.Short
            Controls.Add(_picker)
            Height = _picker.Height
            AddHandler _picker.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
            AddHandler _picker.TextChanged, Sub(s, e) OnTextChanged(e)
            AddHandler _picker.DropDown, Sub(s, e)
                                             ' A handler that sets Cancel on BeforeDropDownOpen
                                             ' does not stop the picker's calendar from opening
                                             ' here, unlike C1DateEdit, where a cancelled
                                             ' BeforeDropDownOpen keeps the drop-down closed.
                                             RaiseEvent BeforeDropDownOpen(Me, New CancelEventArgs())
                                             RaiseEvent DropDownOpened(Me, e)
                                         End Sub
        End Sub

        Public ReadOnly Property Calendar As New DateEditCalendar()
        ''' <summary>
        ''' VisibleButtons is only stored: the picker always shows its own drop-down button and
        ''' UpDownButtonClick is never raised, unlike C1DateEdit, which shows the buttons these
        ''' flags name.
        ''' </summary>
        Public Property VisibleButtons As DropDownControlButtonFlags = DropDownControlButtonFlags.DropDown

        Public Property Value As Object
            Get
                Return _picker.Value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then Return
                Dim d = CDate(value)
                If d < _picker.MinDate Then d = _picker.MinDate
                If d > _picker.MaxDate Then d = _picker.MaxDate
                _picker.Value = d
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _picker.Text
            End Get
            Set(ByVal value As String)
                Dim d As Date
                If Date.TryParse(value, d) Then Me.Value = d
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Not _picker.Enabled
            End Get
            Set(ByVal value As Boolean)
                _picker.Enabled = Not value
            End Set
        End Property

        Public Property FormatType As FormatTypeEnum
            Get
                Return _formatType
            End Get
            Set(ByVal value As FormatTypeEnum)
                _formatType = value
                _picker.Format = If(value = FormatTypeEnum.LongDate, DateTimePickerFormat.Long, DateTimePickerFormat.Short)
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
            Get
                Return _visualStyle
            End Get
            Set(ByVal value As VisualStyle)
                _visualStyle = value
                RaiseEvent VisualStyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Puts the focus on the date box and raises the drop-down events; the picker has no call to open
        ''' its calendar itself.</summary>
        Public Sub OpenDropDown()
            Dim e As New CancelEventArgs()
            RaiseEvent BeforeDropDownOpen(Me, e)
            If e.Cancel Then Return
            _picker.Focus()
            RaiseEvent DropDownOpened(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
