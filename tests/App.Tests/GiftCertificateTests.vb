' Drives the gift certificate, gift card and prepaid screens against a fresh test database. Each
' test seeds rows, opens a form, acts on it as a person would, and checks both what the form shows
' and what reaches the tables. AddCertificate seeds the common case: client 1 with certificate
' C100 worth 50 and two transactions, a 50 sale and a 20 redemption, so 30 is left. AnswerDialogs
' starts a 50 ms timer that presses OK or Yes on any modal window, so message boxes raised inside
' a handler do not block the test; disposing the timer stops it. Several tests switch the thread
' culture to check date and currency formats, then put the earlier culture back.
Imports System.Reflection
Imports System.Windows.Forms

' Gift certificates, gift cards and prepaid services, on a fresh database.
<Collection("Forms")>
Public Class GiftCertificateTests

    ' Answers the message boxes with Yes or OK, as a person going on would.
    Private Shared Function AnswerDialogs() As Timer
        ' Fifty milliseconds keeps tests quick. The tick only arrives while a message loop is
        ' pumping, which a modal message box supplies while its handler waits.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied to a list first, because clicking a
                               ' button can close a window and change Application.OpenForms during
                               ' the loop.
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Forms opened with Show are skipped, so the window under test
                                   ' never has its own OK pressed by this timer.
                                   If Not w.Modal Then Continue For
                                   ' Ampersands are stripped so that a caption such as &Yes, whose
                                   ' letter is a keyboard mnemonic, still matches.
                                   Dim b = w.Controls.OfType(Of Button)().FirstOrDefault(Function(x) {"OK", "Yes"}.Contains(x.Text.Replace("&", "")))
                                   If b IsNot Nothing Then b.PerformClick()
                               Next
                           End Sub
        t.Start()
        ' The caller owns the timer and disposes it with Using, which stops the answering once the
        ' handler has returned.
        Return t
    End Function

    ' A certificate of 50 for Ann Lee with 20 redeemed.
    Private Shared Sub AddCertificate()
        Exec("INSERT INTO Client (Fname, Lname) VALUES (?, ?)", "Ann", "Lee")
        ' In a fresh database the client and this certificate both take id 1, which the rows below
        ' and the later assertions rely on. The expiry a year out keeps the certificate live.
        Exec("INSERT INTO GiftCerts (Client_ID, CardNumber, OrigAmount, ExpirationDate, Service_ID, Qty, Rate) VALUES (?, ?, ?, ?, ?, ?, ?)", 1, "C100", 50D, Today.AddYears(1), 0, 0, 0D)
        ' IDAddress ties each transaction to certificate 1 and IDMember ties it to client 1. A 50
        ' purchase followed by a 20 redemption leaves 50 - 20 = 30.
        Exec("INSERT INTO Transactions (IDAddress, IDMember, TxnDate, Purchase, Redeemed, Description) VALUES (?, ?, ?, ?, ?, ?)", 1, 1, Today.AddDays(-5), 50D, 0D, "Sold")
        Exec("INSERT INTO Transactions (IDAddress, IDMember, TxnDate, Purchase, Redeemed, Description) VALUES (?, ?, ?, ?, ?, ?)", 1, 1, Today.AddDays(-1), 0D, 20D, "Redeem")
    End Sub

    ''' <summary>
    ''' Looks up certificates as the redemption screen does, first with an id and a card number that
    ''' match nothing, then with the seeded one, and checks what OK passes on to the sale.
    ''' </summary>
    <Fact>
    Public Sub RedemptionLookupShowsTheBalanceAndHandsTheCertificateToTheSale()
        Using db As New TestDatabase()
            AddCertificate()
            ' The screen reads its balances back with a "$" in front, as a US workstation formats them.
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Using f As New GiftCertificates4.CertificateLookupForm
                f._showOkButton = True
                f.Show()
                ' A lookup that finds no certificate shows a zero balance, and no history.
                f._certId = 99
                f.LoadCertsById()
                Assert.Equal("Current Balance: $0.00", CType(Member(f, "Label1"), Label).Text)
                ' A card number that is not in GiftCerts takes the same empty path through the
                ' search button.
                CType(Member(f, "tbCardNumber"), TextBox).Text = "C999"
                Handler(f, "Button1_Click")
                Assert.Equal("Current Balance: $0.00", CType(Member(f, "Label1"), Label).Text)
                Handler(f, "btnHistory_Click")
                f._certId = 1
                f.LoadCertsById()
                ' The binding source's current row carries the computed balance, 50 - 20 = 30, and
                ' the client's name as last name, comma, first name.
                Dim current As DataRowView = CType(CType(Member(f, "CertQueryBindingSource"), BindingSource).Current, DataRowView)
                Assert.Equal(30D, CDec(current("Balance")))
                Assert.Equal("Lee, Ann", CStr(current("ClientName")))
                ' The timer answers any message box raised by OK, so the handler can return.
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "btnOK_Click")
                End Using
                ' The sale receives one unit priced at the remaining balance of 30.
                Assert.Equal(1, Session.AppState.Quantity)
                Assert.Equal(30D, Session.AppState.Price)
                f.Close()
            End Using
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Using
    End Sub

    ''' <summary>
    ''' Opens the gift card screen on card 1, checks the running balance of its transactions,
    ''' records a purchase of 25, then saves an edit through the form's own transaction adapter.
    ''' </summary>
    <Fact>
    Public Sub GiftCardScreenShowsTheRunningBalanceAndRecordsAPurchase()
        Using db As New TestDatabase()
            AddCertificate()
            Using f As New GiftCards.TransactionForm
                ' The card id is set before Show, so the load that runs on opening reads card 1's
                ' two transactions.
                f.CurrentCardId = 1
                f.Show()
                Dim rows As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("TransactionQuery")
                ' Ordered by IDX, the running balance is 50 after the sale and 50 - 20 = 30 after
                ' the redemption.
                Assert.Equal({50D, 30D}, rows.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("IDX"))).Select(Function(r) CDec(r("Balance"))).ToArray())
                f.AmountTextBox.Text = "25"
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "btnOK_Click")
                End Using
                ' The purchase is written as the third transaction, IDX 3, after the two seeded
                ' ones, and LastCertId reports that id.
                Assert.Equal(3, f.LastCertId)
                Assert.Equal("Purchase|25", CStr(db.Scalar("SELECT Description || '|' || Purchase FROM Transactions WHERE IDX = 3")))
                ' An edited transaction row is saved through the same adapter's update.
                Dim adapter As Object = Member(f, "TransAdapter")
                Dim ds As New SolvaRex.SolvaRexDataSet
                adapter.Fill(ds)
                ' Only this one row changes, so Update sends a single UPDATE and returns 1.
                ds.Transactions.Select("IDX = 3")(0)("Description") = "Gift"
                Assert.Equal(1, adapter.Update(ds))
                f.Close()
            End Using
            ' Read after the form has closed, the database holds the edited description, and the
            ' purchase amount is unchanged.
            Assert.Equal("Gift|25", CStr(db.Scalar("SELECT Description || '|' || Purchase FROM Transactions WHERE IDX = 3")))
        End Using
    End Sub

    ''' <summary>
    ''' Lists certificates on the receipt screen, prints the receipt for the chosen one, and checks
    ''' the data handed to the report and its Transactions subreport.
    ''' </summary>
    <Fact>
    Public Sub GiftCardReceiptListsTheCertificatesAndPrintsTheChosenOneWithItsTransactions()
        Using db As New TestDatabase()
            AddCertificate()
            Using f As New GiftCardReceipts.CertQueryForm
                f.Show()
                Dim list As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("CertQuery")
                ' The first list row joins the client's names with the original amount of 50 and a
                ' TransNum of 1.
                Assert.Equal("Ann Lee 50 1", String.Join(" ", list.Rows(0)("Fname"), list.Rows(0)("Lname"), CDec(list.Rows(0)("Amount")), list.Rows(0)("TransNum")))
                Dim receipt = CType(Member(f, "GiftCardReceipt"), C1.C1Report.C1Report)
                ' A PreviewPrintController renders the pages in memory, so the print goes to no
                ' device.
                receipt.Document.PrintController = New Drawing.Printing.PreviewPrintController()
                ' A machine with no printer answers the print with a message.
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "Button1_Click")
                End Using
                ' The report's main record holds the current balance, 30.
                Assert.Equal(30D, CDec(CType(receipt.DataSource.Recordset, DataTable).Rows(0)("Balance")))
                Dim lines = CType(receipt.Fields("Transactions").Subreport.DataSource.Recordset, DataTable).Rows.Cast(Of DataRow)()
                ' Each subreport line holds the client's name in its Description column rather
                ' than the transaction text. Balances come newest first: 30 after the redemption,
                ' then 50 after the sale.
                Assert.Equal({"Ann Lee", "Ann Lee"}, lines.Select(Function(r) CStr(r("Description"))).ToArray())
                Assert.Equal({30D, 50D}, lines.Select(Function(r) CDec(r("Balance"))).ToArray())
                f.Close()
            End Using
        End Using
    End Sub

    ' As the search screen opens it: certificate id, client id, balance and card number.
    <Fact>
    Public Sub CertificateScreenShowsItsTransactionsChangesItsExpiryAndErasesIt()
        Using db As New TestDatabase()
            AddCertificate()
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Try
                Using f As New GiftCertificates.GiftCertificateForm
                    ' All four values are set before Show: certificate id 1, one unit, the balance
                    ' of 30, and the card number C100 in ActionUser.
                    f.GiftCertId = 1 : f.Quantity = 1 : f.Balance = 30 : f.ActionUser = "C100"
                    f.Show()
                    Assert.Equal(2, CType(Member(f, "SolvaRex"), DataSet).Tables("Transactions").Rows.Count)
                    Assert.Equal("Current Balance: $30.00 Lee", f.Label1.Text & " " & f.LnameTextBox.Text)
                    ' Button1 saves the picked expiry date to GiftCerts, as the read below shows.
                    f.expiredate.Value = New Date(2030, 1, 31)
                    Handler(f, "Button1_Click")
                    Assert.Equal(New Date(2030, 1, 31), CDate(db.Scalar("SELECT ExpirationDate FROM GiftCerts WHERE Cert_ID = 1")))
                    Using answer As Timer = AnswerDialogs()
                        ' The timer answers any question the delete raises with Yes or OK.
                        Handler(f, "DeleteGift_Click")
                    End Using
                End Using
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
            ' The two counts are added, so a total of zero shows that the certificate and both of
            ' its transactions are gone.
            Assert.Equal(0L, CLng(db.Scalar("SELECT COUNT(*) FROM GiftCerts")) + CLng(db.Scalar("SELECT COUNT(*) FROM Transactions")))
            ' The deletion leaves a record in ConvDelGiftCert that keeps the card number, the
            ' client id and the 30 that was left.
            Assert.Equal("C100|1|30", CStr(db.Scalar("SELECT SerialNum || '|' || Client_ID || '|' || Amount FROM ConvDelGiftCert")))
        End Using
    End Sub

    ' What the tender screen reads for a scanned card number: the certificate and its balance.
    <Fact>
    Public Sub ScannedCardNumberFindsTheCertificateAndItsBalance()
        Using db As New TestDatabase()
            AddCertificate()
            ' GetGiftCertValue answers 1, the seeded certificate's id, for C100, and 0 for a
            ' number that is not in GiftCerts.
            Assert.Equal(1, Utilities.AppointmentUtilities.GetGiftCertValue("C100"))
            ' Read by card number, the balance is the same 50 - 20 = 30.
            Assert.Equal(30D, Utilities.AppointmentUtilities.GetAccountBalance("C100"))
            Assert.Equal(0, Utilities.AppointmentUtilities.GetGiftCertValue("C999"))
            ' A certificate that never expires, checked as the tender checks it.
            Exec("INSERT INTO GiftCerts (Client_ID, CardNumber, OrigAmount) VALUES (?, ?, ?)", 1, "C200", 40D)
            Exec("INSERT INTO Transactions (IDAddress, IDMember, TxnDate, Purchase, Redeemed, Description) VALUES (?, ?, ?, ?, ?, ?)", 2, 1, Today, 40D, 0D, "Sold")
            Assert.Equal(40D, Utilities.AppointmentUtilities.GetAccountBalance("C200", True))
            ' One on its last day, on a workstation that writes its dates with dots.
            Exec("UPDATE GiftCerts SET ExpirationDate = ? WHERE CardNumber = ?", Today, "C100")
            InCulture("de-DE", Sub()
                                   Using answer As Timer = AnswerDialogs()
                                       ' On its last day the certificate still returns its 30. Any
                                       ' message box the check raises is answered.
                                       Assert.Equal(30D, Utilities.AppointmentUtilities.GetAccountBalance("C100", True))
                                   End Using
                                   ' Once they have expired, the client has no certificate balance left.
                                   Exec("UPDATE GiftCerts SET ExpirationDate = ?", Today.AddDays(-1))
                                   Assert.Equal(0D, Utilities.AppointmentUtilities.GetBalanceForClient(1))
                               End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Checks prepaid cards by number. P100 expires in two months and is accepted; P200 expired two
    ''' days ago and is refused, with its reason in LookupStatus.
    ''' </summary>
    <Fact>
    Public Sub PrepaidRedemptionAcceptsACardWithUnitsLeftAndRefusesAnExpiredOne()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Fname, Lname) VALUES (?, ?)", "Ann", "Lee")
            Exec("INSERT INTO PrePaySales (Client_ID, PrePay_Number, Balance, ExpDate, Description) VALUES (?, ?, ?, ?, ?)", 1, "P100", 5D, Today.AddMonths(2), "5 massages")
            Exec("INSERT INTO PrePaySales (Client_ID, PrePay_Number, Balance, ExpDate, Description) VALUES (?, ?, ?, ?, ?)", 1, "P200", 5D, Today.AddDays(-2), "5 facials")
            Using f As New PrePayment.PrePayEntryForm
                f.Show()
                ' GetPrePayData sets PrePayGood, which the test reads after each lookup.
                Run(f, "GetPrePayData", "P100")
                Assert.True(CBool(Member(f, "PrePayGood")))
                Run(f, "GetPrePayData", "P200")
                Assert.False(CBool(Member(f, "PrePayGood")))
                Assert.Equal("Prepaid Card expired", CStr(Member(f, "LookupStatus")))
                Handler(f, "Cancel_Button_Click")
                Assert.True(f.IsDisposed) ' its empty quantity and minutes boxes do not hold it open
            End Using
        End Using
    End Sub

    ' Prepaid button: a prepaid not used yet (no last date), typed in and found by its number, shows its client,
    ' description, price, balance and expiry.
    <Fact>
    Public Sub PrepaidFoundByItsNumberShowsItsClientDescriptionPriceAndBalance()
        Using db As New TestDatabase()
            Exec("INSERT INTO Client (Fname, Lname) VALUES (?, ?)", "Ann", "Lee")
            ' BalanceTextBox is expected to show 4, the ServiceCount, and not the Balance column's
            ' 5. UnitPrice 30 fills the price box.
            Exec("INSERT INTO PrePaySales (Client_ID, PrePay_Number, Balance, ServiceCount, UnitPrice, LastDate, ExpDate, Description) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", 1, "P100", 5D, 4, 30D, DBNull.Value, Today.AddMonths(2), "5 massages")
            Dim f As New PrePayment.PrePayEntryForm
            Dim shown As String = ""
            ' The text boxes are read while the dialog is still open, then Cancel closes it, so
            ' shown holds what the screen displayed.
            RunModal(f, Sub()
                            f.tbPrePayNumber.Text = "P100"
                            ' Pressing Enter in the number box starts the lookup.
                            Run(f, "tbPrePayNumber_KeyDown", f.tbPrePayNumber, New KeyEventArgs(Keys.Enter))
                            shown = String.Join("|", f.FNameTextBox.Text, f.LNameTextBox.Text, f.DescriptionTextBox.Text, f.UnitPriceTextBox.Text, f.BalanceTextBox.Text, f.ExpDateDateTimePicker.Value.Date = Today.AddMonths(2))
                            f.Cancel_Button.PerformClick()
                        End Sub)
            Assert.Equal("Ann|Lee|5 massages|30|4|True", shown)
        End Using
    End Sub

    ''' <summary>
    ''' Lists two prepaids, one ending in 10 days and one in 60, and checks that filter 1 keeps only
    ''' the first.
    ''' </summary>
    <Fact>
    Public Sub PrepaidListFiltersThoseEndingWithinThirtyDays()
        Using db As New TestDatabase()
            Exec("INSERT INTO PrePaySales (PrePay_Number, ExpDate) VALUES (?, ?)", "P1", Today.AddDays(10))
            Exec("INSERT INTO PrePaySales (PrePay_Number, ExpDate) VALUES (?, ?)", "P2", Today.AddDays(60))
            ' Neither is used yet (no last date); the workstation's calendar is not the Gregorian one.
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            ' The default calendar of th-TH is the Thai Buddhist one, so years differ from
            ' Gregorian ones in any date the culture formats or parses.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
            Dim errors As New List(Of String)
            ' Errors raised on the UI thread while the form loads arrive at
            ' Application.ThreadException. They are collected so the test can assert that none
            ' happened.
            Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, te) errors.Add(te.Exception.Message)
            AddHandler Application.ThreadException, onError
            Try
                Using f As New PrePayManagement.PrePayForm
                    f.Show()
                    Assert.Empty(errors)
                    ' Filter 1 leaves one row, P1, the prepaid ending in 10 days.
                    Run(f, "filter", 1)
                    Dim bs As BindingSource = CType(Member(f, "PrePaySalesBindingSource"), BindingSource)
                    Assert.Equal(1, bs.Count)
                    Assert.Equal("P1", CStr(CType(bs.Current, DataRowView)("PrePay_Number")))
                    f.Close()
                End Using
            Finally
                ' Both are undone in Finally, so a failed assertion does not leave the handler or
                ' the Thai culture behind for later tests.
                RemoveHandler Application.ThreadException, onError
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub
    ' The sale's save (ProcessPrePaySales) runs a hidden query, so the row the sale form hands back is written
    ' here column by column, as that save copies it.
    <Fact>
    Public Sub PrepaidSoldOnTheSaleFormIsListedAndPickedByItsNumber()
        Using db As New TestDatabase()
            ' FullName is stored as last name, comma, first name, the form used by the list and by
            ' the rename below.
            Exec("INSERT INTO Client (Fname, Lname, FullName) VALUES (?, ?, ?)", "Ann", "Lee", "Lee, Ann")
            Dim sold As DataRow
            Using g As New App.PrePaySales.PrePaySalesForm
                g._selectedClientId = 1
                ' The sale form is filled in and OK is pressed while it runs modally, and the
                ' dialog result must be OK.
                Assert.Equal(DialogResult.OK, RunModal(g, Sub(x)
                                                             CType(Member(g, "PrePaid_NumberTextBox"), TextBox).Text = "P300"
                                                             CType(Member(g, "PrePayPriceTextBox"), TextBox).Text = "120"
                                                             CType(Member(g, "ServiceQtyTextBox"), TextBox).Text = "4"
                                                             Handler(g, "OKButton_Click")
                                                         End Sub))
                ' The PrePaySales row is kept after the form is gone so that it can be inserted
                ' below.
                sold = g.PrePaySales
                ' The form's client adapter saves a new client and a renamed one.
                Dim clients As Object = Member(g, "ClientAdapter")
                Dim ds As New SolvaRex.SolvaRexDataSet
                clients.Fill(ds)
                ' The new row sets only FullName. Update inserts it and returns 1; the rename is a
                ' second Update that also returns 1, for the changed row.
                Dim added As DataRow = ds.Client.NewRow()
                added("FullName") = "Bo, Al"
                ds.Client.Rows.Add(added)
                Assert.Equal(1, clients.Update(ds))
                ds.Client.Select("FullName = 'Lee, Ann'")(0)("FullName") = "Lee, Anne"
                Assert.Equal(1, clients.Update(ds))
            End Using
            ' Ordered by Client_ID, the names read Lee, Anne (id 1, renamed) then Bo, Al (id 2,
            ' inserted).
            Assert.Equal("Lee, Anne|Bo, Al", CStr(db.Scalar("SELECT group_concat(FullName, '|') FROM (SELECT FullName FROM Client ORDER BY Client_ID)")))
            ' Only columns that hold a value in the sold row go into the INSERT, with one ?
            ' placeholder per column and the values passed in the same order.
            Dim cols = sold.Table.Columns.Cast(Of DataColumn).Where(Function(c) Not sold.IsNull(c)).ToArray()
            Exec("INSERT INTO PrePaySales (" & String.Join(", ", cols.Select(Function(c) c.ColumnName)) & ") VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")", cols.Select(Function(c) sold(c)).ToArray())
            Using f As New PrePayManagement.PrePayForm
                f.Show()
                ' Filter 0 lists the inserted P300 alone.
                Run(f, "filter", 0)
                Dim bs As BindingSource = CType(Member(f, "PrePaySalesBindingSource"), BindingSource)
                Assert.Equal(1, bs.Count)
                Assert.Equal("P300", CType(Member(f, "tbPrePayNumber"), TextBox).Text)
                Assert.Equal("P300", CStr(CType(Member(f, "PrePaySalesDataGridView"), DataGridView).Rows(0).Cells("DataGridViewTextBoxColumn14").Value))
                ' Raising the selection event by hand stores the selected number in
                ' _selectedNumber.
                Handler(f, "PrePaySalesDataGridView_SelectionChanged")
                Assert.Equal("P300", f._selectedNumber)
                Application.DoEvents() ' the list's pending messages run while it is open, not in the next test's dialog
                f.Close()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Shows the prepaid history for CustomerId 5. Rows are matched on Emp_ID, so the Emp_ID 6 row
    ''' is left out. The running units are 5 after the sale, then 5 - 2 = 3 after the redemption.
    ''' </summary>
    <Fact>
    Public Sub PrepaidHistoryShowsTheRunningUnitsOfOnePackageAndDeletesARedemption()
        Using db As New TestDatabase()
            Exec("INSERT INTO PrePayredeem (Emp_ID, ServiceQty, Emp_Code, Daily_TranDate) VALUES (?, ?, ?, ?)", 5, 5, "Sale", Today.AddDays(-9))
            Exec("INSERT INTO PrePayredeem (Emp_ID, ServiceQty, Emp_Code, Daily_TranDate) VALUES (?, ?, ?, ?)", 5, -2, "Redeem", Today.AddDays(-3))
            Exec("INSERT INTO PrePayredeem (Emp_ID, ServiceQty, Emp_Code, Daily_TranDate) VALUES (?, ?, ?, ?)", 6, 4, "Sale", Today)
            Using f As New App.PrePay.PrePayTransactionsForm
                f.CustomerId = 5
                f.Show()
                Dim rows As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("PrePayTransactions")
                Assert.Equal({5, 3}, rows.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("PrePayRedeem_WID"))).Select(Function(r) CInt(r("Balance"))).ToArray())
                ' A person picks the redemption line, which may be deleted.
                Dim bs As BindingSource = CType(Member(f, "PrePayTransactionsBindingSource"), BindingSource)
                ' Find gives the index of the Redeem row; with that row current, the delete button
                ' is visible.
                bs.Position = bs.Find("Emp_Code", "Redeem")
                Assert.True(CType(Member(f, "btnDeleteRedeem"), Button).Visible)
                Application.DoEvents()
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "btnDeleteRedeem_Click")
                End Using
                f.Close()
            End Using
            ' Ids 1 and 3 remain: the redemption, id 2, was deleted and the other rows were kept.
            Assert.Equal("1,3", CStr(db.Scalar("SELECT group_concat(PrePayRedeem_WID) FROM PrePayredeem")))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeAndPeriodPickerReturnsTheChosenActiveEmployeeAndDays()
        Using db As New TestDatabase()
            Exec("INSERT INTO Employee (Name, Active) VALUES (?, ?)", "Dana", True)
            Exec("INSERT INTO Employee (Name, Active) VALUES (?, ?)", "Gone", False)
            Using f As New CertificateForms.ValidityPeriodDialog
                f.Show()
                Dim names As ComboBox = CType(Member(f, "NameComboBox"), ComboBox)
                ' Dana is at index 3 of the four entries. Choosing her and period index 6 returns
                ' her id 1, her name and 730 days.
                Assert.Equal(4, names.Items.Count)
                names.SelectedIndex = 3
                CType(Member(f, "ComboBox1"), ComboBox).SelectedIndex = 6
                Handler(f, "OK_Button_Click")
                Assert.Equal(1, f.SelectedEmployeeId)
                Assert.Equal("Dana", f.SelectedEmployeeName)
                Assert.Equal(730, f.SelectedDays)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PersonPickerStartsOnTheLinesClientAndReturnsTheOneChosen()
        ' The client list is built in memory, so this test uses no database.
        Dim clients As New DataTable()
        clients.Columns.Add("Client_ID", GetType(Integer))
        clients.Columns.Add("FullName", GetType(String))
        clients.Rows.Add(1, "Lee, Ann")
        clients.Rows.Add(2, "Ray, Bob")
        Using f As New CertificateDialogs.CertificateSelectDialog
            ' ClientView is set by reflection: as a property if the form has one, and otherwise as
            ' a field, public or not.
            Dim p As PropertyInfo = f.GetType().GetProperty("ClientView", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If p IsNot Nothing Then p.SetValue(f, New DataView(clients)) Else f.GetType().GetField("ClientView", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(f, New DataView(clients))
            ' SelectedClientId is set before Show, so the combo opens on Ray, Bob. Picking index 0
            ' afterwards changes the id to 1.
            f.SelectedClientId = 2
            f.Show()
            Dim combo As ComboBox = CType(Member(f, "FullNameComboBox"), ComboBox)
            Assert.Equal("Ray, Bob", combo.Text)
            combo.SelectedIndex = 0
            Assert.Equal(1, f.SelectedClientId)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the history window from the lookup screen and checks its running balances in date
    ''' order.
    ''' </summary>
    <Fact>
    Public Sub CertificateHistoryShowsEachTransactionWithItsRunningBalance()
        Using db As New TestDatabase()
            AddCertificate()
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Try
                Using f As New GiftCertificates4.CertificateLookupForm
                    f._certId = 1
                    f.Show()
                    f.LoadCertsById()
                    Dim balances As Decimal() = Nothing
                    ' The timer polls until the history window appears, reads its balances and
                    ' closes it. The assertion needs those values to be read before
                    ' btnHistory_Click returns.
                    Dim t As New Timer With {.Interval = 50}
                    AddHandler t.Tick, Sub()
                                           Dim h = Application.OpenForms.OfType(Of CardTransactions.TransactionHistoryForm)().FirstOrDefault()
                                           If h Is Nothing Then Return
                                           t.Stop()
                                           balances = h.SolvaRex.TransactionQuery.Rows.Cast(Of DataRow).OrderBy(Function(r) CDate(r("TxnDate"))).Select(Function(r) CDec(r("Balance"))).ToArray()
                                           h.Close()
                                       End Sub
                    t.Start()
                    Handler(f, "btnHistory_Click")
                    t.Dispose()
                    ' In date order: 50 after the sale five days ago, then 30 after yesterday's
                    ' redemption.
                    Assert.Equal({50D, 30D}, balances)
                    f.Close()
                End Using
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
        End Using
    End Sub

    ' Job 7: an unused prepaid (no sale order, no package) is deleted: its number goes and the sale stays as a credit.
    <Fact>
    Public Sub UnusedPrepaidIsDeletedAndItsSaleStaysAsACredit()
        Using db As New TestDatabase()
            ' Two packages and two prepaids are seeded, both prepaids with today's LastDate. The
            ' second one, P2, is made current for deletion.
            Exec("INSERT INTO PrePays (Description, Count) VALUES (?, ?)", "Five cuts", 5)
            Exec("INSERT INTO PrePays (Description, Count) VALUES (?, ?)", "Ten cuts", 10)
            Exec("INSERT INTO PrePaySales (PrePay_Number, ExpDate, LastDate) VALUES (?, ?, ?)", "P1", Today.AddDays(10), Today)
            Exec("INSERT INTO PrePaySales (PrePay_Number, ExpDate, LastDate) VALUES (?, ?, ?)", "P2", Today.AddDays(60), Today)
            Using f As New PrePayManagement.PrePayForm
                f.Show()
                Dim bs As BindingSource = CType(Member(f, "PrePaySalesBindingSource"), BindingSource)
                bs.Position = 1
                Assert.True(CType(Member(f, "btnDelete"), Button).Visible)
                Application.DoEvents() ' the list's pending messages run before the question, as they have when a person clicks
                Using answer As Timer = AnswerDialogs()
                    Handler(f, "btnDelete_Click")
                End Using
                f.Close()
            End Using
            ' P2's row is still there, as the count of 2 shows, but its number is gone.
            ' group_concat skips nulls, so only P1 is listed.
            Assert.Equal("P1", CStr(db.Scalar("SELECT group_concat(PrePay_Number) FROM PrePaySales")))
            Assert.Equal(2L, CLng(db.Scalar("SELECT count(*) FROM PrePaySales")))
            ' Both packages in PrePays are untouched.
            Assert.Equal(2L, CLng(db.Scalar("SELECT count(*) FROM PrePays")))
        End Using
    End Sub
End Class
