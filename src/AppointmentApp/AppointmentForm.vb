' Shows web appointment requests from the inetappt table in the SolvaRex dataset. Each request
' gets a status code, an icon and a message from checks against clients, employees, services and
' the schedule. The user picks a client, a service and an employee for the current request. They
' then either drag an Appointment onto the scheduler session or book it at once, which adds a row
' to the session's Appt table, saves it and flags the request deleted. InSub keeps handlers from
' firing while the form changes its own controls, and InsideTimer keeps timer ticks from
' overlapping. Load must fill clients, services and employees before PopulateTable reads them, and
' navigation expects AppState.CurrentSession to exist.
Imports System.Threading.Thread
Imports ClientManagement
Imports ComponentGo.Calendars
Imports DataAccess
Imports Dialogs3
Imports Scheduling3
Imports Scheduling4
Imports ServiceSync
Imports Session
Imports SolvaRex
Imports Utilities

Namespace AppointmentApp
Public Class AppointmentForm


    Public _isLoaded As Boolean = False
    ''' <summary>
    ''' Lets the Activated handler run the position handler only on the first activation, since
    ''' Activated fires every time the form regains focus.
    ''' </summary>
    Private Startup As Boolean = False

    ''' <summary>
    ''' The Appointment built by the one-argument PutAppt and handed to DoDragDrop.
    ''' </summary>
    Private myAppt As Appointment
    ''' <summary>
    ''' Set by FillClient when the current request's date is before today; ChangeUpDown keeps BookIT
    ''' disabled while it is True.
    ''' </summary>
    Private InDateInvalid As Boolean = False
    ''' <summary>
    ''' True while Load, the position handler or a confirmed client overwrite is running, so
    ''' FullNameComboBox_SelectedIndexChanged skips selections made by code and Load skips re-entry.
    ''' </summary>
    Private InSub As Boolean = False
    ''' <summary>
    ''' Guards Timer1_Tick against re-entry, which the modal ConfirmDialog inside the tick could
    ''' otherwise allow.
    ''' </summary>
    Private InsideTimer As Boolean = False

    ''' <summary>
    ''' Adds an ID 0 row with empty text to Client, Service and Employee, so index 0 of each bound
    ''' combo box means no choice; ChangeUpDown and lAssure rely on index 0 being this row.
    ''' </summary>
    Private Sub AddBlank()
        With SolvaRex
            Dim c As SolvaRexDataSet.ClientRow
            c = .Client.NewCertificateRow
            c.Client_ID = 0
            c.FullName = ""
            .Client.AddCertificateRow(c)

            Dim s As SolvaRexDataSet.ServiceRow
            s = .Service.NewServiceRow
            s.Service_ID = 0
            s.Description = ""
            .Service.AddServiceRow(s)

            Dim e As SolvaRexDataSet.EmployeeRow
            e = .Employee.NewEmployeeRow
            e.Emp_ID = 0
            e.Name = "  No Employee Pref"
            .Employee.AddEmployeeRow(e)
        End With
    End Sub
    ''' <summary>
    ''' Finds an employee ID by exact name, doubling single quotes for the DataTable filter syntax,
    ''' and returns 0 when nothing matches. Load cuts stored names to 20 characters, so a longer
    ''' APPT_EMP finds no row and yields 0.
    ''' </summary>
    Private Function lEmpID(ByVal sName As String) As Integer
        Dim res As Integer = 0
        With SolvaRex
            Dim sr() As SolvaRexDataSet.EmployeeRow
            sr = .Employee.Select("Name='" + Replace(sName, "'", "''") + "'")
            If sr.Length > 0 Then
                res = sr(0).Emp_ID
            End If
        End With
        Return res
    End Function
    ''' <summary>
    ''' Rebuilds the display fields and the status of every request not marked Deleted. Status 1
    ''' (error) comes only from a past date and is never lowered to 2 by later checks. Each warning
    ''' appends to StatMsg. Example: a future request with an unknown phone and conflict text "X"
    ''' ends with status 2 and "  New Client-Schedule Conflict (X)-Warning May Not Be Able To
    ''' Process".
    ''' </summary>
    Private Sub PopulateTable()

        With SolvaRex
            Dim sr As SolvaRexDataSet.inetapptRow
            Dim l As String
            For Each sr In .inetappt.Rows
                If sr.RowState <> DataRowState.Deleted Then
                    sr.ApptReqDate = Format(sr.APPT_DATE, "d")
                    sr.FullAddress = sr.APPT_NAME + vbCrLf + sr.ADDRESS + vbCrLf + sr.City.Trim + ", " + sr.STATE + "  " + sr.zip + vbCrLf
                    sr.FullAddress = sr.FullAddress + sr.EMAIL_ADDR + vbCrLf + sr.AREA_CODE1 + "-" + sr.HM_PHONE1 + vbCrLf + sr.AREA_CODE2 + "-" + sr.OTH_PHONE
                    ' Status is reset first so a repeated call after a merge recomputes it from
                    ' scratch.
                    sr.StatValue = 0  '0-SUCCESS, 1-ERROR, 2-WARNING
                    sr.StatMsg = ""
                    'determine employee id
                    sr.EMP_ID = lEmpID(sr.APPT_EMP)
                    If sr.APPT_DATE < Today Then
                        sr.StatValue = 1
                        sr.StatMsg = "Appointment Date Has Passed -"
                    End If
                    'does client exist in database already
                    If LookupClient(sr.Client_ID, sr.AREA_CODE1, sr.HM_PHONE1, sr("ID")).Trim.Length = 0 Then
                        If sr.StatValue <> 1 Then
                            sr.StatValue = 2
                        End If
                        sr.StatMsg = sr.StatMsg + "  New Client-"
                    End If
                    ' The date is written in the current culture's short form and the request
                    ' time is appended. CDate then parses that text with the same culture's
                    ' rules. The length comes from YYlServiceDuration, which defaults to 30 minutes.
                    l = ScheduleService.GetAppointmentConflictText(CDate(Format(sr.APPT_DATE, "d") + " " + sr.APPT_TIME), sr.EMP_ID, CInt(YYlServiceDuration(sr.Service_ID).TotalMinutes), 0)
                    If l.Length > 0 Then
                        If sr.StatValue <> 1 Then
                            sr.StatValue = 2
                        End If
                        sr.StatMsg = sr.StatMsg + "Schedule Conflict (" + l + ")-"
                    End If
                    ' Only the weekday of the requested date is checked, not the time.
                    If ScheduleService.IsDayOff(sr.EMP_ID, CDate(Format(sr.APPT_DATE, "d")).DayOfWeek) Then
                        If sr.StatValue <> 1 Then
                            sr.StatValue = 2
                        End If
                        sr.StatMsg = sr.StatMsg + sr.APPT_EMP + " is OFF That Day-"
                    End If
                    ' Passes a length of 0 here, while CheckTime passes the service duration for
                    ' the same check at booking.
                    If ScheduleService.IsSlotUnavailable(sr.EMP_ID, CDate(Format(sr.APPT_DATE, "d") + " " + sr.APPT_TIME), 0) Then
                        If sr.StatValue <> 1 Then
                            sr.StatValue = 2
                        End If
                        sr.StatMsg = sr.StatMsg + "Use Available List-" + sr.APPT_EMP + " Is Blocked Out-"
                    End If
                    ' Turns the accumulated flags into the final message; status 0 replaces any
                    ' text with a single line.
                    Select Case sr.StatValue
                        Case 0
                            sr.StatMsg = "No conflicts found"
                        Case 1
                            If sr.Service_ID = 0 Then
                                sr.StatMsg = sr.StatMsg + "Service Not Found"
                            Else
                                sr.StatMsg = sr.StatMsg + "Schedule Conflict"
                            End If
                        Case 2
                            sr.StatMsg = sr.StatMsg + "Warning May Not Be Able To Process"
                    End Select
                    ' ImageList2 is indexed by the status code, so it needs at least three images
                    ' in the order success, error, warning. Magenta is keyed out and the bytes are
                    ' stored in the row for the grid.
                    Dim im As Image = ImageList2.Images(sr.StatValue)
                    im = AppointmentUtilities.MakeImageTransparent(im, Color.Magenta)
                    sr.StatImage = AppointmentUtilities.ImageToBytes(im)
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the client list from the database with the blank ID 0 row first, as it is at Load.
    ''' Used after a client may have been added.
    ''' </summary>
    Private Sub PopulateClientTable()
        With SolvaRex
            .Client.Clear()
            Dim c As SolvaRexDataSet.ClientRow
            c = .Client.NewCertificateRow
            c.Client_ID = 0
            c.FullName = ""
            .Client.AddCertificateRow(c)

            .Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM Client", "Client"))
            Dim r As SolvaRexDataSet.ClientRow
            For Each r In .Client.Rows
                If r.IsFnameNull Then
                    r.Fname = ""
                End If
                If r.IsLnameNull Then
                    r.Lname = ""
                End If
                ' Example: Fname "Ann" and Lname "Lee" give "Ann, Lee". A client with both names
                ' null becomes ", ". FillClient selects the combo entry by this exact text.
                r.FullName = r.Fname + ", " + r.Lname
            Next
        End With
    End Sub
    Private Sub AppointmentForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not Startup Then
            Startup = True
            BindingSource1_CurrentItemChanged_1(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Load order matters. The scheduler session must be up first, the blank rows must be added
    ''' before the merges, and employees and services must be loaded before PopulateTable uses them
    ''' to resolve IDs and durations.
    ''' </summary>
    Private Sub AppointmentForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If InSub Then
            Exit Sub
        End If
        InSub = True
        If AppState.CurrentSession Is Nothing Then
            AppState.CurrentSession = New SchedulerForm
            AppState.CurrentSession.Show()
        End If
        ' This wait has no limit and sleeps on the UI thread until the session reports
        ' AutoRefresh. The later waits stop after about 60 seconds.
        Do While AppState.CurrentSession.AutoRefresh = False
            Sleep(1000)
        Loop

        ' Only requests not soft-deleted are loaded. Booking and deleting set deleted=true rather
        ' than removing the row.
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM inetappt WHERE deleted = False", "inetappt"))
        Me.ResetIneAppDataToolStripMenuItem.Visible = AppState.IsExpanded
        AddBlank()
        ' Keys out Color.Transparent on the status picture's starting image; later status images
        ' key out Magenta instead.
        PictureBox2.Image = AppointmentUtilities.MakeImageTransparent(PictureBox2.Image, Color.Transparent)
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM Client", "Client"))

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM Service", "Service"))

        With SolvaRex
            Dim r As SolvaRexDataSet.ClientRow
            For Each r In .Client.Rows
                If r.IsFnameNull Then
                    r.Fname = ""
                End If
                If r.IsLnameNull Then
                    r.Lname = ""
                End If
                r.FullName = r.Fname + ", " + r.Lname
            Next
        End With

        ' Emp_ID is also aliased as RefIndex, which lEmp_ID reads; lEmpID and the employee list read Emp_ID.
        EmpAdapter.SelectCommand.CommandText = "select Emp_ID, Emp_ID as RefIndex,Name,show,Account from Employee order by Name"
        EmpAdapter.Fill(SolvaRex)
        Dim r2 As SolvaRexDataSet.EmployeeRow
        For Each r2 In SolvaRex.Employee.Rows
            ' Names are cut to 20 characters for the employee list, which also affects exact-name
            ' matching in lEmpID.
            If r2.Name.Length > 20 Then
                r2.Name = r2.Name.Substring(0, 20)
            End If
        Next
        PopulateTable()
        If AppState.CurrentSession Is Nothing Then
            AppState.CurrentSession = New SchedulerForm
        End If
        AppState.CurrentSession.Show()
        ' Gives up after 61 one-second sleeps, so Load still finishes if the session never sets
        ' AutoRefresh.
        Dim icnt As Integer = 0
        Do While AppState.CurrentSession.AutoRefresh = False
            icnt = icnt + 1
            If icnt > 60 Then Exit Do
            Sleep(1000)
        Loop

        ' Selects the first request so the position handler fills the editors.
        If BindingNavigator1.Items.Count > 0 Then
            InetapptBindingSource.MoveFirst()
        End If
        InSub = False
    End Sub

    ''' <summary>
    ''' Returns the RefIndex of the employee with the given Emp_ID, or 0 when none exists. Load
    ''' fills RefIndex as an alias of Emp_ID.
    ''' </summary>
    Private Function lEmp_ID(ByVal index As Integer) As Integer
        Dim at() As SolvaRexDataSet.EmployeeRow
        Dim res As Integer = 0
        at = SolvaRex.Employee.Select("Emp_ID=" + CStr(index))
        If at.Length > 0 Then
            res = at(0).RefIndex
        End If
        Return res
    End Function

    ''' <summary>
    ''' A click in the first grid column re-runs the full position handler, refreshing the editors
    ''' and the calendar view for the current row.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles InetapptDataGridView.CellMouseClick
        If e.ColumnIndex = 0 Then
            BindingSource1_CurrentItemChanged_1(Me, New EventArgs)
        End If
        If e.ColumnIndex = 1 Then
        End If

    End Sub
    ''' <summary>
    ''' Returns the service length, or 30 minutes when the ID is 0 or less, unknown, or has a
    ''' duration of 0 or less. Example: a service with duration 45 gives 45 minutes; Service_ID 0
    ''' gives 30.
    ''' </summary>
    Private Function YYlServiceDuration(ByVal Service_ID As Integer) As TimeSpan
        Dim d As New TimeSpan(0, 30, 0)
        If Service_ID > 0 Then
            With SolvaRex
                Dim sr() As SolvaRexDataSet.ServiceRow
                sr = .Service.Select("Service_ID=" + CStr(Service_ID))
                If sr.Length > 0 Then
                    If sr(0).duration > 0 Then
                        d = New TimeSpan(0, sr(0).duration, 0)
                    End If
                End If
            End With
        End If
        Return d
    End Function

    ''' <summary>
    ''' Returns the service description, or an empty string for ID 0 or less or an unknown ID.
    ''' </summary>
    Private Function lServiceDesc(ByVal Service_ID As Integer) As String
        Dim d As String = ""
        If Service_ID > 0 Then
            With SolvaRex
                Dim sr() As SolvaRexDataSet.ServiceRow
                sr = .Service.Select("Service_ID=" + CStr(Service_ID))
                If sr.Length > 0 Then
                    d = sr(0).Description
                End If
            End With
        End If
        Return d
    End Function

    ''' <summary>
    ''' Soft-deletes the request in the database by ID, then drops it from the bound list. The ID is
    ''' read before RemoveCurrent changes the current row.
    ''' </summary>
    Public Sub DeleteCurrentAppointment()
        Dim at As String = "Update inetappt set deleted=true where ID="
        DatabaseHelper.TryExecuteCommand(at + CStr(CInt(Me.InetapptBindingSource.Current("ID"))))
        Me.InetapptBindingSource.RemoveCurrent()
    End Sub

    ''' <summary>
    ''' Starts the drag-to-calendar path. It builds a pink Appointment with Tag -1000 and the
    ''' service length, and fills AppState.SettingsRow with client, service, duration and employee
    ''' from the combo boxes. Unlike the two-argument overload, it sets no ApptDate and does not add
    ''' the row to the Appt table.
    ''' </summary>
    Private Sub PutAppt(ByVal Service_Id As Integer)
        If Me.InetapptBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        AppState.ActiveTheme = Me
        myAppt = New Appointment
        myAppt.Tag = -1000
        myAppt.Duration = YYlServiceDuration(Service_Id)
        myAppt.BackColor = Color.Pink
        myAppt.Text = Me.InetapptBindingSource.Current("APPT_NAME") &
            vbCrLf & lServiceDesc(Service_Id) &
            vbCrLf & Me.InetapptBindingSource.Current("APPT_NOTE1")
        AppState.SettingsRow = AppState.CurrentSession.SolvaRex.Appt.NewApptRow
        AppState.SettingsRow.Client_ID = Me.FullNameComboBox.SelectedValue
        AppState.SettingsRow.Service_ID = Service_Id
        AppState.SettingsRow.duration = myAppt.Duration.TotalMinutes
        AppState.SettingsRow.CreateDate = Now
        AppState.SettingsRow.EditDate = Now
        AppState.SettingsRow.ApptType = "APPT"
        AppState.SettingsRow.Emp_ID = Me.NameComboBox.SelectedValue
        AppState.CurrentSession.BringToFront()
        ' DoDragDrop blocks until the drop finishes or is cancelled; the form is then brought back
        ' in front of the scheduler.
        Me.DoDragDrop(myAppt, DragDropEffects.All)
        Me.BringToFront()
    End Sub

    Private Sub DataGridView1_CellMouseDown1(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles InetapptDataGridView.CellMouseDown
        If e.RowIndex >= 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Matches on Client_ID unless it is 0. Otherwise it tries the area code and phone pairs in
    ''' this order: home, other, third. It returns "" when nothing matches, and callers treat that
    ''' as a new client. A phone match is written to the request whose ID is given.
    ''' </summary>
    Private Function LookupClient(ByVal Client_ID As Integer, ByVal AreaCode As String, ByVal Phone As String, ByVal ID As Integer) As String
        Dim res As String = ""
        Dim sClient As SolvaRexDataSet.ClientRow() = SolvaRex.Client.Select("Client_ID=" + CStr(Client_ID))
        ' The blank row has Client_ID 0 and would match the filter, so ID 0 is excluded and falls
        ' through to the phone search.
        If sClient.Length > 0 And Not Client_ID = 0 Then
            res = sClient(0).FullName
        Else
            ' Quotes are doubled because the values go into DataTable filter strings.
            Dim sArea As String = Replace(AreaCode, "'", "''")
            Dim sPhone As String = Replace(Phone, "'", "''")
            Dim sClientb As SolvaRexDataSet.ClientRow() = SolvaRex.Client.Select("Area1='" + sArea + "' and Phone1='" + sPhone + "'")
            Dim iClient_ID As Integer = 0
            If sClientb.Length > 0 Then
                res = sClientb(0).FullName
                iClient_ID = sClientb(0).Client_ID
            Else
                Dim sClientc As SolvaRexDataSet.ClientRow() = SolvaRex.Client.Select("Area2='" + sArea + "' and Phone2='" + sPhone + "'")
                If sClientc.Length > 0 Then
                    res = sClientc(0).FullName
                    iClient_ID = sClientc(0).Client_ID
                Else
                    Dim sClientd As SolvaRexDataSet.ClientRow() = SolvaRex.Client.Select("Area3='" + sArea + "' and Phone3='" + sPhone + "'")
                    If sClientd.Length > 0 Then
                        res = sClientd(0).FullName
                        iClient_ID = sClientd(0).Client_ID
                    End If
                End If
            End If
            ' The link is saved to the request only for a phone match with a real client ID; a
            ' direct Client_ID match writes nothing.
            If iClient_ID > 0 Then
                DatabaseHelper.TryExecuteCommand("update inetappt set Client_ID=" + CStr(iClient_ID) + ", connected=true where ID=" + CStr(ID))
            End If
        End If
        Return res
    End Function

    ''' <summary>
    ''' CurrentChanged only updates button states; PositionChanged runs the full refresh in
    ''' BindingSource1_CurrentItemChanged_1.
    ''' </summary>
    Private Sub BindingSource1_CurrentItemChanged(sender As Object, e As EventArgs) Handles InetapptBindingSource.CurrentChanged
        ChangeUpDown()
    End Sub
    ''' <summary>
    ''' Sets which actions are allowed. Dragging needs a client and a service, and booking also
    ''' needs an employee and a date that has not passed. Delete and add client need at least one
    ''' request, and add client only when no client is matched. A warning status (2) always allows
    ''' dragging. Any exception, such as a missing current row, leaves the states as they were.
    ''' </summary>
    Private Sub ChangeUpDown()
        Dim st As Boolean
        Try
            st = True
            st = st And FullNameComboBox.SelectedIndex > 0
            st = st And ComboBox1.SelectedIndex > 0
            ' Reads BookIT.Enabled before the next line updates it. Example: with all three chosen
            ' and BookIT off, dragging turns on and booking turns on; the next call then turns
            ' dragging off.
            PictureBox1.Enabled = st And BookIT.Enabled = False
            st = st And NameComboBox.SelectedIndex > 0
            BookIT.Enabled = st And (Not InDateInvalid)
            DelBtn.Enabled = Me.SolvaRex.inetappt.Rows.Count > 0
            btnAddClient.Enabled = Me.FullNameComboBox.SelectedIndex = 0 And Me.SolvaRex.inetappt.Rows.Count > 0
            If Not InetapptBindingSource.Current Is Nothing Then
                If InetapptBindingSource.Current("StatValue") = 2 Then
                    PictureBox1.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Selects the combo entry whose text equals the value. DBNull or blank text selects the blank
    ''' entry at index 0, and text with no match gives FindStringExact's -1, which clears the
    ''' selection.
    ''' </summary>
    Private Sub lAssure(ByVal cb As ComboBox, ByVal sObj As Object)
        Dim res As String = ""
        If Not IsDBNull(sObj) Then
            res = sObj
        End If
        If res.Trim.Length = 0 Then
            cb.SelectedIndex = 0
        Else
            cb.SelectedIndex = cb.FindStringExact(res)
        End If
    End Sub


    ''' <summary>
    ''' Loads the editors from the current request. The client is resolved through LookupClient,
    ''' which may also save a phone match. Then come the status icon, the service and employee
    ''' combos and the past-date flag. The two Try blocks are separate so a failure in the client
    ''' part still lets the rest run.
    ''' </summary>
    Private Sub FillClient()
        Try
            Dim res As Integer = 0
            Dim Phone1 As String = ""
            Dim Phone1b As String = ""
            If Not InetapptBindingSource.Current("Client_ID") Is DBNull.Value Then
                res = InetapptBindingSource.Current("Client_ID")
            End If
            If Not InetapptBindingSource.Current("AREA_CODE1") Is DBNull.Value Then
                Phone1 = InetapptBindingSource.Current("AREA_CODE1")
            End If
            If Not InetapptBindingSource.Current("HM_PHONE1") Is DBNull.Value Then
                Phone1b = InetapptBindingSource.Current("HM_PHONE1")
            End If
            Dim com As String = LookupClient(res, Phone1, Phone1b, InetapptBindingSource.Current("ID"))
            If com.Trim = "" Then
                FullNameComboBox.SelectedIndex = 0
            Else
                FullNameComboBox.SelectedIndex = FullNameComboBox.FindStringExact(com)
            End If
            PictureBox2.Image = ImageList2.Images(InetapptBindingSource.Current("StatValue"))
            PictureBox2.Image = AppointmentUtilities.MakeImageTransparent(PictureBox2.Image, Color.Magenta)
        Catch ex As Exception

        End Try
        Try
            ' Service and employee are matched by their display text in the request, not by ID.
            lAssure(ComboBox1, InetapptBindingSource.Current("Service_Desc"))
            lAssure(NameComboBox, InetapptBindingSource.Current("APPT_EMP"))
            If InetapptBindingSource.Current("APPT_DATE") < Today Then
                InDateInvalid = True
            Else
                InDateInvalid = False
            End If
        Catch ex As Exception
        End Try
        ChangeUpDown()

    End Sub

    ''' <summary>
    ''' Runs on every position change with InSub set, so the combo changes made by FillClient do not
    ''' ask to overwrite the client. It makes sure the scheduler session is shown and waits up to
    ''' about 60 seconds for it.
    ''' </summary>
    Private Sub BindingSource1_CurrentItemChanged_1(sender As Object, e As EventArgs) Handles InetapptBindingSource.PositionChanged
        InSub = True
        If AppState.CurrentSession Is Nothing Then
            AppState.CurrentSession = New SchedulerForm
        End If
        AppState.CurrentSession.Show()
        Dim icnt As Integer = 0
        Do While AppState.CurrentSession.AutoRefresh = False
            icnt = icnt + 1
            If icnt > 60 Then Exit Do
            Sleep(1000)
        Loop
        FillClient()
        If (InDateInvalid) Then
        Else
            ApptError.Text = ""
        End If
        Try
            If InetapptBindingSource.Current("APPT_DATE") >= Today Then
                ' For requests today or later, scrolls the calendar to the date and makes two
                ' hours either side visible. Example: a 10:00 request makes 8:00 through 12:00
                ' visible.
                AppState.CurrentSession.Calendar.FirstDate = InetapptBindingSource.Current("APPT_DATE")
                AppState.CurrentSession.Calendar.EnsureVisible(CDate(Format(InetapptBindingSource.Current("APPT_DATE"), "d") & " " & InetapptBindingSource.Current("APPT_TIME")).AddHours(-2))
                AppState.CurrentSession.Calendar.EnsureVisible(CDate(Format(InetapptBindingSource.Current("APPT_DATE"), "d") & " " & InetapptBindingSource.Current("APPT_TIME")).AddHours(2))
            End If
        Catch ex As Exception
        End Try
        ChangeUpDown()
        InSub = False

    End Sub
    Private Sub CSVWebFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CSVWebFileToolStripMenuItem.Click
        ' Yes is the only answer that imports; the default button is the third one, Cancel.
        If MsgBox("Reimporting this could cause double entrys of an appointment. Are you sure you want to import this csv file?", vbCritical + vbYesNoCancel + vbDefaultButton3, "WARNING CSV WEB FILE IMPORT!!!!") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Dim checkupdate As New SyncClient("", "", "", "")
            Call checkupdate.SyncRecords()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The second drag handle is gated by PictureBox1's enabled state, so both handles follow the
    ''' same ChangeUpDown rules.
    ''' </summary>
    Private Sub PictureBox1_MouseDown_1(sender As Object, e As MouseEventArgs) Handles DragBox1.MouseDown
        If PictureBox1.Enabled = False Then
            Exit Sub
        End If

        PutAppt(ComboBox1.SelectedValue)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles TopPanel.Paint

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each tick syncs, reloads requests and recomputes statuses. Errors in that part are
    ''' swallowed, so InsideTimer is still reset at the end.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'this should just get any new appointments
        If InsideTimer Then
            Exit Sub
        End If
        InsideTimer = True
        Try
            Dim waiting As Integer = AppointmentUtilities.SyncAppointments()
            SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM inetappt WHERE deleted = False", "inetappt"))

            PopulateTable()
        Catch ex As Exception
        End Try
        ' When requests exist and the form is hidden, ConfirmDialog asks whether to show it. The
        ' form is then raised and focused whether or not it was shown.
        If SolvaRex.inetappt.Rows.Count > 0 Then
            If Me.Visible = False Then
                Dim t As New ConfirmDialog
                If t.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.Show()
                End If
            End If
            Me.TopLevel = True
            Me.Focus()
        End If
        InsideTimer = False
    End Sub

    Private Sub CheckCloudApptsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckCloudApptsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Dim b As Boolean = AppointmentUtilities.SyncAppointments()

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM inetappt WHERE deleted = False", "inetappt"))

        PopulateTable()
        If b Then
            MsgBox("New Appointment Found!")
        End If
        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Books one service directly. The start is the requested date and time plus AddMin, the row is
    ''' added to the session's Appt table, and the return is AddMin plus the duration so services
    ''' can be chained. Example: a 45-minute service at 10:00 with AddMin 0 starts at 10:00 and
    ''' returns 45, so a second one would start at 10:45.
    ''' </summary>
    Private Function PutAppt(ByVal Service_Id As Integer, ByVal AddMin As Integer) As Integer
        AppState.SettingsRow = AppState.CurrentSession.SolvaRex.Appt.NewApptRow
        AppState.SettingsRow.Client_ID = Me.FullNameComboBox.SelectedValue
        AppState.SettingsRow.Service_ID = Service_Id
        AppState.SettingsRow.duration = YYlServiceDuration(Service_Id).TotalMinutes
        AppState.SettingsRow.ApptDate = CDate(Format(Me.InetapptBindingSource.Current("APPT_DATE"), "d") & " " & Me.InetapptBindingSource.Current("APPT_TIME")).AddMinutes(AddMin)
        AppState.SettingsRow.CreateDate = Now
        AppState.SettingsRow.EditDate = Now
        AppState.SettingsRow.ApptType = "APPT"
        AppState.SettingsRow.Emp_ID = Me.NameComboBox.SelectedValue
        AppState.CurrentSession.SolvaRex.Appt.AddApptRow(AppState.SettingsRow)
        Return AddMin + AppState.SettingsRow.duration
    End Function

    ''' <summary>
    ''' Asks the user before booking when the selected service conflicts with the chosen employee's
    ''' schedule. Returns True when no service is selected or no conflict text comes back.
    ''' </summary>
    Private Function CheckAllowance() As Boolean
        Dim res As Boolean = True
        Dim s As String = ""
        Dim svc As Integer = 0
        Dim AddMin As Integer = 0
        If ComboBox1.SelectedIndex > 0 Then
            svc = ComboBox1.SelectedValue
            s = s + ScheduleService.GetAppointmentConflictText(CDate(Format(InetapptBindingSource.Current("APPT_DATE"), "d") & " " & InetapptBindingSource.Current("APPT_TIME")).AddMinutes(AddMin),
                        NameComboBox.SelectedValue, YYlServiceDuration(svc).TotalMinutes, 0)
            AddMin = AddMin + YYlServiceDuration(svc).TotalMinutes
        End If
        If s.Length > 0 Then
            s = "There is a conflict on " + s
            res = MsgBox(s, vbYesNo) = vbYes
        End If
        Return res
    End Function

    ''' <summary>
    ''' Asks the user whether to go on when the employee is off that weekday or blocked at the
    ''' requested time. With no service selected, the 30-minute default length is used for the
    ''' blocked-time check.
    ''' </summary>
    Private Function CheckTime() As Boolean
        Dim res As Boolean = True
        Dim svc As Integer = 0
        If ComboBox1.SelectedIndex > 0 Then
            svc = ComboBox1.SelectedValue
        End If
        If ScheduleService.IsDayOff(NameComboBox.SelectedValue, CDate(Format(InetapptBindingSource.Current("APPT_DATE"), "d")).DayOfWeek) Then
            res = MsgBox("The Employee " + NameComboBox.Text + " is off on this Day, Continue?", vbYesNo) = vbYes
        End If

        If ScheduleService.IsSlotUnavailable(NameComboBox.SelectedValue, CDate(Format(InetapptBindingSource.Current("APPT_DATE"), "d") & " " & InetapptBindingSource.Current("APPT_TIME")), YYlServiceDuration(svc).TotalMinutes) Then
            res = MsgBox("The Employee " + NameComboBox.Text + " is Blocked out at this time, Continue?", vbYesNo) = vbYes
        End If

        Return res
    End Function
    ''' <summary>
    ''' Booking order: both checks, the Appt row, saving the session's Appt table, a calendar
    ''' refresh, then soft-deleting the request and moving to the next one. BookIT is enabled only
    ''' with a service selected, so a row is normally added before the request is deleted.
    ''' </summary>
    Private Sub BookIT_Click(sender As Object, e As EventArgs) Handles BookIT.Click

        Dim addMin As Integer = 0
        If CheckTime() = False Then
            Exit Sub
        End If
        If CheckAllowance() = False Then
            Exit Sub
        End If
        If ComboBox1.SelectedIndex > 0 Then
            addMin = PutAppt(ComboBox1.SelectedValue, addMin)
        End If

        ' Writes the newly added Appt row, and any other pending changes in that table, to the
        ' database.
        AppState.CurrentSession.ApptAdapter.Update(AppState.CurrentSession.SolvaRex.Appt)
        AppState.CurrentSession.RefreshCalendar(False)
        DatabaseHelper.TryExecuteCommand("Update inetappt set deleted=true where ID=" + CStr(CInt(Me.InetapptBindingSource.Current("ID"))))
        Me.InetapptBindingSource.RemoveCurrent()
        Me.InetapptDataGridView.ClearSelection()
        ' After the booked request is removed, moves on and refills the editors for the row that
        ' is now current.
        Me.InetapptBindingSource.MoveNext()
        FillClient()
        ChangeUpDown()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles InetapptDataGridView.CellContentClick

    End Sub


    Private Sub DelBtn_Click(sender As Object, e As EventArgs) Handles DelBtn.Click
        If InetapptBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        ' Same soft delete as DeleteCurrentAppointment, with a confirmation and the grid selection
        ' cleared.
        If MsgBox("Are you sure you want to delete this appointment?", vbYesNo) = vbYes Then
            DatabaseHelper.TryExecuteCommand("Update inetappt set deleted=true where ID=" + CStr(CInt(Me.InetapptBindingSource.Current("ID"))))
            Me.InetapptBindingSource.RemoveCurrent()
            Me.InetapptDataGridView.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Opens ClientForm in add mode, prefilled from the current request. AppState.IsDemo is cleared
    ''' before the dialog, and the client list is reloaded only if it is True afterwards. The row is
    ''' found by the current ID, so a missing row throws at the (0) index.
    ''' </summary>
    Private Sub btnAddClient_Click(sender As Object, e As EventArgs) Handles btnAddClient.Click
        Dim addAc As New ClientForm()
        AppState.IsDemo = False
        addAc.IsAddingClient = True
        addAc.FillNewClientFields = True
        Dim l As SolvaRexDataSet.inetapptRow = Me.SolvaRex.inetappt.Select("ID=" + CStr(Me.InetapptBindingSource.Current("ID")))(0)
        addAc.ApptFormData = l

        addAc.ShowDialog()
        If AppState.IsDemo Then
            System.Threading.Thread.Sleep(5000)
            PopulateClientTable()
            If AppState.Warnings > 0 Then
                BindingSource1_CurrentItemChanged_1(Me, New EventArgs)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hard-deletes requests with load=true, then reloads the rest. The menu item is visible only
    ''' when AppState.IsExpanded, as set in Load.
    ''' </summary>
    Private Sub ResetIneAppDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetIneAppDataToolStripMenuItem.Click
        DatabaseHelper.TryExecuteCommand("delete from inetappt where load=true")
        SolvaRex.inetappt.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM inetappt WHERE deleted = False", "inetappt"))
        PopulateTable()

    End Sub

    Private Sub ApptError_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Syncs and reloads like the timer, then shows the form only if requests exist and the user
    ''' confirms; otherwise the form is hidden.
    ''' </summary>
    Public Sub RefreshAppointments()
        Me.Cursor = Cursors.WaitCursor
        AppointmentUtilities.ShowStatusWindow(False)
        Dim b As Boolean = AppointmentUtilities.SyncAppointments()

        SolvaRex.Merge(DatabaseHelper.FillPbDataSet("SELECT * FROM inetappt WHERE deleted = False", "inetappt"))

        PopulateTable()
        Me.Cursor = Cursors.Default
        If SolvaRex.inetappt.Rows.Count > 0 Then
            Dim fm As New ConfirmDialog()
            If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Show()
                Me.TopLevel = True
            Else
                Me.Hide()
            End If
        Else
            Me.Hide()
        End If
    End Sub

    Private Sub PictureBox1_Click_1(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox1_MouseDown_2(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If PictureBox1.Enabled = False Then
            Exit Sub
        End If

        PutAppt(ComboBox1.SelectedValue)
    End Sub

    ''' <summary>
    ''' Only a selection made by the user counts, since InSub is True during selections made by
    ''' code. After confirmation it links the request to the chosen client in the database. It also
    ''' sets that client row's Salon_Client_ID from the request's in-memory Client_ID, which that
    ''' update does not change, then recomputes all statuses.
    ''' </summary>
    Private Sub FullNameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FullNameComboBox.SelectedIndexChanged
        If Not InSub Then
            If FullNameComboBox.SelectedIndex > 0 Then
                'client has been updated manually or something
                Dim so As SolvaRexDataSet.ClientRow()
                If MsgBox("Are you sure you want to overwrite this with the client - " & InetapptBindingSource.Current("APPT_NAME") & "" & FullNameComboBox.Text & "?", vbYesNo) = vbYes Then
                    'then update record
                    InSub = True
                    DatabaseHelper.TryExecuteCommand("update inetappt set Client_ID=" + CStr(CInt(FullNameComboBox.SelectedValue)) + ", connected=true where ID=" + CStr(CInt(InetapptBindingSource.Current("ID"))))
                    so = SolvaRex.Client.Select("Client_ID=" + CStr(FullNameComboBox.SelectedValue))
                    so(0).Salon_Client_ID = CInt(CStr(InetapptBindingSource.Current("Client_ID")))

                    PopulateTable()
                    InSub = False
                End If
                ChangeUpDown()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A service change can turn dragging and booking on or off.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ChangeUpDown()
    End Sub
End Class
End Namespace
