Imports System.Windows.Forms

' Cash drawer and its device path (issue 9), through the program's own forms on a fresh database. Modal screens are
' driven from a timer inside their ShowDialog loop.
<Collection("Forms")>
Public Class CashDrawerTests

    <Fact>
    Public Sub StartingCashOpensTheDayAndASecondEntryReplacesTheAmount()
        Using db As New TestDatabase()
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
    Public Sub CashRegisterStatusShowsAClosedDayWithItsStartingCashAndTheReopenButton()
        Using db As New TestDatabase()
            Using f As New CashDrawer.CashDrawerForm()
                f.PreviousAmount = 150.0
                f.OpenDate = Today
                RunModal(f, Sub() f.OK_Button.PerformClick())
            End Using
            db.Scalar("UPDATE CashDrawerMgt SET IsComplete = -1")
            Using f As New CashDrawer3.CashDrawerCloseForm()
                f.DateTimePicker1.Value = Today
                f.IsReviewOnly = True
                RunModal(f, Sub()
                                Assert.Equal(150D, CDec(f.OpenAmountTextBox.Text))
                                Assert.True(f.Button1.Visible)
                            End Sub)
                Assert.False(f.Visible)
            End Using
        End Using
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
        Environment.SetEnvironmentVariable("WINSPOOL_DIR", dir)
        Try
            Session.AppState.UseFixedWidth = True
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
        Dim settings As Object = GetType(Session.AppState).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing)
        Dim setting = Sub(name As String, v As Object) settings.GetType().GetProperty(name).SetValue(settings, v)
        Using db As New TestDatabase()
            Try
                Dim f As New ReceiptPrinting.ReceiptSettingsForm()
                RunModal(f, Sub(w)
                                f.HasPrinterCheckBox.Checked = True
                                f.PrinterNameTextBox.Text = "Receipt1"
                                f.HeaderTextBox.Text = "Thank you" : f.HeaderTextBox.DataBindings(0).WriteValue()
                                f.ApptHeadTextBox.Text = "Next visit" : f.ApptHeadTextBox.DataBindings(0).WriteValue()
                                f.RadioButton2.Checked = True
                                f.Button1.PerformClick()
                                Assert.False(f.Visible)
                            End Sub)
                Assert.Equal("Thank you|Next visit|1", db.Scalar("SELECT ReceiptHeader & '|' & NextApptHeader & '|' & (IsPos58 <> 0) FROM PrinterPrefs"))
                Assert.Equal("Receipt1", Session.AppState.Notes)
                Assert.Equal("Thank you", Session.AppState.BasePath)
                Assert.Equal("Next visit", Session.AppState.Extension)
                Assert.True(Session.AppState.IsReviewed)
            Finally
                setting("HasPrinter", False) : setting("PrinterName", "") : setting("Pos58", False) : setting("Sequence", "")
                settings.GetType().GetMethod("Save").Invoke(settings, Nothing)
                Session.AppState.Notes = "" : Session.AppState.IsReviewed = False : Session.AppState.IsWordMatch = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OnAccountScreenListsTheClientsWithTheirBalance()
        Using db As New TestDatabase()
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
