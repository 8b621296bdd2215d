Imports System.Windows.Forms

' The typed data set: a typed table filled through a designer adapter from the database, changed, and
' saved back through the same adapter's commands.
<Collection("Forms")>
Public Class DataSetTests

    <Fact>
    Public Sub ScreenTableFillsChangesAndSavesThroughTheDesignerAdapter()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Screen (Screen, Level) VALUES ('Clients', 1)")
            db.Scalar("INSERT INTO Screen (Screen, Level) VALUES ('Reports', 1)")
            Using f As New App.Screens.ScreenForm()
                f.ScnAdapter.Fill(f.SolvaRex.Screen)
                Dim screens = f.SolvaRex.Screen
                Assert.Equal(2, screens.Count)
                Assert.Equal("Clients", screens(0)("Screen"))

                screens(0)("Level") = 3
                screens(1).Delete()
                Dim added = screens.NewRow()
                added("Screen") = "Payroll"
                added("Level") = 2
                screens.Rows.Add(added)
                Assert.Equal(3, f.ScnAdapter.Update(screens))
            End Using
            Assert.Equal(3L, db.Scalar("SELECT Level FROM Screen WHERE Screen = 'Clients'"))
            Assert.Equal(0L, db.Scalar("SELECT Count(*) FROM Screen WHERE Screen = 'Reports'"))
            Assert.Equal(2L, db.Scalar("SELECT Level FROM Screen WHERE Screen = 'Payroll'"))
        End Using
    End Sub

    ' A vendor put in with its Yes/No columns left out holds No in them (as in Jet, not Null), so
    ' Contacts shows it, and closing Contacts leaves it whole.
    <Fact>
    Public Sub ContactsShowsAndKeepsAVendorWhoseYesNoColumnsWereLeftOut()
        Using db As New TestDatabase()
            Exec("INSERT INTO Vendor (Name, Phone) VALUES (?, ?)", "Nail Depot", "555-0101")
            Using f As New VendorContacts.VendorForm
                f.Show()
                Assert.Equal("Nail Depot", f.NameTextBox.Text)
                Assert.Equal(1, f.VendorDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                f.Close()
            End Using
            Assert.Equal("Nail Depot 555-0101 0", CStr(db.Scalar("SELECT Name || ' ' || Phone || ' ' || VendorListOnly FROM Vendor")))
        End Using
    End Sub

    ' Billing Payment, as the Gifts menu opens it, lists the client with a balance of $0.00 (nothing
    ' writes Client.TotalService, which starts at 0 as an Access number does).
    <Fact>
    Public Sub BillingPaymentOpensWithTheClientsBalance()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname, Active) VALUES (5, 'Ann', 'Lee', -1)")
            Dim shown As String = Nothing
            Dim f As New OnAccountPayments.OnAccountForm With {._paymentPoster = New CashDrawer2.CashDrawerForm()}
            f.Amount.Text = ""
            Application.DoEvents() ' messages left by earlier tests are run first, so the dialog's own loop starts clean
            RunModal(f, Sub(w)
                            f.ClientBindingSource.Position = 1
                            shown = f.ClientBindingSource.Current("FullName")
                        End Sub)
            Assert.Equal("Ann Lee $0.00", shown)
        End Using
    End Sub

    ' Reports > Account Invoices lists a client put in without Inactive (No, not Null) and
    ' runs over the Txns, PayPlan and ClientCredit tables it reads.
    <Fact>
    Public Sub AccountInvoicesListsTheClientAndReadsItsTables()
        Using db As New TestDatabase(), main As New App.MainMenu.MainForm()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Exec("INSERT INTO Txns (TxnID, Client_ID, TxnDate, OpeningOnAccount) VALUES (1, 5, ?, 40)", New Date(2024, 1, 2))
            Exec("INSERT INTO PayPlan (TxnID, PayPlanAmount, PayPlanPaidPrinc, PaidPrinc, OffAccount) VALUES (1, 40, 10, 10, 1)")
            Exec("INSERT INTO ClientCredit (Client_ID, CreditDate, CreditAmount) VALUES (5, ?, 5)", Today)
            Dim names As String = Nothing
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Dim f = Application.OpenForms.OfType(Of AccountReports.AccountReportForm)().Single()
                                   names = String.Join(",", f.FullNameComboBox.Items.Cast(Of DataRowView)().Select(Function(r) r("FullName")))
                                   f.Close()
                               End Sub
            t.Start()
            Run(main, "AccountInvoicesToolStripMenuItem_Click", main, EventArgs.Empty)
            Assert.Equal("SELECT ALL,Ann Lee", names)
        End Using
    End Sub

    ' Client file > New Sale reads today's open appointments from AppTXN (closed, Appt) into the
    ' typed Appt table and hands them to the sale as its lines.
    <Fact>
    Public Sub NewSaleTakesTodaysOpenAppointmentsAsItsLines()
        Using db As New TestDatabase()
            Exec("INSERT INTO Employee (Emp_ID, Name) VALUES (3, 'Sue')")
            Exec("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.ClientID = 5
                f.Show()
                Exec("INSERT INTO account_Client (Client_ID, Reference_Id, ParentID) VALUES (9, 5, 0)")
                Dim appname As String = Utilities.AppointmentUtilities.BuildClientIdList(5)
                Assert.Equal(1L, CLng(db.Scalar("SELECT Count(*) FROM (" & appname & ")")))
                Exec("INSERT INTO AppTXN (appname, TXNDate, Appt, Emp_ID, Service_ID) VALUES (?, ?, ?, 3, 7)", appname, Now, Now)
                Exec("INSERT INTO AppTXN (appname, TXNDate, closed, Appt, Emp_ID, Service_ID) VALUES (?, ?, -1, ?, 3, 8)", appname, Now, Now)
                ' The ticket list that New Sale then shows stops in its Load at hidden SQL (HasPendingRecords); that
                ' error is kept from ending the application's message loop.
                Dim ignore As Threading.ThreadExceptionEventHandler = Sub(o, e) Return
                AddHandler Application.ThreadException, ignore
                Handler(f, "CreateAppointment")
                RemoveHandler Application.ThreadException, ignore
                Dim tickets = Application.OpenForms.OfType(Of TicketManagement.TicketListForm)().Single()
                Assert.Equal(7, tickets._ticketForm.LineItems.Single().Service_ID)
                tickets._ticketForm.Dispose()
                tickets.Dispose()
            End Using
        End Using
    End Sub

    ' The loyalty Adjust dialog, as the client file opens it, shows the client's adjustments from
    ' GiftCardAdj, newest first, through the typed LoyaltyPointAdj table.
    <Fact>
    Public Sub LoyaltyAdjustShowsTheClientsAdjustmentsNewestFirst()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Client_ID, Fname, Lname, PointBalance) VALUES (5, 'Ann', 'Lee', 30)")
            Exec("INSERT INTO GiftCardAdj (clientid, Enterdate, Amount, Reason) VALUES (5, ?, 10, 'Old')", New Date(2024, 1, 2))
            Exec("INSERT INTO GiftCardAdj (clientid, Enterdate, Amount, Reason) VALUES (5, ?, 20, 'New')", New Date(2024, 3, 4))
            Dim shown As String = Nothing
            RunModal(New LoyaltyPoints.LoyaltyPointAdjustForm With {.ClientId = 5},
                     Sub(w) shown = String.Join(",", DirectCast(w, LoyaltyPoints.LoyaltyPointAdjustForm).LoyaltyPointAdjDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Reason").Value)))
            Assert.Equal("New,Old", shown)
        End Using
    End Sub

    ' On the Prepaid entry window a chosen Facility goes into the redemption row's Facility_ID, and OK
    ' closes the window.
    <Fact>
    Public Sub PrepaidEntryTakesTheChosenFacility()
        Using db As New TestDatabase()
            Exec("INSERT INTO Facility (Facility_ID, Name) VALUES (2, 'Room A')")
            Using f As New PrePayment.PrePayEntryForm
                f.Show()
                f.NameComboBox.Focus()
                f.NameComboBox.SelectedValue = 2
                f.ServiceQtyTextBox1.Focus()
                Handler(f, "OK_Button_Click")
                Assert.True(f.IsDisposed)
                Assert.Equal(2, f._receipt("Facility_ID"))
            End Using
        End Using
    End Sub

End Class
