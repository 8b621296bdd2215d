' Stand-in for ComponentGo.Calendars.DailyCalendar (and its base RootCalendar): a plain day calendar.
' Days side by side, each split into a column per visible resource; time rows down the side;
' appointments drawn as boxes. Click, double-click, drag (move), drag of the bottom edge (stretch),
' the Delete key and a dropped Appointment raise the events the program handles.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace ComponentGo.Calendars

    Public Class RootCalendar
        Inherits Control

        Public Sub New()
            Appointments = New AppointmentCollection(Me)
            Resources = New ResourceCollection(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Appointments As AppointmentCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Resources As ResourceCollection

        Friend Overridable Sub AppointmentsChanged()
            Invalidate()
        End Sub

        Friend Overridable Sub ResourcesChanged()
            Invalidate()
        End Sub
    End Class

    Public Class DailyCalendar
        Inherits RootCalendar

        Private Const SnapMinutes As Integer = 5
        Private Const BusyBarWidth As Integer = 6

        Private _firstDate As Date = Date.Today
        Private _visibleColumns As Integer = 1
        Private _minDate As New Date(1900, 1, 1)
        Private _maxDate As New Date(9998, 12, 31)
        Private _resolution As HoursResolutions = HoursResolutions.Half
        Private ReadOnly _vScroll As New VScrollBar
        Private ReadOnly _hScroll As New HScrollBar
        Private ReadOnly _tip As New ToolTip
        Private _tipFor As Appointment
        Private _syncing As Boolean

        ' Boxes of the visible appointments, worked out when first needed after a change.
        Private _boxes As List(Of KeyValuePair(Of Rectangle, Appointment))

        ' Mouse drag of an appointment.
        Private _dragAppt As Appointment
        Private _dragStretch As Boolean
        Private _dragStarted As Boolean
        Private _dragFrom As Point
        Private _dragOffset As TimeSpan
        Private _dragOldStart As Date
        Private _dragOldEnd As Date
        Private _dragOldResource As Integer
        Private _menuAppt As Appointment

        Public Event AppointmentChanged As EventHandler(Of AppointmentEventArgs)
        Public Event AppointmentClick As EventHandler(Of AppointmentClickEventArgs)
        Public Event DateTimeClick As EventHandler(Of DateTimeClickEventArgs)
        Public Event ResourceClick As EventHandler(Of ResourceClickEventArgs)
        Public Event Deleting As EventHandler(Of DeleteEventArgs)
        Public Event RecurrenceQuery As EventHandler(Of RecurrenceQueryEventArgs)
        Public Event FirstDateChanged As EventHandler
        Public Event VisibleColumnsChanged As EventHandler
        ''' <summary>Handled (with an empty body) by the scheduler; nothing here raises it.</summary>
        Public Event [Default] As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _vScroll.Dock = DockStyle.Right
            _hScroll.Dock = DockStyle.Bottom
            Controls.Add(_vScroll)
            Controls.Add(_hScroll)
            AddHandler _vScroll.ValueChanged, Sub() Relayout()
            AddHandler _hScroll.ValueChanged, AddressOf OnHScroll
            ScrollSetup()
        End Sub

#Region "Properties"
        Public Property SelectedResource As Integer
        Public Property SelectedDateBegin As Date = Date.MinValue
        Public Property AppointmentMenuStrip As ContextMenuStrip
        Public Property ImageList As ImageList
        Public Property ToolTipMode As ToolTipMode = ToolTipMode.Standard
        Public Property AvailableResolutions As HoursResolutions = HoursResolutions.Half
        Public Property BehaviorsOptions As BehaviorOptions
        Public Property CalendarVersion As Integer
        Public Property FreeDay As FreeDays
        Public Property ShowFullDay As Boolean
        Public Property DateLabelFormat As String = ""
        Public Property DaysLabelColor As Color = Color.LightSkyBlue
        Public Property DaysLabelColorSecond As Color = Color.White
        Public Property HoursLabelColor As Color = Color.LightSkyBlue
        Public Property HoursLabelColorSecond As Color = Color.White
        Public Property ResourcesLabelColor As Color = Color.LightCyan
        Public Property ResourcesLabelColorSecond As Color = Color.White
        Public Property WorkHourColor As Color = Color.White
        Public Property WorkHourColorSecond As Color = Color.White
        Public Property FreeHourColor As Color = Color.LightGray
        Public Property LineColor As Color = Color.Gray
        Public Property WorkHourBegin As TimeSpan = New TimeSpan(8, 0, 0)
        Public Property WorkHourEnd As TimeSpan = New TimeSpan(17, 0, 0)

        Public Property HoursResolution As HoursResolutions
            Get
                Return _resolution
            End Get
            Set(ByVal value As HoursResolutions)
                Dim top As TimeSpan = FirstHour
                _resolution = value
                ScrollSetup()
                FirstHour = top
            End Set
        End Property

        Public Property FirstDate As Date
            Get
                Return _firstDate
            End Get
            Set(ByVal value As Date)
                value = value.Date
                If value < _minDate Then value = _minDate
                If value > _maxDate Then value = _maxDate
                If value = _firstDate Then Return
                _firstDate = value
                ScrollSetup()
                Relayout()
                RaiseEvent FirstDateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MinDate As Date
            Get
                Return _minDate
            End Get
            Set(ByVal value As Date)
                _minDate = value.Date
                If _firstDate < _minDate Then FirstDate = _minDate Else ScrollSetup()
            End Set
        End Property

        Public Property MaxDate As Date
            Get
                Return _maxDate
            End Get
            Set(ByVal value As Date)
                _maxDate = value.Date
                If _firstDate > _maxDate Then FirstDate = _maxDate Else ScrollSetup()
            End Set
        End Property

        ''' <summary>Days shown times visible resources.</summary>
        Public Property VisibleColumns As Integer
            Get
                Return _visibleColumns
            End Get
            Set(ByVal value As Integer)
                If value < 1 Then value = 1
                If value = _visibleColumns Then Return
                _visibleColumns = value
                ScrollSetup()
                Relayout()
                RaiseEvent VisibleColumnsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The time of the top row.</summary>
        Public Property FirstHour As TimeSpan
            Get
                Return TimeSpan.FromMinutes(_vScroll.Value * SlotMinutes)
            End Get
            Set(ByVal value As TimeSpan)
                Dim row As Integer = CInt(Math.Floor(value.TotalMinutes / SlotMinutes))
                _vScroll.Value = Math.Max(_vScroll.Minimum, Math.Min(row, Math.Max(_vScroll.Minimum, _vScroll.Maximum - _vScroll.LargeChange + 1)))
            End Set
        End Property
#End Region

#Region "Geometry"
        Private ReadOnly Property SlotMinutes As Integer
            Get
                Return If(_resolution = HoursResolutions.Half, 30, 60)
            End Get
        End Property

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Math.Max(Font.Height + 4, 18)
            End Get
        End Property

        Private ReadOnly Property HourLabelWidth As Integer
            Get
                Return TextRenderer.MeasureText("00:00", Font).Width + 8
            End Get
        End Property

        Private ReadOnly Property DayLabelHeight As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        Private ReadOnly Property ResourceLabelHeight As Integer
            Get
                If Resources.Count = 0 Then Return 0
                Dim h As Integer = Font.Height + 6
                If ImageList IsNot Nothing Then h = Math.Max(h, ImageList.ImageSize.Height + 4)
                Return h
            End Get
        End Property

        Private ReadOnly Property GridTop As Integer
            Get
                Return DayLabelHeight + ResourceLabelHeight
            End Get
        End Property

        Private ReadOnly Property GridArea As Rectangle
            Get
                Dim left As Integer = HourLabelWidth
                Return New Rectangle(left, GridTop, Math.Max(0, ClientSize.Width - _vScroll.Width - left),
                                     Math.Max(0, ClientSize.Height - _hScroll.Height - GridTop))
            End Get
        End Property

        ''' <summary>Indexes (in Resources) of the visible resources; one column 0 when there are none.</summary>
        Private Function VisibleResources() As List(Of Integer)
            Dim l As New List(Of Integer)
            For i As Integer = 0 To Resources.Count - 1
                If Resources(i).Visible Then l.Add(i)
            Next
            If l.Count = 0 Then l.Add(0)
            Return l
        End Function

        Private ReadOnly Property DaysShown As Integer
            Get
                Return Math.Max(1, _visibleColumns \ VisibleResources().Count)
            End Get
        End Property

        Private Function ColumnRect(ByVal column As Integer, ByVal columns As Integer) As Rectangle
            Dim g As Rectangle = GridArea
            Dim x0 As Integer = g.Left + CInt(CLng(g.Width) * column \ columns)
            Dim x1 As Integer = g.Left + CInt(CLng(g.Width) * (column + 1) \ columns)
            Return New Rectangle(x0, g.Top, x1 - x0, g.Height)
        End Function

        Private Function YOf(ByVal minutes As Double) As Integer
            Return GridTop + CInt(Math.Round((minutes / SlotMinutes - _vScroll.Value) * RowHeight))
        End Function

        ''' <summary>Column, day and resource under a point, or False outside the columns.</summary>
        Private Function HitColumn(ByVal pt As Point, ByRef day As Date, ByRef resourceIndex As Integer) As Boolean
            Dim g As Rectangle = GridArea
            If pt.X < g.Left OrElse pt.X >= g.Right OrElse g.Width = 0 Then Return False
            Dim res As List(Of Integer) = VisibleResources()
            Dim columns As Integer = DaysShown * res.Count
            Dim col As Integer = CInt(CLng(pt.X - g.Left) * columns \ g.Width)
            col = Math.Max(0, Math.Min(columns - 1, col))
            day = _firstDate.AddDays(col \ res.Count)
            resourceIndex = res(col Mod res.Count)
            Return True
        End Function

        Private Function MinutesAt(ByVal y As Integer) As Double
            Dim m As Double = ((y - GridTop) / RowHeight + _vScroll.Value) * SlotMinutes
            Return Math.Max(0, Math.Min(24 * 60, m))
        End Function

        Private Sub ScrollSetup()
            If _syncing Then Return
            _syncing = True
            Dim rows As Integer = 24 * 60 \ SlotMinutes
            Dim shown As Integer = Math.Max(1, (ClientSize.Height - _hScroll.Height - GridTop) \ RowHeight)
            _vScroll.Minimum = 0
            _vScroll.Maximum = rows - 1
            _vScroll.LargeChange = Math.Max(1, Math.Min(rows, shown))
            If _vScroll.Value > Math.Max(0, rows - _vScroll.LargeChange) Then _vScroll.Value = Math.Max(0, rows - _vScroll.LargeChange)
            Dim days As Integer = Math.Max(1, CInt(_maxDate.Subtract(_minDate).TotalDays) + 1)
            _hScroll.Minimum = 0
            _hScroll.Maximum = days - 1
            _hScroll.LargeChange = Math.Max(1, Math.Min(days, DaysShown))
            _hScroll.Value = Math.Max(0, Math.Min(days - 1, CInt(_firstDate.Subtract(_minDate).TotalDays)))
            _syncing = False
        End Sub

        Private Sub OnHScroll(ByVal sender As Object, ByVal e As EventArgs)
            If _syncing Then Return
            FirstDate = _minDate.AddDays(_hScroll.Value)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ScrollSetup()
            Relayout()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            ScrollSetup()
            Relayout()
        End Sub

        Private Sub Relayout()
            _boxes = Nothing
            Invalidate()
        End Sub

        Friend Overrides Sub AppointmentsChanged()
            Relayout()
        End Sub

        Friend Overrides Sub ResourcesChanged()
            ScrollSetup()
            Relayout()
        End Sub

        ''' <summary>Boxes of the appointments on the shown days and resources; overlapping ones share their column side by side.</summary>
        Private Function Boxes() As List(Of KeyValuePair(Of Rectangle, Appointment))
            If _boxes IsNot Nothing Then Return _boxes
            _boxes = New List(Of KeyValuePair(Of Rectangle, Appointment))
            Dim res As List(Of Integer) = VisibleResources()
            Dim days As Integer = DaysShown
            Dim columns As Integer = days * res.Count
            For d As Integer = 0 To days - 1
                Dim day As Date = _firstDate.AddDays(d)
                Dim onDay As List(Of Appointment) = Appointments.OnDay(day)
                For r As Integer = 0 To res.Count - 1
                    Dim inColumn As New List(Of Appointment)
                    For Each a As Appointment In onDay
                        If a.ResourceIndex = res(r) OrElse (Resources.Count = 0) Then inColumn.Add(a)
                    Next
                    If inColumn.Count = 0 Then Continue For
                    inColumn.Sort(Function(x, y) x.Start.CompareTo(y.Start))
                    Dim col As Rectangle = ColumnRect(d * res.Count + r, columns)
                    ' Lanes: each appointment takes the first lane free at its start; a group of
                    ' overlapping ones shares the column width among its lanes.
                    Dim group As New List(Of KeyValuePair(Of Appointment, Integer))
                    Dim laneEnds As New List(Of Date)
                    Dim groupEnd As Date = Date.MinValue
                    For Each a As Appointment In inColumn
                        If group.Count > 0 AndAlso a.Start >= groupEnd Then
                            AddGroup(group, laneEnds.Count, col, day)
                            group.Clear()
                            laneEnds.Clear()
                        End If
                        Dim lane As Integer = laneEnds.FindIndex(Function(t) t <= a.Start)
                        If lane < 0 Then
                            lane = laneEnds.Count
                            laneEnds.Add(a.End)
                        Else
                            laneEnds(lane) = a.End
                        End If
                        group.Add(New KeyValuePair(Of Appointment, Integer)(a, lane))
                        If a.End > groupEnd OrElse group.Count = 1 Then groupEnd = If(a.End > a.Start, a.End, a.Start.AddTicks(1))
                    Next
                    AddGroup(group, laneEnds.Count, col, day)
                Next
            Next
            Return _boxes
        End Function

        Private Sub AddGroup(ByVal group As List(Of KeyValuePair(Of Appointment, Integer)), ByVal lanes As Integer, ByVal col As Rectangle, ByVal day As Date)
            Dim w As Integer = Math.Max(1, (col.Width - 4) \ Math.Max(1, lanes))
            For Each p As KeyValuePair(Of Appointment, Integer) In group
                Dim a As Appointment = p.Key
                Dim startMin As Double = Math.Max(0, a.Start.Subtract(day).TotalMinutes)
                Dim endMin As Double = Math.Min(24 * 60, a.End.Subtract(day).TotalMinutes)
                Dim y0 As Integer = YOf(startMin)
                Dim y1 As Integer = Math.Max(YOf(endMin), y0 + 6)
                _boxes.Add(New KeyValuePair(Of Rectangle, Appointment)(New Rectangle(col.Left + 1 + p.Value * w, y0, w - 1, y1 - y0), a))
            Next
        End Sub
#End Region

#Region "Hit tests"
        Public Function HitAppointmentTest(ByVal pt As Point) As Appointment
            If Not GridArea.Contains(pt) Then Return Nothing
            Dim b As List(Of KeyValuePair(Of Rectangle, Appointment)) = Boxes()
            For i As Integer = b.Count - 1 To 0 Step -1
                If b(i).Key.Contains(pt) Then Return b(i).Value
            Next
            Return Nothing
        End Function

        ''' <summary>Index in Resources of the column under the point; -1 outside the columns.</summary>
        Public Function HitResourceTest(ByVal pt As Point) As Integer
            Dim day As Date, res As Integer
            If pt.Y < DayLabelHeight OrElse pt.Y >= ClientSize.Height - _hScroll.Height Then Return -1
            If Not HitColumn(pt, day, res) Then Return -1
            Return res
        End Function

        ''' <summary>Date and time of the row under the point; Date.MinValue outside the grid.</summary>
        Public Function HitDateTimeTest(ByVal pt As Point) As Date
            Dim day As Date, res As Integer
            If Not GridArea.Contains(pt) OrElse Not HitColumn(pt, day, res) Then Return Date.MinValue
            Return day.AddMinutes(Math.Floor(MinutesAt(pt.Y) / SlotMinutes) * SlotMinutes)
        End Function

        Public Sub EnsureVisible(ByVal moment As Date)
            If moment.Date < _firstDate OrElse moment.Date >= _firstDate.AddDays(DaysShown) Then FirstDate = moment.Date
            Dim row As Integer = CInt(Math.Floor(moment.TimeOfDay.TotalMinutes / SlotMinutes))
            If row < _vScroll.Value OrElse row >= _vScroll.Value + _vScroll.LargeChange Then FirstHour = moment.TimeOfDay
        End Sub
#End Region

#Region "Delete"
        ''' <summary>Removes the selected appointments once Deleting is not cancelled, raising AppointmentChanged (ReqDel) for each.</summary>
        Public Function Delete() As Boolean
            If Appointments.SelectedCount = 0 Then Return False
            Dim e As New DeleteEventArgs
            RaiseEvent Deleting(Me, e)
            If e.Cancel Then Return False
            Dim gone As New List(Of Appointment)
            For Each a As Appointment In Appointments
                If a.Selected Then gone.Add(a)
            Next
            For Each a As Appointment In gone
                Appointments.Remove(a)
                RaiseEvent AppointmentChanged(Me, New AppointmentEventArgs(a, AppointmentChangeReason.None, ProposalDbAction.ReqDel))
            Next
            Return gone.Count > 0
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Delete AndAlso Not e.Handled Then
                Delete()
                e.Handled = True
            End If
        End Sub
#End Region

#Region "Mouse"
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            _dragAppt = Nothing
            Dim appt As Appointment = HitAppointmentTest(e.Location)
            If appt IsNot Nothing Then
                If (ModifierKeys And Keys.Control) = 0 AndAlso Not appt.Selected Then ClearSelection()
                appt.Selected = True
                SelectedResource = appt.ResourceIndex
                SelectedDateBegin = Date.MinValue
                MyBase.OnMouseDown(e)
                RaiseEvent AppointmentClick(Me, New AppointmentClickEventArgs(appt, e))
                _menuAppt = If(e.Button = MouseButtons.Right, appt, Nothing)
                ' The program turns AllowDrop off for blocks that must not move.
                If e.Button = MouseButtons.Left AndAlso e.Clicks = 1 AndAlso AllowDrop AndAlso appt.Owner Is Appointments Then
                    Dim box As Rectangle = BoxOf(appt)
                    _dragAppt = appt
                    _dragStretch = e.Y >= box.Bottom - 5
                    _dragStarted = False
                    _dragFrom = e.Location
                    _dragOffset = HitTime(e.Location).Subtract(appt.Start)
                    _dragOldStart = appt.Start
                    _dragOldEnd = appt.End
                    _dragOldResource = appt.ResourceIndex
                End If
                Return
            End If
            _menuAppt = Nothing
            If GridArea.Contains(e.Location) Then
                ClearSelection()
                Dim day As Date, res As Integer
                HitColumn(e.Location, day, res)
                SelectedResource = res
                SelectedDateBegin = HitDateTimeTest(e.Location)
                MyBase.OnMouseDown(e)
                RaiseEvent DateTimeClick(Me, New DateTimeClickEventArgs(SelectedDateBegin, res, e))
                Return
            End If
            MyBase.OnMouseDown(e)
            If Resources.Count > 0 AndAlso e.Y >= DayLabelHeight AndAlso e.Y < GridTop Then
                Dim res As Integer = HitResourceTest(e.Location)
                If res >= 0 Then RaiseEvent ResourceClick(Me, New ResourceClickEventArgs(res, e))
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragAppt IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                If Not _dragStarted Then
                    If Math.Abs(e.X - _dragFrom.X) < SystemInformation.DragSize.Width AndAlso Math.Abs(e.Y - _dragFrom.Y) < SystemInformation.DragSize.Height Then Return
                    _dragStarted = True
                End If
                Dim day As Date, res As Integer
                Dim pt As New Point(Math.Max(GridArea.Left, Math.Min(GridArea.Right - 1, e.X)), e.Y)
                If Not HitColumn(pt, day, res) Then Return
                Dim minutes As Double = MinutesAt(e.Y)
                If _dragStretch Then
                    Dim endAt As Date = _dragAppt.Start.Date.AddMinutes(Snap(minutes))
                    If endAt <= _dragAppt.Start Then endAt = _dragAppt.Start.AddMinutes(SnapMinutes)
                    If endAt <> _dragAppt.End Then _dragAppt.End = endAt
                Else
                    Dim startAt As Date = day.AddMinutes(Snap(minutes - _dragOffset.TotalMinutes))
                    If startAt <> _dragAppt.Start Then _dragAppt.Start = startAt
                    If Resources.Count > 0 AndAlso res <> _dragAppt.ResourceIndex Then _dragAppt.ResourceIndex = res
                End If
                Return
            End If
            Dim over As Appointment = HitAppointmentTest(e.Location)
            If over IsNot Nothing AndAlso e.Y >= BoxOf(over).Bottom - 5 Then
                Cursor = Cursors.SizeNS
            Else
                Cursor = Cursors.Default
            End If
            If over IsNot _tipFor Then
                _tipFor = over
                If ToolTipMode <> ToolTipMode.None Then _tip.SetToolTip(Me, If(over Is Nothing, Nothing, If(String.IsNullOrEmpty(over.ToolTip), over.Text, over.ToolTip)))
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Dim appt As Appointment = _dragAppt
            _dragAppt = Nothing
            MyBase.OnMouseUp(e)
            If appt IsNot Nothing AndAlso _dragStarted Then
                _dragStarted = False
                If appt.Start <> _dragOldStart OrElse appt.End <> _dragOldEnd OrElse appt.ResourceIndex <> _dragOldResource Then
                    Dim reason As AppointmentChangeReason = If(_dragStretch, AppointmentChangeReason.Stretch, AppointmentChangeReason.Move)
                    RaiseEvent AppointmentChanged(Me, New AppointmentEventArgs(appt, reason, ProposalDbAction.ReqUpdate))
                End If
            End If
        End Sub

        ' A right click on a box shows AppointmentMenuStrip instead of the control's ContextMenuStrip.
        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_CONTEXTMENU As Integer = &H7B
            If m.Msg = WM_CONTEXTMENU AndAlso _menuAppt IsNot Nothing AndAlso AppointmentMenuStrip IsNot Nothing Then
                _menuAppt = Nothing
                AppointmentMenuStrip.Show(Me, PointToClient(MousePosition))
                Return
            End If
            MyBase.WndProc(m)
        End Sub

        Private Function HitTime(ByVal pt As Point) As Date
            Dim day As Date, res As Integer
            HitColumn(pt, day, res)
            Return day.AddMinutes(MinutesAt(pt.Y))
        End Function

        Private Function Snap(ByVal minutes As Double) As Double
            Return Math.Max(0, Math.Min(24 * 60, Math.Round(minutes / SnapMinutes) * SnapMinutes))
        End Function

        Private Function BoxOf(ByVal appt As Appointment) As Rectangle
            For Each b As KeyValuePair(Of Rectangle, Appointment) In Boxes()
                If b.Value Is appt Then Return b.Key
            Next
            Return Rectangle.Empty
        End Function

        Private Sub ClearSelection()
            For Each a As Appointment In Appointments
                If a.Selected Then a.Selected = False
            Next
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim v As Integer = _vScroll.Value - Math.Sign(e.Delta) * 2
            _vScroll.Value = Math.Max(0, Math.Min(_vScroll.Maximum - _vScroll.LargeChange + 1, v))
        End Sub
#End Region

#Region "Drag and drop from other controls"
        Protected Overrides Sub OnDragOver(ByVal e As DragEventArgs)
            MyBase.OnDragOver(e)
            If e.Data.GetDataPresent(GetType(Appointment)) AndAlso HitResourceTest(PointToClient(New Point(e.X, e.Y))) >= 0 Then
                e.Effect = If((e.AllowedEffect And DragDropEffects.Move) <> 0, DragDropEffects.Move, e.AllowedEffect And DragDropEffects.Copy)
            End If
        End Sub

        ''' <summary>A dropped Appointment is placed at the drop point and reported as a move that proposes adding it.</summary>
        Protected Overrides Sub OnDragDrop(ByVal e As DragEventArgs)
            MyBase.OnDragDrop(e)
            Dim appt As Appointment = TryCast(e.Data.GetData(GetType(Appointment)), Appointment)
            If appt Is Nothing Then Return
            Dim pt As Point = PointToClient(New Point(e.X, e.Y))
            Dim day As Date, res As Integer
            Dim slot As Date = HitDateTimeTest(pt)
            If slot = Date.MinValue OrElse Not HitColumn(pt, day, res) Then Return
            appt.Start = slot
            appt.ResourceIndex = res
            RaiseEvent AppointmentChanged(Me, New AppointmentEventArgs(appt, AppointmentChangeReason.Move, ProposalDbAction.ReqAdd))
        End Sub
#End Region

#Region "Painting"
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim grid As Rectangle = GridArea
            Dim res As List(Of Integer) = VisibleResources()
            Dim days As Integer = DaysShown
            Dim columns As Integer = days * res.Count
            Dim rowH As Integer = RowHeight
            Dim slot As Integer = SlotMinutes
            Dim rows As Integer = 24 * 60 \ slot
            Using linePen As New Pen(LineColor), textBrush As New SolidBrush(ForeColor)
                ' Time rows: work hours and free hours, alternating with the second colour each slot.
                g.SetClip(grid)
                For r As Integer = _vScroll.Value To rows - 1
                    Dim y As Integer = YOf(r * slot)
                    If y > grid.Bottom Then Exit For
                    Dim t As TimeSpan = TimeSpan.FromMinutes(r * slot)
                    Dim work As Boolean = t >= WorkHourBegin AndAlso t < WorkHourEnd
                    Dim c As Color = If(work, If(r Mod 2 = 0, WorkHourColor, WorkHourColorSecond), FreeHourColor)
                    Using b As New SolidBrush(c)
                        g.FillRectangle(b, grid.Left, y, grid.Width, rowH)
                    End Using
                    g.DrawLine(linePen, grid.Left, y, grid.Right, y)
                Next
                For c As Integer = 0 To columns - 1
                    Dim col As Rectangle = ColumnRect(c, columns)
                    g.DrawLine(linePen, col.Left, grid.Top, col.Left, grid.Bottom)
                Next
                ' Appointments.
                For Each b As KeyValuePair(Of Rectangle, Appointment) In Boxes()
                    DrawAppointment(g, b.Key, b.Value)
                Next
                g.ResetClip()

                ' Hour labels.
                Dim hours As New Rectangle(0, grid.Top, grid.Left, grid.Height)
                FillLabel(g, hours, HoursLabelColor, HoursLabelColorSecond, True)
                g.SetClip(hours)
                For r As Integer = _vScroll.Value To rows - 1
                    Dim y As Integer = YOf(r * slot)
                    If y > grid.Bottom Then Exit For
                    Dim t As TimeSpan = TimeSpan.FromMinutes(r * slot)
                    g.DrawLine(linePen, If(t.Minutes = 0, 0, grid.Left \ 2), y, grid.Left, y)
                    TextRenderer.DrawText(g, t.ToString("hh\:mm"), Font, New Rectangle(2, y, grid.Left - 4, rowH), ForeColor,
                                          TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
                Next
                g.ResetClip()

                ' Day and resource labels.
                Dim fmt As String = If(String.IsNullOrEmpty(DateLabelFormat), "ddd d MMM yyyy", DateLabelFormat)
                For d As Integer = 0 To days - 1
                    Dim left As Rectangle = ColumnRect(d * res.Count, columns)
                    Dim right As Rectangle = ColumnRect(d * res.Count + res.Count - 1, columns)
                    Dim cell As New Rectangle(left.Left, 0, right.Right - left.Left, DayLabelHeight)
                    FillLabel(g, cell, DaysLabelColor, DaysLabelColorSecond, False)
                    g.DrawRectangle(linePen, cell)
                    TextRenderer.DrawText(g, _firstDate.AddDays(d).ToString(fmt), Font, cell, ForeColor,
                                          TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    If Resources.Count = 0 Then Continue For
                    For r As Integer = 0 To res.Count - 1
                        Dim col As Rectangle = ColumnRect(d * res.Count + r, columns)
                        Dim rc As New Rectangle(col.Left, DayLabelHeight, col.Width, ResourceLabelHeight)
                        FillLabel(g, rc, ResourcesLabelColor, ResourcesLabelColorSecond, False)
                        g.DrawRectangle(linePen, rc)
                        Dim item As Resource = Resources(res(r))
                        Dim textRect As Rectangle = rc
                        If ImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < ImageList.Images.Count Then
                            ImageList.Draw(g, rc.Left + 2, rc.Top + (rc.Height - ImageList.ImageSize.Height) \ 2, item.ImageIndex)
                            textRect = New Rectangle(rc.Left + ImageList.ImageSize.Width + 4, rc.Top, Math.Max(0, rc.Width - ImageList.ImageSize.Width - 4), rc.Height)
                        End If
                        TextRenderer.DrawText(g, item.Text, Font, textRect, ForeColor,
                                              TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    Next
                Next
            End Using
        End Sub

        Private Sub FillLabel(ByVal g As Graphics, ByVal r As Rectangle, ByVal c1 As Color, ByVal c2 As Color, ByVal horizontal As Boolean)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New LinearGradientBrush(r, c2, c1, If(horizontal, LinearGradientMode.Horizontal, LinearGradientMode.Vertical))
                g.FillRectangle(b, r)
            End Using
        End Sub

        Private Sub DrawAppointment(ByVal g As Graphics, ByVal r As Rectangle, ByVal a As Appointment)
            Using fill As New SolidBrush(a.BackColor), busy As New SolidBrush(a.BusyColor)
                g.FillRectangle(fill, r)
                g.FillRectangle(busy, r.Left, r.Top, Math.Min(BusyBarWidth, r.Width), r.Height)
            End Using
            Dim textRect As New Rectangle(r.Left + BusyBarWidth + 2, r.Top + 1, Math.Max(0, r.Width - BusyBarWidth - 3), Math.Max(0, r.Height - 2))
            TextRenderer.DrawText(g, a.Text, Font, textRect, a.ForeColor, TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            Using border As New Pen(If(a.Selected, SystemColors.Highlight, Color.Black), If(a.Selected, 3, 1))
                g.DrawRectangle(border, r.Left, r.Top, r.Width - 1, r.Height - 1)
            End Using
        End Sub
#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
