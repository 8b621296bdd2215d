' Each test builds a TestDatabase, runs one of the program's cash-drawer, payment or
' receipt-settings forms through RunModal with an action that fills boxes and clicks buttons, and
' then checks the rows left in the database or the fields of Session.AppState. Nested dialogs and
' message boxes are answered by WhenShown and Answer. These poll Application.OpenForms from a
' WinForms Timer that ticks on the UI thread inside the running modal loop, so they can act on a
' dialog opened by a click that has not yet returned. Tests that change the shared
' Session.AppState fields, saved settings or environment variables put them back in Finally
' blocks, because later tests in the collection read the same state.
Imports System.Windows.Forms

' Cash drawer and its device path, through the program's own forms on a fresh database. Modal screens are
' driven from a timer inside their ShowDialog loop.
<Collection("Forms")>
Public Class CashDrawerTests

    <Fact>
    Public Sub StartingCashOpensTheDayAndASecondEntryReplacesTheAmount()
        Using db As New TestDatabase()
            ' The same day is opened twice, with 150 and then 175.5. The asserts after the loop
            ' expect a single CashDrawerMgt row holding 175.5, so the second save must replace the
            ' first entry rather than add a row.
            For Each amount As Double In {150.0, 175.5}
                Using f As New CashDrawer.CashDrawerForm()
                    f.PreviousAmount = amount
                    f.OpenDate = Today
                    Assert.Equal(DialogResult.OK, RunModal(f, Sub() f.OK_Button.PerformClick()))
                End Using
            Next
            Assert.Equal(1L, CLng(db.Scalar("SELECT COUNT(*) FROM CashDrawerMgt")))
            Assert.Equal(175.5, CDbl(db.Scalar("SELECT OpenAmount FROM CashDrawerMgt")))
        End Using
    End Sub

    <Fact>
    Public Sub CashRegisterStatusShowsAClosedDayWithItsStartingCashAndReopensIt()
        Using db As New TestDatabase()
            Using f As New CashDrawer.CashDrawerForm()
                f.PreviousAmount = 150.0
                f.OpenDate = Today
                RunModal(f, Sub() f.OK_Button.PerformClick())
            End Using
            ' Closes the day directly in the table (-1 is the Access True value), so that the
            ' close form opened for review has a completed day to show and to reopen.
            db.Scalar("UPDATE CashDrawerMgt SET IsComplete = -1")
            Using f As New CashDrawer3.CashDrawerCloseForm()
                f.DateTimePicker1.Value = Today
                f.IsReviewOnly = True
                Dim result As DialogResult = RunModal(f, Sub()
                                                             Assert.Equal(150D, CDec(f.OpenAmountTextBox.Text))
                                                             Assert.True(f.Button1.Visible)
                                                             ' Answer is armed before the click because the click
                                                             ' raises a box with a Yes button, and PerformClick
                                                             ' does not return until that box is closed.
                                                             Answer("Yes")
                                                             f.Button1.PerformClick()
                                                         End Sub)
                Assert.Equal(DialogResult.OK, result)
                ' After the reopen, IsComplete is expected back at 0.
                Assert.Equal(0L, CLng(db.Scalar("SELECT IsComplete FROM CashDrawerMgt")))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CashRegisterStatusOfADayNotOpenedClosesWhenTheOpeningIsCancelled()
        Using db As New TestDatabase()
            Using f As New CashDrawer3.CashDrawerCloseForm()
                f.DateTimePicker1.Value = Today
                f.IsReviewOnly = True
                ' Today has no CashDrawerMgt row, so opening the close form brings up
                ' CashDrawerForm to take the starting cash; the timer cancels it as soon as it is
                ' shown.
                WhenShown(Function(w) TypeOf w Is CashDrawer.CashDrawerForm, Sub(w) CType(w, CashDrawer.CashDrawerForm).Cancel_Button.PerformClick())
                ' The action is empty because the test expects the outer form to close by itself
                ' with Cancel once the nested opening form is cancelled.
                Assert.Equal(DialogResult.Cancel, RunModal(f, Sub()
                                                              End Sub))
            End Using
            Assert.Equal(0L, CLng(db.Scalar("SELECT COUNT(*) FROM CashDrawerMgt")))
        End Using
    End Sub

    <Fact>
    Public Sub OnAccountCashPaymentFromTheMainMenuOpensTheSerialDrawer()
        Dim port As String = Path.Combine(Path.GetTempPath(), "COM-" & Guid.NewGuid().ToString("N"))
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Fname, Lname, Active, TotalService) VALUES ('Ann', 'Lee', -1, 0)")
            ' Region's text is what the last assert expects to find in the port file. IsRegex is
            ' switched on here and back off in Finally.
            Session.AppState.IsRegex = True : Session.AppState.ComPort = port : Session.AppState.Region = "EndPage"
            Try
                Dim f As New OnAccountPayments.OnAccountForm()
                f._paymentPoster = New CashDrawer2.CashDrawerForm()
                RunModal(f, Sub()
                                ' Position 0 is the "New Client" entry (see the last test), so
                                ' position 1 selects Ann Lee.
                                f.ClientBindingSource.Position = 1
                                f.Amount.Text = "20.00"
                                ' This is armed before the label click that opens the PaymentForm.
                                ' It enters cash equal to the 20.00 amount, then answers the two
                                ' boxes raised by saving: Yes first, then No.
                                WhenShown(Function(w) TypeOf w Is Checkout.PaymentForm, Sub(w)
                                                                                          Dim p = CType(w, Checkout.PaymentForm)
                                                                                          p.CashTextBox.Text = "20.00"
                                                                                          Answer("Yes", "No")
                                                                                          p.btnsave.PerformClick()
                                                                                      End Sub)
                                ' Control.OnClick is protected, so it is invoked through
                                ' reflection to raise Label5's Click event as a user's click
                                ' would.
                                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Label5, {EventArgs.Empty})
                                Assert.Equal(20D, f._cashAmount)
                            End Sub)
                ' The file holds exactly "EndPage", so the drawer text was written once, for this
                ' cash payment.
                Assert.Equal("EndPage", File.ReadAllText(port))
            Finally
                Session.AppState.IsRegex = False
                File.Delete(port)
            End Try
        End Using
    End Sub

    ' Acts on the next form shown (a nested dialog or message box) that test picks, from a timer in its modal loop.
    Private Shared Sub WhenShown(test As Func(Of Form, Boolean), act As Action(Of Form), Optional skip As Form = Nothing)
        ' The timer is stopped and disposed before act runs. This keeps act to a single call, even
        ' when act shows another modal form whose loop keeps processing ticks.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms
                                   ' skip leaves out the form just answered, which can still be
                                   ' listed and visible while its own click is being handled.
                                   If w IsNot skip AndAlso w.Visible AndAlso test(w) Then t.Stop() : t.Dispose() : act(w) : Return
                               Next
                           End Sub
        t.Start()
    End Sub

    ' Answers the next message boxes in turn with the buttons named.
    Private Shared Sub Answer(ParamArray buttons As String())
        AnswerAfter(Nothing, buttons)
    End Sub

    Private Shared Sub AnswerAfter(answered As Form, buttons As String())
        ' The '&' is removed before comparing, so a button captioned "&Yes" matches "Yes".
        Dim find = Function(w As Form) w.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = buttons(0))
        WhenShown(Function(w) find(w) IsNot Nothing, Sub(w)
                                                         ' The next answer is armed before this click because
                                                         ' the click may show the next box at once and block
                                                         ' until it is answered. Passing w as skip keeps that
                                                         ' timer away from the box being closed.
                                                         If buttons.Length > 1 Then AnswerAfter(w, buttons.Skip(1).ToArray())
                                                         find(w).PerformClick()
                                                     End Sub, answered)
    End Sub

    <Fact>
    Public Sub OnAccountCardPaymentDeclinedByTheProcessorIsNotTaken()
        Using db As New TestDatabase()
            Session.AppState.IsSaved = True
            Try
                Using f As New Checkout.PaymentForm()
                    f.AmountTextBox.Text = "30.00"
                    Dim result As DialogResult = RunModal(f, Sub()
                                                                 f.CCTextBox.Text = "30.00"
                                                                 f.btnsave.PerformClick()
                                                                 ' A declined card must leave the payment form open,
                                                                 ' with no credit amount or authorization code
                                                                 ' recorded.
                                                                 Assert.True(f.Visible)
                                                             End Sub)
                    Assert.NotEqual(DialogResult.OK, result)
                    Assert.Equal(0D, f.CreditTendered)
                    Assert.Equal("", f.AuthCode)
                End Using
            Finally
                Session.AppState.IsSaved = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DrawerKickGoesRawToThePrinterPort()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "spool-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' WINSPOOL_DIR sends print jobs to a fresh folder, where the raw job for printer Receipt1
        ' is expected as Receipt1.prn.
        Environment.SetEnvironmentVariable("WINSPOOL_DIR", dir)
        Try
            Session.AppState.UseFixedWidth = True
            ' Region holds the drawer sequence as comma-separated decimal codes. "27,112,0,25,120"
            ' must arrive in the file as exactly those five bytes.
            Session.AppState.Region = "27,112,0,25,120"
            Session.AppState.Notes = "Receipt1"
            Utilities.AppointmentUtilities.SendCharCodes()
            Assert.Equal(New Byte() {27, 112, 0, 25, 120}, File.ReadAllBytes(Path.Combine(dir, "Receipt1.prn")))
        Finally
            Session.AppState.UseFixedWidth = False
            Environment.SetEnvironmentVariable("WINSPOOL_DIR", Nothing)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub PrinterPreferencesAreSavedToPrinterPrefsAndReachTheNextReceipt()
        ' The program's settings class is reached by reflection through its assembly, so the test
        ' can reset the printer settings the form saves.
        Dim settings As Object = GetType(Session.AppState).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        Dim setting = Sub(name As String, v As Object) settings.GetType().GetProperty(name).SetValue(settings, v)
        Using db As New TestDatabase()
            Try
                Dim f As New ReceiptPrinting.ReceiptSettingsForm()
                RunModal(f, Sub(w)
                                f.HasPrinterCheckBox.Checked = True
                                f.PrinterNameTextBox.Text = "Receipt1"
                                ' Setting Text in code does not commit the binding before the
                                ' button is clicked, so WriteValue pushes each value into the
                                ' bound row at once.
                                f.HeaderTextBox.Text = "Thank you" : f.HeaderTextBox.DataBindings(0).WriteValue()
                                f.ApptHeadTextBox.Text = "Next visit" : f.ApptHeadTextBox.DataBindings(0).WriteValue()
                                f.RadioButton2.Checked = True
                                f.Button1.PerformClick()
                                Assert.False(f.Visible)
                            End Sub)
                ' In Access SQL, & joins the text. The trailing 1 shows that choosing RadioButton2
                ' stored a nonzero IsPos58.
                Assert.Equal("Thank you|Next visit|1", db.Scalar("SELECT ReceiptHeader & '|' & NextApptHeader & '|' & (IsPos58 <> 0) FROM PrinterPrefs"))
                Assert.Equal("Receipt1", Session.AppState.Notes)
                Assert.Equal("Thank you", Session.AppState.BasePath)
                Assert.Equal("Next visit", Session.AppState.Extension)
                Assert.True(Session.AppState.IsReviewed)
            Finally
                ' Save persists the settings beyond this run, so they are reset and saved again to
                ' keep later tests from inheriting the receipt printer.
                setting("HasPrinter", False) : setting("PrinterName", "") : setting("Pos58", False) : setting("Sequence", "")
                settings.GetType().GetMethod("Save").Invoke(settings, Nothing)
                Session.AppState.Notes = "" : Session.AppState.IsReviewed = False : Session.AppState.IsWordMatch = False
            End Try
        End Using
    End Sub

    ' Printer preferences with "Preferred Print Size" emptied: Commit refuses it (the box keeps the focus) and Cancel
    ' closes. Clicks go through the buttons' window procedure, as a mouse click does (with its focus change).
    <Fact>
    Public Sub PrinterPreferencesCancelClosesWithThePrintSizeEmptied()
        Using db As New TestDatabase()
            Dim f As New ReceiptPrinting.ReceiptSettingsForm()
            ' Sends WM_LBUTTONDOWN (&H201, wParam 1 for the left button) and then WM_LBUTTONUP
            ' (&H202), both at point (5,5) packed as y<<16 Or x. Unlike PerformClick, this moves
            ' the focus as a mouse click does, so the emptied box gets validated.
            Dim click = Sub(b As Button)
                            For Each m As Integer In {&H201, &H202}
                                Run(b, "WndProc", Message.Create(b.Handle, m, New IntPtr(If(m = &H201, 1, 0)), New IntPtr(5 << 16 Or 5)))
                            Next
                        End Sub
            Dim refused As Boolean
            RunModal(f, Sub()
                            f.LogoHeightTextBox.Focus()
                            f.LogoHeightTextBox.Text = ""
                            click(f.Button1)
                            ' This is read between the two clicks: after Commit, the form must
                            ' still be shown and the emptied box must still have focus.
                            refused = f.Visible AndAlso f.LogoHeightTextBox.Focused
                            click(f.Button2)
                            Assert.False(f.Visible)
                        End Sub)
            Assert.True(refused)
        End Using
    End Sub

    <Fact>
    Public Sub OnAccountScreenListsTheClientsWithTheirBalance()
        Using db As New TestDatabase()
            ' Ann is active (-1) with -25.5, and Bo is inactive (0) with 10. The expected list
            ' shows Bo at $0.00, so an inactive client's TotalService is not shown as its balance,
            ' and "New Client" comes first.
            db.Scalar("INSERT INTO Client (Fname, Lname, Active, TotalService) VALUES ('Ann', 'Lee', -1, -25.5)")
            db.Scalar("INSERT INTO Client (Fname, Lname, Active, TotalService) VALUES ('Bo', 'Old', 0, 10)")
            Dim f As New OnAccountPayments.OnAccountForm()
            RunModal(f, Sub(w)
                            Dim names = f.SolvaRex.Client.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("FullName"))).ToList()
                            Assert.Equal({"New Client", "Ann Lee $-25.50", "Bo Old $0.00"}, names)
                        End Sub)
        End Using
    End Sub
End Class
