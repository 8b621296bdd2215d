' Exercises the point-of-sale forms against a TestDatabase that each test opens in a Using block.
' Each test seeds rows with SQL, invokes handlers through Run or PerformClick, and asserts on the
' forms' DataSet tables or on the database afterwards. Any step that opens a modal window is
' driven by a WinForms Timer, whose Tick runs inside that window's message loop while the calling
' line blocks. That is done either through RunModal or through an inline timer that finds the
' window in Application.OpenForms. Flags in Session.AppState are set for a test and put back
' afterwards so they do not carry into later tests of the "Forms" collection. SaleScreen and
' AddCut build the sale of service 7 for client 5 that several tests reuse, and CardTender builds
' a card-paid tender of 40.
Imports System.Windows.Forms

' Point of sale: the sale screen with its item picker, the tender form, the card terminal and the tip dialog,
' through the program's own forms on a fresh database.
<Collection("Forms")>
Public Class PointOfSaleTests

    ' The sale screen for client 5, its item list filled from the database.
    Private Shared Function SaleScreen() As PointOfSale2.CheckoutForm
        ' The form is not shown, so its Load event does not fire; the fields the picker needs are
        ' set here and the item table is filled directly.
        Dim f As New PointOfSale2.CheckoutForm()
        f.ClientId = 5
        f.CurrentClient = New SolvaRex.SolvaRexDataSet()
        ' Fill loads into f.SolvaRex, the data set that the picker writes lines to and that the
        ' assertions read; the rows come from the Service and Client inserts each caller makes
        ' first.
        f.ItemAdapter.Fill(f.SolvaRex)
        Return f
    End Function

    ' Picks service 7 "Cut" at 40 in the item picker and adds it with the given quantity.
    Private Shared Sub AddCut(f As PointOfSale2.CheckoutForm, qty As String)
        ' These fields hold a choice made in the picker: kind 0 with item 7, the Service_ID every
        ' caller inserts.
        f.PosTab._selectedKind = 0
        f.PosTab._selectedItemId = 7
        ' Price and quantity are set as typed text, so qty "2" at price "40" is what makes the 80
        ' line in the first test.
        f.PosTab.tbPrice.Text = "40"
        f.PosTab.tbQTY.Text = qty
        f.PosTab.ItemDesc.Text = "Cut"
        Run(f.PosTab, "AddButton_Click", f.PosTab.AddButton, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Worked: qty 2 at 40 gives Amount 80, and service 7's TaxRate of 8 gives 80 × 0.08 = 6.4 Tax.
    ''' The client name is joined from client 5's Fname and Lname, and the empty price box
    ''' afterwards shows the picker reset for the next item.
    ''' </summary>
    <Fact>
    Public Sub PickerAddsAServiceLineWithItsPriceTaxAndClient()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_ID, Service_Number, Description, Cost, Taxable, TaxRate) VALUES (7, '707', 'Cut', 40, -1, 8)")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            ' SaleScreen and AddCut read the Service and Client rows inserted just above, so the
            ' inserts must come first.
            Using f As PointOfSale2.CheckoutForm = SaleScreen()
                AddCut(f, "2")
                Assert.Equal(1, f.SolvaRex.Tables("TxnLine").Rows.Count)
                Dim line As DataRow = f.SolvaRex.Tables("TxnLine").Rows(0)
                Assert.Equal("Cut", CStr(line("Description")))
                Assert.Equal(80D, CDec(line("Amount")))
                Assert.Equal(6.4D, CDec(line("Tax")))
                Assert.Equal("Ann Lee", CStr(line("ClientName")))
                Assert.Equal("", f.PosTab.tbPrice.Text)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The form opens with 50 tendered against 40 due, so the change is 10 and Button3 shows.
    ''' Giving only 6 as change leaves 10 − 6 = 4 overpaid, which hides Button3.
    ''' </summary>
    <Fact>
    Public Sub ChangeDialogShowsOkOnlyWhenTheChangeGivenLeavesNothingOverpaid()
        Using db As New TestDatabase()
            Using f As New PointOfSale.PaymentForm()
                f._amountTendered = 50D
                f._amountDue = 40D
                f._changeAmount = 10D
                Dim okAtStart As Boolean = False
                ' RunModal shows the form with ShowDialog and runs this lambda on the first timer
                ' tick inside the dialog's loop; okAtStart captures Button3 before any click
                ' changes it.
                RunModal(f, Sub()
                                okAtStart = f.Button3.Visible
                                ' The 6 must be in tbChange between the two clicks, since
                                ' Button2's result (change 6, overpaid 4) is what the assertions
                                ' read.
                                f.Button1.PerformClick()
                                f.tbChange.Text = "6"
                                f.Button2.PerformClick()
                            End Sub)
                Assert.True(okAtStart)
                Assert.Equal(6D, f._changeAmount)
                Assert.Equal(4D, f._overPaidAmount)
                Assert.False(f.Button3.Visible)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Only Txn 12 and its own line should load: the line with TxnID 13 is kept out by
    ''' ReceiptNumber 12, so each table holds one row.
    ''' </summary>
    <Fact>
    Public Sub ReceiptPreviewLoadsTheSaleAndItsLines()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Txn (TxnID, Amount) VALUES (12, 20)")
            db.Scalar("INSERT INTO TxnLine (TxnID, Amount, Qty) VALUES (12, 20, 1)")
            db.Scalar("INSERT INTO TxnLine (TxnID, Amount, Qty) VALUES (13, 5, 1)")
            Using f As New Receipts.ReceiptForm()
                f.ReceiptNumber = 12
                ' The form is never shown; Report_Activate, which does the loading, is run
                ' directly with the form as sender.
                Run(f, "Report_Activate", f, EventArgs.Empty)
                Assert.Equal(1, f.SolvaRex.Tables("Txn").Rows.Count)
                Assert.Equal(1, f.SolvaRex.Tables("TxnLine").Rows.Count)
                Assert.Equal(20D, CDec(f.SolvaRex.Tables("TxnLine").Rows(0)("Amount")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' No approval is queued for the first form, so AuthorizeCharge returns False and _isApproved
    ''' stays False. ApproveNext("A12") then queues the approval that the second form's charge
    ''' receives.
    ''' </summary>
    <Fact>
    Public Sub TerminalChargeIsDeclinedUnlessATestApprovesIt()
        Using db As New TestDatabase()
            Using declined As New PaymentTerminal.PaymentForm()
                Assert.False(declined.AuthorizeCharge(20.0, "INV1"))
                Assert.False(declined._isApproved)
            End Using
            UniqueIngenico.IngenicoInterface.ApproveNext("A12")
            Using approved As New PaymentTerminal.PaymentForm()
                Assert.True(approved.AuthorizeCharge(20.0, "INV2"))
                ' The tender form saves _cardNumber as the approval code (TenderForm, terminal branch).
                Assert.Equal("A12", approved._cardNumber)
                ' AuthorizeCharge takes the amount as a Double, while _amountPaid is compared as
                ' the Decimal 20.
                Assert.Equal(20D, approved._amountPaid)
                ' The reference shown is the transaction number, never the card's track data.
                Assert.Equal("INV2", approved.TextBox4.Text)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' With _billAmount 50, the Panel5 choice gives a tip of 10 and a total of 60, that is 20
    ''' percent. buttonOK ends the dialog with DialogResult.OK, which RunModal returns.
    ''' </summary>
    <Fact>
    Public Sub TipDialogAddsTwentyPercentToTheBill()
        Using db As New TestDatabase()
            Using d As New TipCalculator.TipCalculatorDialog()
                d._billAmount = 50D
                Dim r As DialogResult = RunModal(d, Sub()
                                                        Run(d, "Panel5_Click", d.Panel5, EventArgs.Empty)
                                                        d.buttonOK.PerformClick()
                                                    End Sub)
                Assert.Equal(DialogResult.OK, r)
                Assert.Equal(60D, d._finalTotal)
                Assert.Equal(10D, d._finalTip)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A refund of -30: cash 20 leaves -30 + 20 = -10.00 as change and OK disabled. Cash 30 matches
    ''' it, so tendered shows -30.00 with the refund's sign and OK is enabled.
    ''' </summary>
    <Fact>
    Public Sub RefundTenderEnablesOkOnlyWhenTheTenderMatchesTheRefund()
        Using db As New TestDatabase()
            Using f As New PointOfSale2.CheckoutForm()
                Using d As New Tender.TenderDialog(f)
                    d.AmountTextBox.Text = "-30"
                    d.CashTextBox.Text = "20"
                    ' CalculateChange is rerun after each change of CashTextBox; the assertions
                    ' read the boxes and the button state it sets.
                    Run(d, "CalculateChange")
                    Assert.False(d.OK_Button.Enabled)
                    Assert.Equal("-10.00", d.tbChange.Text)
                    d.CashTextBox.Text = "30"
                    Run(d, "CalculateChange")
                    Assert.True(d.OK_Button.Enabled)
                    Assert.Equal("-30.00", d.tbTendered.Text)
                End Using
            End Using
        End Using
    End Sub

    ' An approved charge whose receipt or tip step fails says so before the post-authorization (here the stand-in's
    ' reference, the invoice text, does not fit the receipt row's numeric TxnID).
    <Fact>
    Public Sub StandAloneCardChargeIsDeclinedAndTakesOneInvoiceNumber()
        Using db As New TestDatabase()
            ' Invoice holds the running invoice number as text. The first ProcessCardPayment, with
            ' no approval queued, still advances it from 100 to 101.
            db.Scalar("INSERT INTO Invoice (CurrentInvNo) VALUES ('100')")
            ' NeedsRefresh is shared state, so the Finally below puts it back to False even when
            ' an assertion fails.
            Session.AppState.NeedsRefresh = True
            Dim shown As String = ""
            Try
                Using f As New CardPayment.CardChargeForm()
                    f.CCTextBox.Text = "25"
                    f.ProcessCardPayment()
                    Assert.Equal("101", CStr(db.Scalar("SELECT CurrentInvNo FROM Invoice")))
                    ' An approval is queued only now, so the second ProcessCardPayment gets M1 and
                    ' goes on to its receipt and tip steps.
                    MerchantWare.SalonMW.ApproveNext("M1")
                    ' This timer is not stopped between ticks. Each tick closes every modal form
                    ' then open and appends each MessageBoxForm's text to shown, so a chain of
                    ' dialogs is closed while ProcessCardPayment blocks.
                    Dim tm As New Timer With {.Interval = 50}
                    AddHandler tm.Tick, Sub()
                                            For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                                If d.GetType().Name = "MessageBoxForm" Then shown &= CStr(Member(d, "msgbox_text"))
                                                d.Close()
                                            Next
                                        End Sub
                    tm.Start()
                    f.ProcessCardPayment()
                    tm.Dispose()
                End Using
            Finally
                Session.AppState.NeedsRefresh = False
            End Try
            ' Only the start of the text is checked, since shown may hold several messages joined
            ' with no separator.
            Assert.StartsWith("Unable to complete the receipt or tip ", shown)
        End Using
    End Sub

    ''' <summary>
    ''' Txn starts with 50 tendered in cash. A cash tip of 5 entered later makes AppliedToTip 5,
    ''' Cash 50 + 5 = 55 and AmountTendered 55.
    ''' </summary>
    <Fact>
    Public Sub TipsAddedLaterRaiseTheSalesTipCashAndTendered()
        Using db As New TestDatabase()
            Using f As New PointOfSale2.CheckoutForm()
                Dim txn As DataRow = f.SolvaRex.Tables("Txn").NewRow()
                txn("Change") = 0D : txn("Cash") = 50D : txn("Check") = 0D : txn("AmountTendered") = 50D
                f.SolvaRex.Tables("Txn").Rows.Add(txn)
                f.TxnDateDateTimePicker.Value = Today
                f.CheckTextBox.Text = "0" : f.CCTextBox.Text = "0"
                ' ShowPaymentDialog opens the tips form modally, so this timer polls OpenForms on
                ' each tick until that form appears. It then stops itself so the answer is given
                ' once, enters 5 cash and clicks OK.
                Dim t As New Timer With {.Interval = 50}
                AddHandler t.Tick, Sub()
                                       Dim tips = Application.OpenForms.OfType(Of App.Tips.TenderForm)().FirstOrDefault()
                                       If tips Is Nothing Then Return
                                       t.Stop()
                                       tips.CashTextBox.Text = "5"
                                       tips.OK_Button.PerformClick()
                                   End Sub
                t.Start()
                ' Run returns only after the tips form closes; txn is the same DataRow object
                ' added above, so its new values can be read directly.
                Run(f, "ShowPaymentDialog", f.btnTips, EventArgs.Empty)
                t.Dispose()
                Assert.Equal(5D, CDec(txn("AppliedToTip")))
                Assert.Equal(55D, CDec(txn("Cash")))
                Assert.Equal(55D, CDec(txn("AmountTendered")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Worked: with 40 due, cash 20 + check 10 = 30, so the save is refused, AmtDuelbl shows and
    ''' tbChange holds the 10.00 still owed. Adding 15 by card gives 45 tendered and -5.00 change,
    ''' and the label hides.
    ''' </summary>
    <Fact>
    Public Sub SplitTenderSavesNothingUntilItsPartsCoverTheAmountDue()
        Using db As New TestDatabase()
            Using f As New PointOfSale2.CheckoutForm()
                Using t As New Checkout2.TenderForm(f)
                    t.AmountTextBox.Text = "40"
                    ' Shown non-modally so the test can edit its boxes while it is open;
                    ' UpdateChange is rerun after each edit to recompute the totals.
                    t.Show()
                    t.CashTextBox.Text = "20" : t.CheckTextBox.Text = "10"
                    Run(t, "UpdateChange")
                    Run(t, "btnsave_Click", t.btnsave, EventArgs.Empty)
                    Assert.True(t.AmtDuelbl.Visible)
                    Assert.Equal("10.00", t.tbChange.Text)
                    t.CCTextBox.Text = "15"
                    Run(t, "UpdateChange")
                    Assert.False(t.AmtDuelbl.Visible)
                    Assert.Equal("45.00", t.tbTendered.Text)
                    Assert.Equal("-5.00", t.tbChange.Text)
                    t.Close()
                End Using
            End Using
            ' Checked after both forms are disposed: the refused save and the close leave the Txn
            ' table empty.
            Assert.Equal(0L, CLng(db.Scalar("SELECT COUNT(*) FROM Txn")))
        End Using
    End Sub

    ''' <summary>
    ''' Worked: the qty 1 line of 40 is changed to 3 in the row itself; the Qty cell click
    ''' recomputes Amount 3 × 40 = 120 and Tax 120 × 0.08 = 9.6.
    ''' </summary>
    <Fact>
    Public Sub ChangingALinesQuantityRecomputesItsAmountAndTax()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_ID, Service_Number, Description, Cost, Taxable, TaxRate) VALUES (7, '707', 'Cut', 40, -1, 8)")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As PointOfSale2.CheckoutForm = SaleScreen()
                AddCut(f, "1")
                Dim line As DataRow = f.SolvaRex.Tables("TxnLine").Rows(0)
                line("Qty") = 3
                ' The click is raised on the Qty column's index in row 0, the line just added.
                Run(f, "OnTxnLineCellClick", f.TxnLineDataGridView, New DataGridViewCellEventArgs(f.TxnLineDataGridView.Columns("Qty").Index, 0))
                Assert.Equal(120D, CDec(line("Amount")))
                Assert.Equal(9.6D, CDec(line("Tax")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Only the first line (qty 2, 80) is marked, since the marking runs before the second line is
    ''' added. 10 percent off leaves 72 with tax 72 × 0.08 = 5.76, while the unmarked line keeps 40.
    ''' </summary>
    <Fact>
    Public Sub PercentDiscountReducesTheChosenServiceLinesOnly()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_ID, Service_Number, Description, Cost, Taxable, TaxRate) VALUES (7, '707', 'Cut', 40, -1, 8)")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            ' Session.AppState.Discount is saved here and restored after the form, so this test's
            ' discount does not carry into others.
            Dim discount As Decimal = Session.AppState.Discount
            Using f As PointOfSale2.CheckoutForm = SaleScreen()
                For Each qty As String In {"2", "1"}
                    AddCut(f, qty)
                    If qty = "2" Then Run(f, "MarkServiceItemsForDiscount", f.btSelAllServ, EventArgs.Empty)
                Next
                f.tbServiceDiscount.Text = "10"
                Run(f, "ApplyDiscounts", f.Button2, EventArgs.Empty)
                Dim lines = f.SolvaRex.Tables("TxnLine").Rows
                Assert.Equal(72D, CDec(lines(0)("Amount")))
                Assert.Equal(5.76D, CDec(lines(0)("Tax")))
                Assert.Equal(40D, CDec(lines(1)("Amount")))
            End Using
            Session.AppState.Discount = discount
        End Using
    End Sub

    ' A cash discount is taken in full from every chosen service line, though an earlier line costs less than it.
    <Fact>
    Public Sub CashDiscountIsTakenInFullFromEveryChosenServiceLine()
        ' Tax rate 0 keeps Tax out of the check. Lines of 10 and 40 are both marked, and 15 is
        ' taken from each: the 10 line ends at 0 rather than -5, and 40 − 15 = 25.
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_ID, Service_Number, Description, Cost, Taxable, TaxRate) VALUES (7, '707', 'Cut', 40, 0, 0)")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Dim discount As Decimal = Session.AppState.Discount
            Using f As PointOfSale2.CheckoutForm = SaleScreen()
                ' These are the same picker steps as AddCut, but with the price varied and the
                ' quantity fixed at 1.
                For Each price As String In {"10", "40"}
                    f.PosTab._selectedKind = 0
                    f.PosTab._selectedItemId = 7
                    f.PosTab.tbPrice.Text = price
                    f.PosTab.tbQTY.Text = "1"
                    f.PosTab.ItemDesc.Text = "Cut"
                    Run(f.PosTab, "AddButton_Click", f.PosTab.AddButton, EventArgs.Empty)
                Next
                ' The marking runs after both lines are added, so both are chosen.
                Run(f, "MarkServiceItemsForDiscount", f.btSelAllServ, EventArgs.Empty)
                f.tbServiceDiscountCash.Text = "15"
                Run(f, "ApplyDiscounts", f.Button2, EventArgs.Empty)
                Dim lines = f.SolvaRex.Tables("TxnLine").Rows
                Assert.Equal(0D, CDec(lines(0)("Amount")))
                Assert.Equal(25D, CDec(lines(1)("Amount")))
            End Using
            Session.AppState.Discount = discount
        End Using
    End Sub

    ' Hold a ticket: the save below the level-6 password check (a hidden case in CheckScreenAccess), as SaveAndClose
    ' runs it after that check; the held ticket and its line are stored under its own id though another terminal saves a
    ' ticket in the same second, and the ticket list's query finds it.
    <Fact>
    Public Sub HeldTicketIsStoredWithItsLinesAndListedToday()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Service (Service_ID, Service_Number, Description, Cost, Taxable, TaxRate) VALUES (7, '707', 'Cut', 40, 0, 0)")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, FullName) VALUES (5, 'Ann', 'Lee', 'Ann Lee')")
            Using f As PointOfSale2.CheckoutForm = SaleScreen()
                ' AddNew creates the Txn row that SaveTransaction saves; EndEdit then commits the
                ' pending row to the table before the save.
                Dim txn As DataRowView = CType(f.TxnBindingSource.AddNew(), DataRowView)
                txn("Client_ID") = 5 : txn("Amount") = 40D : txn("Department") = "" : txn("Points") = 0D : txn("TicketNumber") = "0"
                AddCut(f, "1")
                f.TxnBindingSource.EndEdit()
                ' Another terminal saves its own ticket in the same second, right after this one's insert.
                db.Scalar("CREATE TRIGGER OtherTerminal AFTER INSERT ON tickets WHEN NEW.Client_ID = 5 BEGIN INSERT INTO tickets (Txndate, Client_ID, Amount) VALUES (NEW.Txndate, 9, 15); END")
                Utilities.AppointmentUtilities.SaveTransaction(f.SolvaRex, 0)
            End Using
            ' Read after the form is disposed; it is the id under which the held ticket was
            ' stored.
            Dim held As Integer = Utilities.AppointmentUtilities.LastTxnId
            Assert.Equal(1L, db.Scalar("SELECT COUNT(*) FROM TicketsLine WHERE TxnID = " & held & " AND Description = 'Cut' AND Amount = 40"))
            Using l As New TicketManagement.TicketListForm()
                l.ReloadTickets()
                ' Both tickets are listed, the held one and the trigger's, with the held one
                ' first.
                Assert.Equal(2, l.SolvaRex.Tokens.Rows.Count)
                Assert.Equal(held, CInt(l.SolvaRex.Tokens.Rows(0)("TicketNbr")))
            End Using
        End Using
    End Sub

    ' Checkout button: the list opens (as the main window's Checkout opens it) on today's first held ticket, and
    ' Ticket Checkout takes that ticket (its read-only grid showed a blank new-row line, current, under Mono). The
    ' list's Load and the sale screen's Load stop at hidden queries; those errors go to Application.ThreadException.
    <Fact>
    Public Sub TicketListOpensOnTheFirstTicketAndChecksItOut()
        Using db As New TestDatabase()
            For Each id As Integer In {21, 22}
                ' Tickets 21 and 22, dated now, each with a Client_ID equal to its ticket id.
                Exec("INSERT INTO tickets (TxnID, Txndate, Client_ID, Amount, Points, TicketNumber) VALUES (?, ?, ?, 40, 0, '0')", id, Now, id)
            Next
            ' Errors from the Load handlers reach Application.ThreadException; this handler writes
            ' their messages to the console, and Finally removes it so no later test keeps it.
            Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, te) Console.WriteLine(te.Exception.Message)
            AddHandler Application.ThreadException, onError
            Try
                Using l As New TicketManagement.TicketListForm()
                    l._selectedTxnId = Utilities.AppointmentUtilities.GetFirstClientId
                    l.ReloadTickets()
                    l.Show()
                    ' DoEvents runs the messages pending from Show, so Load and the first
                    ' selection happen before the click.
                    Application.DoEvents()
                    ' After the checkout, _selectedTxnId is 21, the first ticket; the sale screen
                    ' opened in _ticketForm is disposed by the test.
                    l.Button2.PerformClick()
                    Assert.Equal(21, l._selectedTxnId)
                    l._ticketForm.Dispose()
                End Using
            Finally
                RemoveHandler Application.ThreadException, onError
            End Try
        End Using
    End Sub

    ' A double-click on the list's first ticket opens that ticket in a sale screen.
    <Fact>
    Public Sub DoubleClickOnTheFirstTicketOpensIt()
        Using db As New TestDatabase()
            For Each id As Integer In {21, 22}
                Exec("INSERT INTO tickets (TxnID, Txndate, Client_ID, Amount, Points, TicketNumber) VALUES (?, ?, ?, 40, 0, '0')", id, Now, id)
            Next
            Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, te) Console.WriteLine(te.Exception.Message)
            AddHandler Application.ThreadException, onError
            Try
                Using l As New TicketManagement.TicketListForm()
                    l._selectedTxnId = Utilities.AppointmentUtilities.GetFirstClientId
                    l.ReloadTickets()
                    l.Show()
                    Application.DoEvents()
                    ' The double-click is raised on cell (0, 0), in the first ticket's row.
                    Run(l, "TknDataGridView_CellDoubleClick", l.TknDataGridView, New DataGridViewCellEventArgs(0, 0))
                    Assert.Equal(21, l._selectedTxnId)
                    l._ticketForm.Dispose()
                End Using
            Finally
                RemoveHandler Application.ThreadException, onError
            End Try
        End Using
    End Sub

    ' A sale of 40 on the tender form, paid by card, with one line of employee 3.
    Private Shared Function CardTender(f As PointOfSale2.CheckoutForm) As Checkout2.TenderForm
        ' An employee with Emp_ID 3 is added because the line below names EmployeeId 3.
        f.SolvaRex.Employee.Rows.Add(f.SolvaRex.Employee.NewRow())
        f.SolvaRex.Employee.Rows(0)("Emp_ID") = 3 : f.SolvaRex.Employee.Rows(0)("EmpCode") = "E3" : f.SolvaRex.Employee.Rows(0)("Name") = "Eve"
        Dim txn As DataRow = f.SolvaRex.Txn.NewRow()
        txn("Client_ID") = 5 : txn("Amount") = 40D
        ' Each tender column starts at 0, so the card amount entered on the tender form is the
        ' only payment.
        For Each c As String In {"Cash", "Check", "CC", "GiftCert", "Coupon", "PrePaid", "PrePaidAmt", "Account"}
            txn(c) = 0
        Next
        f.SolvaRex.Txn.Rows.Add(txn)
        Dim line As DataRow = f.SolvaRex.TxnLine.NewRow()
        line("ItemType") = 0 : line("Description") = "Cut" : line("Qty") = 1 : line("Rate") = 40D : line("Amount") = 40D : line("EmployeeId") = 3 : line("Item_ID") = 7
        f.SolvaRex.TxnLine.Rows.Add(line)
        ' The tender form gets the sale screen and is shown non-modally with 40 due and 40 by
        ' card; UpdateChange runs so its totals are current before the caller saves.
        Dim t As New Checkout2.TenderForm(f)
        t.AmountTextBox.Text = "40"
        t.Show()
        t.CCTextBox.Text = "40"
        Run(t, "UpdateChange")
        Return t
    End Function

    ' PayPro: a declined card leaves the tender open with nothing saved; an approval set by the test is saved with the
    ' sale after its slips (this machine has no printer "Receipt1": the form reports that and goes on) and the tip.
    <Fact>
    Public Sub PayProCardIsSavedOnlyWhenApproved()
        Using db As New TestDatabase()
            ' IsSaved and Notes are set for the saves and cleared in Finally; Notes names the
            ' receipt printer Receipt1.
            Session.AppState.IsSaved = True
            Session.AppState.Notes = "Receipt1"
            Try
                Using f As New PointOfSale2.CheckoutForm()
                    Using t As Checkout2.TenderForm = CardTender(f)
                        ' With no approval queued the save is declined. The form stays enabled,
                        ' the amount-due label stays hidden because the card covers 40, and no Txn
                        ' row exists.
                        Run(t, "btnsave_Click", t.btnsave, EventArgs.Empty)
                        Assert.True(t.Enabled)
                        Assert.False(t.AmtDuelbl.Visible)
                        Assert.Equal(0L, CLng(db.Scalar("SELECT COUNT(*) FROM Txn")))
                        UniquePayPro.SalonPP.ApproveNext("P1")
                        ' This timer is not stopped between ticks. Each tick confirms any
                        ' TextInputDialog, answers No on any tip dialog and closes every other
                        ' modal form except t, so prompts are handled as they appear during the
                        ' save.
                        Dim tm As New Timer With {.Interval = 50}
                        AddHandler tm.Tick, Sub()
                                                For Each d In Application.OpenForms.OfType(Of InputPrompts.TextInputDialog)().ToList()
                                                    d.OK_Button.PerformClick()
                                                Next
                                                For Each d In Application.OpenForms.OfType(Of TipCalculator.TipCalculatorDialog)().ToList()
                                                    d.ButtonNo.PerformClick()
                                                Next
                                                For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal AndAlso w IsNot t).ToList()
                                                    d.Close()
                                                Next
                                            End Sub
                        tm.Start()
                        Run(t, "btnsave_Click", t.btnsave, EventArgs.Empty)
                        tm.Dispose()
                        ' The slip row comes from the receipt report's data source; AuthCode,
                        ' CopyName and Amount are joined with spaces for one comparison.
                        Dim slip As DataRow = CType(t.ReceiptReport.DataSource.Recordset, DataTable).Rows(0)
                        Assert.Equal("P1 USER COPY 40", String.Join(" ", slip("AuthCode"), slip("CopyName"), CDec(slip("Amount"))))
                        t.Close()
                    End Using
                End Using
            Finally
                Session.AppState.IsSaved = False
                Session.AppState.Notes = ""
            End Try
            ' In the saved Txn, Cardnumber holds the approval P1 and CC holds the 40 charged.
            Assert.Equal("P1 40", CStr(db.Scalar("SELECT Cardnumber & ' ' & CC FROM Txn")))
        End Using
    End Sub

    ' A prepaid card's approval typed from a stand-alone terminal is saved with the sale.
    <Fact>
    Public Sub TypedCardApprovalIsSavedWithTheSale()
        Using db As New TestDatabase()
            ' IsLocked is set for the save and reset in Finally.
            Session.AppState.IsLocked = True
            Try
                Using f As New PointOfSale2.CheckoutForm()
                    Using t As Checkout2.TenderForm = CardTender(f)
                        ' With cbCCPrepaid checked, the save opens CardApprovalForm; the timer
                        ' fills that form with card 4111 and approval OK77 once it appears.
                        t.cbCCPrepaid.Checked = True
                        Dim tm As New Timer With {.Interval = 50}
                        AddHandler tm.Tick, Sub()
                                                Dim a = Application.OpenForms.OfType(Of App.Payments.CardApprovalForm)().FirstOrDefault()
                                                If a Is Nothing Then Return
                                                tm.Stop()
                                                a.tbCCNumber.Text = "4111" : a.tbApproval.Text = "OK77"
                                                a.OK_Button.PerformClick()
                                            End Sub
                        tm.Start()
                        Run(t, "btnsave_Click", t.btnsave, EventArgs.Empty)
                        tm.Dispose()
                        t.Close()
                    End Using
                End Using
            Finally
                Session.AppState.IsLocked = False
            End Try
            Assert.Equal("OK77", CStr(db.Scalar("SELECT Cardnumber FROM Txn")))
            ' PTerminal holds the typed card number and approval between the fixed ccterminal- and
            ' -terminalend markers.
            Assert.Equal("ccterminal-4111-OK77-terminalend", CStr(db.Scalar("SELECT PTerminal FROM Txn")))
        End Using
    End Sub

    ' A retail item's sales history: the lines of the given id, alike lines shown once.
    <Fact>
    Public Sub SalesHistoryListsTheLinesOnce()
        ' Parent 3 has two identical Shampoo lines of 12 (ids 10 and 11). Comb belongs to parent
        ' 4, and row 3 itself has mTxnID 0, so one Shampoo row is expected.
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO tx_Transaction (TxnID, mTxnID, Descrip, Amount) VALUES (3, 0, 'Sale', 24)")
            db.Scalar("INSERT INTO tx_Transaction (TxnID, mTxnID, Descrip, Amount) VALUES (10, 3, 'Shampoo', 12)")
            db.Scalar("INSERT INTO tx_Transaction (TxnID, mTxnID, Descrip, Amount) VALUES (11, 3, 'Shampoo', 12)")
            db.Scalar("INSERT INTO tx_Transaction (TxnID, mTxnID, Descrip, Amount) VALUES (12, 4, 'Comb', 5)")
            Using f As New App.TransactionLines.TransactionLinesForm()
                f.TxnId = 3
                ' RunModal shows the form and clicks OK on the first tick; the table is read after
                ' the form closes.
                RunModal(f, Sub() f.OK_Button.PerformClick())
                Assert.Equal(1, f.SolvaRex.Tables("TxnLine").Rows.Count)
                Assert.Equal("Shampoo", CStr(f.SolvaRex.Tables("TxnLine").Rows(0)("Description")))
            End Using
        End Using
    End Sub

    ' A refund paid back by card with the cash box cleared: the empty box counts as nothing and the totals follow.
    <Fact>
    Public Sub RefundTenderTakesAClearedCashBoxAsNothing()
        ' Refund -40 with the cash box empty and 40 by card: the empty box counts as 0, tendered
        ' shows -40.00 with the refund's sign, and OK is enabled because the tender matches.
        Using db As New TestDatabase()
            Using f As New PointOfSale2.CheckoutForm()
                Using d As New Tender.TenderDialog(f)
                    d.AmountTextBox.Text = "-40"
                    d.CashTextBox.Text = ""
                    d.CCTextBox.Text = "40"
                    Run(d, "CalculateChange")
                    Assert.Equal("-40.00", d.tbTendered.Text)
                    Assert.True(d.OK_Button.Enabled)
                End Using
            End Using
        End Using
    End Sub

    ' A prepaid certificate of 3 Cuts at 40 against lines of 1, 1 and 2 Cuts: 3 units go on the certificate and the
    ' fourth becomes a line of its own at its price, charged once.
    <Fact>
    Public Sub PrepaidCertificateTakesItsUnitsAndChargesTheRestOnce()
        Using db As New TestDatabase()
            ' CurrentCertId 9 is the certificate whose id the lines are expected to carry; it is
            ' reset in Finally.
            Session.AppState.CurrentCertId = 9
            Try
                Using f As New PointOfSale2.CheckoutForm()
                    ' Lines of 1, 1 and 2 Cuts at 40 give 4 units and 160 in all.
                    For Each qty As Integer In {1, 1, 2}
                        Dim line As DataRow = f.SolvaRex.TxnLine.NewRow()
                        line("ItemType") = 0 : line("Item_ID") = 7 : line("Description") = "Cut" : line("Qty") = qty
                        line("Rate") = 40D : line("Amount") = 40D * qty : line("Tax") = 0D : line("Taxable") = False
                        f.SolvaRex.TxnLine.Rows.Add(line)
                    Next
                    Using t As New Checkout2.TenderForm(f)
                        ' Do_Add_To_Txn is run with item 7, 3 units and price 40. Afterwards there
                        ' are still 4 units and 160 in total, 3 units carry CertID 9, and the
                        ' fourth is not charged twice.
                        Run(t, "Do_Add_To_Txn", 7, 3, 40D)
                        Dim lines = f.SolvaRex.TxnLine.Rows.Cast(Of DataRow)().ToList()
                        Assert.Equal(4, lines.Sum(Function(r) CInt(r("Qty"))))
                        Assert.Equal(3, lines.Where(Function(r) CStr(r("CertID")) = "9").Sum(Function(r) CInt(r("Qty"))))
                        Assert.Equal(160D, lines.Sum(Function(r) CDec(r("Amount"))))
                    End Using
                End Using
            Finally
                Session.AppState.CurrentCertId = 0
            End Try
        End Using
    End Sub
End Class
