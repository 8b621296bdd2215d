Imports System.Windows.Forms

' Employees, the employee picker, PINs, the time clock, services and service groups. Forms are shown as the
' program shows them; values are typed into bound controls and left, so their bindings write them into the rows.
<Collection("Forms")>
Public Class StaffTests

    ' Types a value into a bound control and leaves it.
    Private Shared Sub Enter(c As Control, value As Object)
        Dim b As Binding = c.DataBindings(0)
        CallByName(c, b.PropertyName, CallType.Let, value)
        b.WriteValue()
    End Sub

    ' Runs act while closing every modal window (message boxes) it opens; returns how many were closed.
    Private Shared Function ClosingDialogs(act As Action) As Integer
        Dim closed As Integer = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If w.Modal Then closed += 1 : w.Close()
                               Next
                           End Sub
        t.Start()
        act()
        t.Dispose()
        Return closed
    End Function

    <Fact>
    Public Sub EmployeePickerReturnsTheChosenEmployee()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Bob Ray', '7')")
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Ann Lee', '8')")
            Using f As New App.Employees3.EmployeeSelectionForm()
                f.Show() : Application.DoEvents()
                f.NameComboBox.SelectedIndex = 0
                f.OK_Button.PerformClick()
                Assert.Equal("Ann Lee", f.NameComboBox.GetItemText(f.NameComboBox.Items(0)))
                Assert.Equal(2, f.SelectedEmployeeId)
            End Using
        End Using
    End Sub

    ' The scheduler's column-order screen (App.Employees2) lists the active employees (Active is a Yes/No column, True
    ' is -1) in their stored order and saves the order shown.
    <Fact>
    Public Sub TheColumnOrderScreenListsActiveEmployeesAndSavesTheirOrder()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, Active, DispOrder) VALUES ('Ann Lee', True, '2')")
            db.Scalar("INSERT INTO Employee (Name, Active, DispOrder) VALUES ('Gone', False, '0')")
            db.Scalar("INSERT INTO Employee (Name, Active, DispOrder) VALUES ('Bob Ray', True, '1')")
            Using f As New App.Employees2.EmployeeForm()
                f.Show() : Application.DoEvents()
                Assert.Equal({"Bob Ray", "Ann Lee"}, f.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                f.Button1.PerformClick()
            End Using
            Assert.Equal("Ann Lee:1,Gone:0,Bob Ray:0", CStr(db.Scalar("SELECT group_concat(Name || ':' || DispOrder) FROM (SELECT * FROM Employee ORDER BY Emp_ID)")))
        End Using
    End Sub

    <Fact>
    Public Sub APinIsSavedAndAPinInUseIsRefused()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO tbl_Salon_Employee_Specifics (iEmployeeCode, sEmpName, sLoginCode, iSalonCode) VALUES (1, 'Ann Lee', NULL, 1)")
            db.Scalar("INSERT INTO tbl_Salon_Employee_Specifics (iEmployeeCode, sEmpName, sLoginCode, iSalonCode) VALUES (2, 'Bob Ray', '12345', 1)")
            Using f As New EmployeeLookup.EmployeeLookupForm()
                f.Show() : Application.DoEvents()
                Dim open = Sub(index As Integer)
                               f.NameListBox.SelectedIndex = index
                               GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.NameListBox, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                           End Sub
                Dim key = Sub(pin As String)
                              open(0)
                              f.Pass1.Text = pin(0) : f.Pass2.Text = pin(1) : f.Pass3.Text = pin(2) : f.Pass4.Text = pin(3) : f.Pass5.Text = pin(4)
                          End Sub
                Assert.Equal("Ann Lee", f.NameListBox.GetItemText(f.NameListBox.Items(0)))
                ' Opening an employee shows the stored PIN (or 11111 for none) and neither checks nor saves it.
                Assert.Equal(0, ClosingDialogs(Sub() open(1)))
                f.Back_Button.PerformClick()
                Assert.Equal(0, ClosingDialogs(Sub() open(0)))
                f.Back_Button.PerformClick()
                Assert.True(IsDBNull(db.Scalar("SELECT sLoginCode FROM tbl_Salon_Employee_Specifics WHERE iEmployeeCode = 1")))
                Assert.Equal(1, ClosingDialogs(Sub() key("12345")))
                Assert.Equal(1L, CLng(db.Scalar("SELECT COUNT(*) FROM tbl_Salon_Employee_Specifics WHERE sLoginCode = '12345'")))
                Assert.Equal(0, ClosingDialogs(Sub() key("54321")))
                Assert.Equal("54321", CStr(db.Scalar("SELECT sLoginCode FROM tbl_Salon_Employee_Specifics WHERE iEmployeeCode = 1")))
            End Using
        End Using
    End Sub

    ' Keying the id picks the name, which also runs the last-status lookup, whose SQL is hidden (GetDescriptionWithDate,
    ' GetString(404068...)) and throws; the name list's binding has already written the employee into the punch row.
    <Fact>
    Public Sub APunchWritesTheInRowThatTheEditorReads()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Bob Ray', '7')")
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Ann Lee', '8')")
            Using f As New TimeClock.ClockInForm()
                f.Show() : Application.DoEvents()
                f.EmpCodeTextBox.Text = "2"
                ' The last-status lookup after the name stops at hidden SQL.
                Try
                    GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.EmpCodeTextBox, {New KeyEventArgs(Keys.Enter)})
                Catch
                End Try
                Assert.Equal("Ann Lee", f.NameComboBox.Text)
                f.InRadioButton2.Checked = True
                Assert.Equal(0, ClosingDialogs(Sub() f.OK_Button.PerformClick()))
            End Using
            Assert.Equal("IN", CStr(db.Scalar("SELECT INorOut FROM EmpTimeClock WHERE Emp_ID = 2")))
            Assert.Equal(1L, CLng(db.Scalar("SELECT COUNT(*) FROM EmpTimeClock WHERE INorOut = 'In'")))
        End Using
    End Sub

    <Fact>
    Public Sub TheTimeClockPairsPunchesIntoDaysAndAddsAPeriod()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Ann Lee', '8')")
            db.Scalar("INSERT INTO EmpTimeClock (Emp_ID, ClockTime, INorOut) VALUES (1, '2026-03-02 08:15:00', 'IN')")
            db.Scalar("INSERT INTO EmpTimeClock (Emp_ID, ClockTime, INorOut) VALUES (1, '2026-03-02 16:45:00', 'OUT')")
            Using f As New TimeClock2.TimeClockForm()
                f.Show() : Application.DoEvents()
                f.StartDate.Value = #3/1/2026# : f.EndDate.Value = #3/3/2026#
                f.Button2.PerformClick()
                Assert.Equal(1, f.SolvaRex.EmpTimeClock.Rows.Count)
                Assert.Equal("8:30", CStr(f.SolvaRex.EmpTimeClock.Rows(0)("TotalTimeDisplay")))
                f.Button3.PerformClick()
                f.ClockTimeDateTimePicker.Value = #3/3/2026#
                f.InTimeDateTimePicker.Value = #3/3/2026 9:00:00 AM# : f.OutTimeDateTimePicker.Value = #3/3/2026 1:00:00 PM#
                f.Button5.PerformClick()
                Assert.Equal(2, f.SolvaRex.EmpTimeClock.Rows.Count)
                Assert.Equal("In,Out", CStr(db.Scalar("SELECT group_concat(INorOut) FROM (SELECT INorOut FROM EmpTimeClock WHERE ClockTime >= '2026-03-03' ORDER BY ClockTime)")))
                Assert.Equal(4L, CLng(db.Scalar("SELECT COUNT(*) FROM EmpTimeClock")))
                ' A day whose morning In was missed: the In pairs with the Out after it, and the earlier Out stands alone.
                db.Scalar("INSERT INTO EmpTimeClock (Emp_ID, ClockTime, INorOut) VALUES (1, '2026-03-04 12:00:00', 'OUT')")
                db.Scalar("INSERT INTO EmpTimeClock (Emp_ID, ClockTime, INorOut) VALUES (1, '2026-03-04 13:00:00', 'IN')")
                db.Scalar("INSERT INTO EmpTimeClock (Emp_ID, ClockTime, INorOut) VALUES (1, '2026-03-04 17:00:00', 'OUT')")
                f.StartDate.Value = #3/4/2026# : f.EndDate.Value = #3/4/2026#
                f.Button2.PerformClick()
                Assert.Equal({"12:00-0", "13:00-4:00"}, f.SolvaRex.EmpTimeClock.Select("", "ClockTime").Select(Function(r) CDate(r("ClockTime")).ToString("HH:mm") & "-" & If(IsDBNull(r("TotalTimeDisplay")), "0", r("TotalTimeDisplay"))))
            End Using
        End Using
    End Sub

    ' The services window's load stops at its hidden adapter SQL (ResourceStrings.aced(524136)); the designer's own
    ' adapters read and write the same tables: a new package gets its parts in order, price levels 1-4 and the
    ' per-employee price and duration are saved.
    <Fact>
    Public Sub APackageServiceSavesItsPartsInOrderAndItsPrices()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_Number, Description, Cost, duration) VALUES ('10', 'Cut', 30, 30)")
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Ann Lee', '8')")
            Using f As New App.Services.ServiceEditForm()
                ClosingDialogs(Sub() f.Show())
                Application.DoEvents()
                f.EmpAdapter.Fill(f.SolvaRex1, "Service")
                f.TabControl1.SelectedIndex = 1 : Application.DoEvents()
                f.IsPackageCheckBox.Checked = True
                f.SolvaRex1.Service.Rows(0)("IsPackage") = True
                Assert.Equal({"New Duration", "*", "New Duration", "*", "New Duration"}, f.PackageList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick()))
                Assert.Equal(4, f.PriceDS.ServicePriceLevel.Rows.Count)
                f.PriceDS.ServicePriceLevel.Select("PricingLevel=2")(0)("Amount") = 12.5D
                f.EmpPriceDs.EmpServicePriceLevel.Rows(0)("Amount") = 20D : f.EmpPriceDs.EmpServicePriceLevel.Rows(0)("Duration") = 45
                Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick()))
                ' A fractional price saved where the decimal separator is a comma keeps its value.
                f.PriceDS.ServicePriceLevel.Select("PricingLevel=3")(0)("Amount") = 7.25D
                InCulture("de-DE", Sub() Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick())))
            End Using
            Assert.Equal("1:0,2:12.5,3:7.25,4:0", CStr(db.Scalar("SELECT group_concat(PricingLevel || ':' || Amount) FROM (SELECT * FROM ServicePriceLevel ORDER BY PricingLevel)")))
            Assert.Equal("1:20:45", CStr(db.Scalar("SELECT group_concat(Emp_ID || ':' || Amount || ':' || Duration) FROM EmpServicePriceLevel")))
            Assert.Equal("1,2,3,4,5", CStr(db.Scalar("SELECT group_concat(Sequence) FROM (SELECT Sequence FROM PackagePart WHERE Service_ID = 1 ORDER BY PackagePart_ID)")))
            Assert.NotEqual(0L, CLng(db.Scalar("SELECT IsPackage FROM Service")))
        End Using
    End Sub

    ' Services as the main window opens it, with the errors its message loop raises written out (a person answers each
    ' and goes on); act runs on the open screen.
    Private Shared Sub OnServicesScreen(act As Action(Of App.Services.ServiceEditForm))
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Console.WriteLine(e.Exception.Message)
        AddHandler Application.ThreadException, onError
        Try
            Using f As New App.Services.ServiceEditForm()
                f.Show() : Application.DoEvents()
                act(f)
            End Using
        Finally
            RemoveHandler Application.ThreadException, onError
        End Try
    End Sub

    ' The navigator's "Connect to POS.." (Add); the first on an empty list stops at the hidden property name (below).
    Private Shared Sub AddService(f As App.Services.ServiceEditForm)
        Try
            f.BindingNavigatorAddNewItem.PerformClick()
        Catch ex As MissingMemberException
        End Try
    End Sub

    ' Services as the main window opens it (its load stops at its hidden adapter SQL, so the list starts empty): a
    ' service is added and saved, then a second one; "Connect to POS.." makes the new row current, so each is saved under
    ' its own number, without an error. A change of tab or row stops at the hidden property name of
    ' IncrementLateBoundValue (ResourceStrings.aced(179784)), as the first Add does; a person answers it and goes on.
    <Fact>
    Public Sub ServicesAddNewSavesASecondServiceOfItsOwn()
        Using db As New TestDatabase()
            OnServicesScreen(Sub(f)
                                 For Each number In {"", "10", "11"}
                                     AddService(f)
                                     If number <> "" Then Enter(f.Service_NumberTextBox, number) : Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick()))
                                 Next
                             End Sub)
            Assert.Equal("10,11", CStr(db.Scalar("SELECT group_concat(Service_Number) FROM (SELECT * FROM Service ORDER BY Service_ID)")))
        End Using
    End Sub

    ' Package ticked on a new service (as above): a part chosen in the list stays chosen (no stray part), and the parts' Add
    ' makes the new part current and lists it; typed into, it is saved as the sixth part once another
    ' part is chosen (the save reads committed parts, as on .NET).
    <Fact>
    Public Sub PackagePartAddMakesTheNewPartCurrentAndListsIt()
        Using db As New TestDatabase()
            OnServicesScreen(Sub(f)
                                 AddService(f) : AddService(f)
                                 f.IsPackageCheckBox.Checked = True
                                 f.PackageList.Items(2).Selected = True
                                 Assert.Equal({"3"}, f.PackageList.Items.Cast(Of ListViewItem).Where(Function(i) i.Selected).Select(Function(i) CStr(i.Tag)))
                                 f.BindingNavigatorAddNewItem1.PerformClick()
                                 Assert.Equal(5, f.PackagePartBindingSource.Position)
                                 Assert.Equal("New Service", f.PackageList.SelectedItems(0).Text)
                                 f.DescriptionTextBox1.Text = "Rinse" : f.DurationTextBox1.Text = "10"
                                 f.PackageList.Items(0).Selected = True
                                 Enter(f.Service_NumberTextBox, "20")
                                 Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick()))
                             End Sub)
            Assert.Equal("Rinse:10", CStr(db.Scalar("SELECT Description || ':' || Duration FROM PackagePart WHERE Sequence = 6")))
        End Using
    End Sub

    ' Services as above: a description typed into its box, the focus left there, reaches its row when the navigator's Add
    ' acts.
    <Fact>
    Public Sub ServicesATypedDescriptionReachesItsRowWhenTheNavigatorActs()
        Using db As New TestDatabase()
            OnServicesScreen(Sub(f)
                                 AddService(f) : AddService(f)
                                 f.DescriptionTextBox.Focus() : f.DescriptionTextBox.Text = "Cut"
                                 AddService(f)
                                 Assert.Equal("Cut", f.SolvaRex1.Service.Rows(0)("Description"))
                             End Sub)
        End Using
    End Sub

    ' Services as above: a saved package is edited and the navigator moves to a plain service (the move stops at the
    ' hidden property name, as Add does); the save that the move runs keeps the plain service's duration.
    <Fact>
    Public Sub ServicesAMoveFromAnEditedPackageKeepsTheNextServicesDuration()
        Using db As New TestDatabase()
            OnServicesScreen(Sub(f)
                                 AddService(f) : AddService(f)
                                 f.Service_NumberTextBox.Focus() : f.Service_NumberTextBox.Text = "11"
                                 f.DurationTextBox.Focus() : f.DurationTextBox.Text = "30"
                                 f.btnOK.Focus() : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 AddService(f)
                                 f.IsPackageCheckBox.Focus() : f.IsPackageCheckBox.Checked = True
                                 f.Service_NumberTextBox.Focus() : f.Service_NumberTextBox.Text = "10"
                                 f.btnOK.Focus() : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 ' The new package's parts are saved under its key.
                                 Assert.Equal("2,2,2,2,2", CStr(db.Scalar("SELECT group_concat(Service_ID) FROM PackagePart")))
                                 ' A part only moved up, and saved, keeps its new place.
                                 f.PackageList.Items(2).Selected = True
                                 f.btnMoveUP.PerformClick()
                                 f.btnOK.Focus() : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 Assert.Equal("1,3,2,4,5", CStr(db.Scalar("SELECT group_concat(Sequence) FROM (SELECT Sequence FROM PackagePart ORDER BY PackagePart_ID)")))
                                 f.DescriptionTextBox.Focus() : f.DescriptionTextBox.Text = "Color"
                                 Try
                                     f.BindingNavigatorMovePreviousItem.PerformClick()
                                 Catch ex As MissingMemberException
                                 End Try
                             End Sub)
            Assert.Equal("11:0:30,10:-1:75", CStr(db.Scalar("SELECT group_concat(Service_Number || ':' || IsPackage || ':' || duration) FROM (SELECT * FROM Service ORDER BY Service_ID)")))
        End Using
    End Sub

    ' Services as above: a price typed into each price grid, its row not left, is saved by OK.
    <Fact>
    Public Sub ServicesAPriceTypedIntoAGridIsSavedByOK()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Employee (Name, EmpCode) VALUES ('Ann Lee', '8')")
            OnServicesScreen(Sub(f)
                                 AddService(f) : AddService(f)
                                 Enter(f.Service_NumberTextBox, "10") : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 f.TabControl1.SelectedIndex = 1 : Application.DoEvents()
                                 For Each g In {f.ServicePriceLevelDataGridView, f.EmpServicePriceLevelDataGridView}
                                     g.CurrentCell = g.Rows(g.RowCount - 1).Cells(1) : g.CurrentCell.Value = 7D
                                 Next
                                 Assert.Equal(0, ClosingDialogs(Sub() f.btnOK.PerformClick()))
                             End Sub)
            Assert.Equal("4:7", CStr(db.Scalar("SELECT group_concat(PricingLevel || ':' || Amount) FROM ServicePriceLevel WHERE Amount > 0")))
            Assert.Equal("1:7", CStr(db.Scalar("SELECT group_concat(Emp_ID || ':' || Amount) FROM EmpServicePriceLevel")))
        End Using
    End Sub

    ' Services as above: two services are saved and the second is deleted (Delete Service, answered Yes); the save that
    ' follows raises no error and keeps the first service's edit. Then the last one is deleted, and OK saves nothing.
    <Fact>
    Public Sub ServicesADeletedServiceLeavesTheNextSaveWorking()
        Using db As New TestDatabase()
            OnServicesScreen(Sub(f)
                                 AddService(f) : AddService(f)
                                 Enter(f.Service_NumberTextBox, "10") : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 AddService(f)
                                 Enter(f.Service_NumberTextBox, "11") : ClosingDialogs(Sub() f.btnOK.PerformClick())
                                 Dim others As Integer = 0
                                 Dim t As New Timer With {.Interval = 100}
                                 AddHandler t.Tick, Sub()
                                                        For Each w As Form In Application.OpenForms.Cast(Of Form)().Where(Function(m) m.Modal).ToList()
                                                            Dim yes = w.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                                            If yes Is Nothing Then others += 1 : w.Close() Else yes.PerformClick()
                                                        Next
                                                    End Sub
                                 t.Start()
                                 f.ToolStripButton1.PerformClick()
                                 Enter(f.DescriptionTextBox, "Cut")
                                 Assert.Equal(0, others + ClosingDialogs(Sub() f.btnOK.PerformClick()))
                                 Assert.Equal("10:Cut", CStr(db.Scalar("SELECT group_concat(Service_Number || ':' || Description) FROM Service")))
                                 f.ToolStripButton1.PerformClick()
                                 Assert.Equal(0, others + ClosingDialogs(Sub() f.btnOK.PerformClick()))
                                 t.Dispose()
                             End Sub)
            Assert.Equal(0L, CLng(db.Scalar("SELECT count(*) FROM Service")))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceGroupsAreSavedWithTheirServicesInOrderAndCancelKeepsNothing()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_Number, Description, duration) VALUES ('10', 'Cut', 30)")
            db.Scalar("INSERT INTO Service (Service_Number, Description, duration) VALUES ('11', 'Color', 45)")
            Using f As New ServiceGroups.ServiceGroupForm()
                f.ServiceGroupDataGridView.AllowUserToAddRows = False : f.ServiceGroupItemDataGridView.AllowUserToAddRows = False
                f.Show() : Application.DoEvents()
                Dim g = CType(f.ServiceGroupBindingSource.AddNew(), DataRowView)
                g("alias") = "Spa day" : g.EndEdit()
                f.btnOK.PerformClick()
                For Each id In {2, 1}
                    Dim item As DataRow = f.SolvaRex.ServiceGroupItem.NewRow()
                    item("Group_ID") = f.SolvaRex.ServiceGroup.Rows(0)("Group_ID") : item("Service_ID") = id
                    f.SolvaRex.ServiceGroupItem.Rows.Add(item)
                Next
                f.btnOK.PerformClick()
                Dim g2 = CType(f.ServiceGroupBindingSource.AddNew(), DataRowView)
                g2("alias") = "Not kept" : g2.EndEdit()
                f.btnCancel.PerformClick()
            End Using
            Assert.Equal("Spa day", CStr(db.Scalar("SELECT group_concat(alias) FROM ServiceGroup")))
            Assert.Equal("2:1,1:2", CStr(db.Scalar("SELECT group_concat(Service_ID || ':' || sequence) FROM (SELECT * FROM ServiceGroupItem ORDER BY sequence)")))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAServiceGroupWaitsForTheAnswer()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO ServiceGroup (alias, org_id) VALUES ('A', 1)")
            db.Scalar("INSERT INTO ServiceGroup (alias, org_id) VALUES ('B', 2)")
            Using f As New ServiceGroups.ServiceGroupForm()
                f.ServiceGroupDataGridView.AllowUserToAddRows = False : f.ServiceGroupItemDataGridView.AllowUserToAddRows = False
                f.Show() : Application.DoEvents()
                Dim answer As String = "Cancel"
                Dim t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If w.Modal Then w.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
                                       Next
                                   End Sub
                t.Start()
                f.BindingNavigatorDeleteItem.PerformClick()
                Assert.Equal(2, f.SolvaRex.ServiceGroup.Rows.Count)
                answer = "OK"
                f.BindingNavigatorDeleteItem.PerformClick()
                t.Dispose()
            End Using
            Assert.Equal("B", CStr(db.Scalar("SELECT group_concat(alias) FROM ServiceGroup")))
        End Using
    End Sub
End Class
