' Collects a sale's tender amounts in cash, check, credit, gift, coupon, points and account boxes,
' totals them into the tendered box, and on save can run a credit charge before storing the cash,
' check and credit amounts and closing with OK. At load the form sets a flag that decides the card
' path: an external card program run with the amount, or one of two web gateways chosen from
' application state flags. An approved gateway charge prints a customer copy and a merchant copy
' of a receipt, then posts the charge. clearamts reformats and retotals the boxes each time one of
' them loses focus, and the gift lookup and clear buttons reuse it.
Namespace Checkout
Public Class PaymentForm
    ''' <summary>
    ''' Passed as the certificate id to the gift certificate lookup form.
    ''' </summary>
    Public RegisterId As Integer
    ''' <summary>
    ''' Passed to GetEmployeeName2 to get the name sent with a gateway charge.
    ''' </summary>
    Public TerminalId As Integer
    ''' <summary>
    ''' These three are set only at the end of a save that was not aborted, so the caller reads them
    ''' after the dialog returns OK.
    ''' </summary>
    Public CashTendered As Decimal
    Public CreditTendered As Decimal
    Public CheckTendered As Decimal
    ''' <summary>
    ''' AuthCode and RefId are filled only when a gateway reports an approval; otherwise they keep
    ''' their earlier values.
    ''' </summary>
    Public AuthCode As String = ""
    Public RefId As Object = Nothing
    Public CustomerName As String
    Public SkipCardPrompt As Boolean
    Public ApplyGiftOnly As Boolean
    Public LoyaltyBalance As Decimal
    Public GiftAppliedTotal As Decimal
    Public SkipGiftApply As Boolean
    Public LoyaltyPoints As Integer
    Public ScanCode As String
    Public GiftBalance As Decimal
    ''' <summary>
    ''' True when the tendered total is at least the amount due; set only by clearamts.
    ''' </summary>
    Private tendered As Boolean
    ''' <summary>
    ''' Set at load and read on save: true sends credit through the external program and keeps both
    ''' gateways from running.
    ''' </summary>
    Private filexists As Boolean


    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cardname.Text = ""
        GiftBalance = 0
        giftlbl.Text = ""
        GiftBal.Text = "0.00"
        clearamts()

        ' Or (not OrElse) checks both fixed paths every time; the Reference path is checked only
        ' when it is not empty.
        filexists = System.IO.File.Exists("C:\MagTeks\HIDMagTek.exe") Or System.IO.File.Exists("C:\MagTeks\Modernice.exe")
        If Session.AppState.Reference.Length > 0 Then
            filexists = filexists Or System.IO.File.Exists(Session.AppState.Reference)
        End If

    End Sub
    Private Sub tb_keypressevent(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CashTextBox.KeyPress _
        , CheckTextBox.KeyPress, CCTextBox.KeyPress, GiftTextBox.KeyPress, CouponTextBox.KeyPress, AccountTextBox.KeyPress, ptText.KeyPress
        ' A true Handled value drops the keystroke, so the helper's result decides which
        ' characters reach the tender boxes.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub tbleavefocus_event(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTextBox.LostFocus _
         , CheckTextBox.LostFocus, CCTextBox.LostFocus, GiftTextBox.LostFocus, CouponTextBox.LostFocus, AccountTextBox.LostFocus _
         , ptText.LostFocus
        clearamts()
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click

        ' The form stays disabled while a charge runs, and each early exit below enables it again
        ' and restores the cursor.
        Me.Enabled = False
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim postname, post As String
        Dim postamt As Double
        ' A nonzero credit amount counts, so a negative amount also goes to the external program,
        ' as a refund.
        If clsNumfilter(CCTextBox.Text) <> 0 And filexists Then

            Dim p As Process
            Dim pidentify As String = ""

            ' The Reference path wins over the two fixed paths, which are tried in the order
            ' shown.
            If System.IO.File.Exists(Session.AppState.Reference) Then
                pidentify = Session.AppState.Reference
            ElseIf System.IO.File.Exists("C:\MagTeks\HIDMagTek.exe") Then
                pidentify = "C:\MagTeks\HIDMagTek.exe"
            ElseIf System.IO.File.Exists("C:\MagTeks\Modernice.exe") Then
                pidentify = "C:\MagTeks\Modernice.exe"
            End If

            If clsNumfilter(CCTextBox.Text) > 0 Then
                ' VB strings have no escapes, so the argument holds a literal backslash-t; for
                ' 12.5 it reads "SALE 12.50\tip=A".
                p = System.Diagnostics.Process.Start(pidentify, "SALE " & Format(clsNumfilter(CCTextBox.Text), "0.00") & "\tip=A")
            Else
                ' Format keeps the sign, so -5 gives "REFUND -5.00\tip=A".
                p = System.Diagnostics.Process.Start(pidentify, "REFUND " & Format(clsNumfilter(CCTextBox.Text), "0.00") & "\tip=A")
            End If

            ' Polls HasExited until the card program closes; the form stays disabled meanwhile.
            While Not p.HasExited
                'wait till process closes on it's own.
            End While

            ' The card program's outcome comes only from this question; any answer but Yes returns
            ' to the credit box without storing amounts.
            If MsgBox("Credit transaction completed?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                CCTextBox.Focus()
                Me.Enabled = True
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

        End If


        postname = Utilities.AppointmentUtilities.GetEmployeeName2(TerminalId)
        ' The invoice number is "5556" followed by the counter value; it goes on the receipt and
        ' into both the charge and the post call.
        post = "5556" & CStr(Utilities.AppointmentUtilities.GetNextCounterValue())
        postamt = Convert.ToDouble(clsNumfilter(CCTextBox.Text))
        ' The gateway checks need opposite flag values: this one needs IsSaved true and
        ' NeedsRefresh false, the second needs the reverse. If both flags match, neither gateway
        ' runs, yet the amounts are still stored below.
        If clsNumfilter(CCTextBox.Text) <> 0 And Session.AppState.IsSaved And Not filexists And Not Session.AppState.NeedsRefresh Then

            Dim SP As New UniquePayPro.SalonPP(True, Session.AppState.SecondaryConnection)

            ' Any reply but Yes aborts the save the same way the card program path does.
            If SP.ProcessWebCard(postamt, post, postname, CStr(Session.AppState.State), Session.AppState.VersionString) <> DialogResult.Yes Then
                CCTextBox.Focus()
                Me.Enabled = True
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' The processor answers "APPROVED", as the sale's tender form reads it; the second gateway
            ' matches case-insensitively. Any other result skips printing and posting and continues to
            ' the tender totals.
            If SP.Result = "APPROVED" Then
                AuthCode = SP.AuthCode
                RefId = SP.RefID

                ' Builds a one-row data set that the receipt report prints from.
                Dim tic As Global.SolvaRex.SolvaRexDataSet.CCDataRow
                Dim tr As New Global.SolvaRex.SolvaRexDataSet
                tic = tr.CCData.NewCCDataRow()
                tic.TxnID = CStr(RefId)

                tic.Account = SP.CardType & " " & SP.CardNo
                tic.ExpDate = SP.ExpDate
                tic.Name = "Loyalty ID: " & CustomerName
                tic.Invoice = post

                tic.AuthCode = AuthCode
                tic.Amount = CDec(postamt)
                tic.CopyName = "CUSTOMER COPY"
                tr.CCData.AddCCDataRow(tic)
                ' IsArchived is tested second, so it wins when both flags are set; when neither is
                ' set, ReceiptReport keeps its current report.
                If Session.AppState.IsReviewed Then
                    ReceiptReport = pos58receipt
                End If
                If Session.AppState.IsArchived Then
                    ReceiptReport = pos582receipt
                End If
                ReceiptReport.DataSource.Recordset = tr.CCData
                ReceiptReport.Fields("address").Text = CStr(Session.AppState.State)
                ReceiptReport.Fields("compdesc").Text = Session.AppState.BasePath
                ' The offset setting is multiplied by 1440, so an offset of 0.25 gives a margin of
                ' 360.
                ReceiptReport.Layout.MarginLeft = CType(My.Settings.ReceiptOffsetX * 1440, Double)
                ReceiptReport.Layout.MarginTop = CType(My.Settings.ReceiptOffsetY * 1440, Double)
                ReceiptReport.Layout.MarginRight = 0


                ' Notes holds the receipt printer name; the dialog appears only while it is empty,
                ' so the first choice is reused for later sales.
                If Session.AppState.Notes.Length = 0 Then
                    If PrintDialog1.ShowDialog = DialogResult.OK Then
                        Session.AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
                    End If
                End If


                ' If the printer dialog was cancelled, nothing prints, but the charge is still
                ' posted below.
                If Session.AppState.Notes.Length > 0 Then
                    Utilities.AppointmentUtilities.SaveCurrentPrinter()
                    ReceiptReport.Document.PrinterSettings.PrinterName = Session.AppState.Notes
                    ReceiptReport.Document.Print()
                    MsgBox("print second")
                    ' The same row is relabeled and the report rendered again, so the second print
                    ' is the merchant copy.
                    tic.CopyName = "MERCHANT COPY"
                    ReceiptReport.Render()
                    ReceiptReport.Document.Print()
                    ' Pairs with SaveCurrentPrinter so the printer active before the receipt is
                    ' active again.
                    Utilities.AppointmentUtilities.RestoreSavedPrinter()
                End If

                ' On this gateway only credit card charges are posted after the receipt.
                If SP.IsCredit Then
                    If Not SP.PostAuthorize(Format(postamt, "0.00"), post, SP.Token) Then
                        MsgBox("The Charge could not be processed: " & SP.Result)
                    End If
                End If

            End If
        End If

        If clsNumfilter(CCTextBox.Text) <> 0 And Session.AppState.NeedsRefresh And Not filexists And Not Session.AppState.IsSaved Then
            ' Writes into shared app state, so the flag stays false after this form closes.
            If Session.AppState.IsExpanded Then
                Session.AppState.CanDelete = False
            End If

            Dim SP2 As New MerchantWare.SalonMW(Session.AppState.CanDelete, Session.AppState.SecondaryConnection)

            If SP2.ProcessWebCard(postamt, post, postname, CStr(Session.AppState.State), Session.AppState.VersionString) <> DialogResult.Yes Then
                CCTextBox.Focus()
                Me.Enabled = True
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' A contains test on the upper-cased result, so "Approved 1234" also counts.
            If SP2.Result.ToUpper.Contains("APPROVED") Then
                AuthCode = SP2.AuthCode
                RefId = SP2.RefID

                Dim tic As Global.SolvaRex.SolvaRexDataSet.CCDataRow
                Dim tr As New Global.SolvaRex.SolvaRexDataSet
                tic = tr.CCData.NewCCDataRow()
                tic.TxnID = CStr(RefId)

                tic.Account = SP2.CardType & " " & SP2.CardNo
                tic.ExpDate = SP2.ExpDate
                tic.Name = "Loyalty ID: " & CustomerName
                tic.Invoice = post

                tic.AuthCode = AuthCode
                tic.Amount = CDec(postamt)
                tic.CopyName = "CUSTOMER COPY"
                tr.CCData.AddCCDataRow(tic)
                If Session.AppState.IsReviewed Then
                    ReceiptReport = pos58receipt
                End If
                If Session.AppState.IsArchived Then
                    ReceiptReport = pos582receipt
                End If
                ReceiptReport.DataSource.Recordset = tr.CCData
                ReceiptReport.Fields("address").Text = CStr(Session.AppState.State)
                ReceiptReport.Fields("compdesc").Text = Session.AppState.BasePath
                ReceiptReport.Layout.MarginLeft = CType(My.Settings.ReceiptOffsetX * 1440, Double)
                ReceiptReport.Layout.MarginTop = CType(My.Settings.ReceiptOffsetY * 1440, Double)
                ReceiptReport.Layout.MarginRight = 0


                If Session.AppState.Notes.Length = 0 Then
                    If PrintDialog1.ShowDialog = DialogResult.OK Then
                        Session.AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
                    End If
                End If


                If Session.AppState.Notes.Length > 0 Then
                    Utilities.AppointmentUtilities.SaveCurrentPrinter()
                    ReceiptReport.Document.PrinterSettings.PrinterName = Session.AppState.Notes
                    ReceiptReport.Document.Print()
                    MsgBox("print second")
                    tic.CopyName = "MERCHANT COPY"
                    ReceiptReport.Render()
                    ReceiptReport.Document.Print()
                    Utilities.AppointmentUtilities.RestoreSavedPrinter()
                End If


                ' Unlike the first gateway, this one posts the charge without an IsCredit check.
                If Not SP2.PostAuthorize(Format(postamt, "0.00"), post, SP2.Token) Then
                    MsgBox("The Charge could not be processed: " & SP2.Result)
                End If
            End If
        End If

        ' Reached after a decline or after no charge at all, so the dialog still returns OK with
        ' the typed amounts.
        CashTendered = clsNumfilter(CashTextBox.Text)
        CheckTendered = clsNumfilter(CheckTextBox.Text)
        CreditTendered = clsNumfilter(CCTextBox.Text)

        Me.Enabled = True
        Cursor = System.Windows.Forms.Cursors.Default

        ' Setting DialogResult closes the modal form and returns OK to the caller.
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes with Cancel; the public tender fields keep their earlier values.
        DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub


    Private Sub clearamts()

        ' If AmountTextBox does not parse, CDbl throws and the catch skips the rest, so tendered
        ' and the label keep their earlier state.
        Try

            tbTendered.Text = calctendered()
            ' The round trip through clsNumfilter normalizes the total to two decimals before the
            ' comparison.
            tbTendered.Text = Format(clsNumfilter(tbTendered.Text), "0.00")
            tendered = CDbl(tbTendered.Text) >= CDbl(AmountTextBox.Text)

            AmtDuelbl.Visible = False

            If tendered Then
                btnsave.Focus()
            End If

        Catch ex As System.Exception

        End Try

    End Sub


    ''' <summary>
    ''' Text that is empty or does not parse gives 0, so "abc" gives 0 and "-3.5" gives -3.5.
    ''' </summary>
    Private Function clsNumfilter(ByVal tbstr As String) As Decimal

        Dim Numfilterout As Decimal = 0.0

        If tbstr.Length > 0 Then
            Try
                Numfilterout = CDec(tbstr)
            Catch ex As System.Exception

            End Try
        End If
        clsNumfilter = Numfilterout
    End Function

    ''' <summary>
    ''' Each box is rewritten as a two-decimal number; cash "10" and credit "5.5" become "10.00" and
    ''' "5.50" and return "15.50".
    ''' </summary>
    Private Function calctendered() As String
        Dim total As Decimal

        total = 0

        CashTextBox.Text = Format(clsNumfilter(CashTextBox.Text), "0.00")
        total = total + clsNumfilter(CashTextBox.Text)

        CheckTextBox.Text = Format(clsNumfilter(CheckTextBox.Text), "0.00")
        total = total + clsNumfilter(CheckTextBox.Text)

        CCTextBox.Text = Format(clsNumfilter(CCTextBox.Text), "0.00")
        total = total + clsNumfilter(CCTextBox.Text)

        GiftTextBox.Text = Format(clsNumfilter(GiftTextBox.Text), "0.00")
        total = total + clsNumfilter(GiftTextBox.Text)

        CouponTextBox.Text = Format(clsNumfilter(CouponTextBox.Text), "0.00")
        total = total + clsNumfilter(CouponTextBox.Text)

        ptText.Text = Format(clsNumfilter(ptText.Text), "0.00")
        total = total + clsNumfilter(ptText.Text)

        ' The account box is added before it is reformatted; the total is the same either way.
        total = total + clsNumfilter(AccountTextBox.Text)
        AccountTextBox.Text = Format(clsNumfilter(AccountTextBox.Text), "0.00")

        calctendered = Format(total, "0.00")

    End Function

    Private Sub PwdLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AmountTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextBox.TextChanged
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tbTendered_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTendered.TextChanged
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim cardform As New GiftCertificates4.CertificateLookupForm
        ' The lookup loads certificates for this register id before the form is shown.
        cardform._certId = RegisterId
        cardform.LoadCertsById()

        If cardform.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The gift box is zeroed and retotaled first, so the tendered box holds the other
            ' tenders only.
            GiftTextBox.Text = "0.00"
            clearamts()

            ' The "0" prefix makes an empty box read as 0. With amount 50 and 30 tendered, 20
            ' remains: a Price of 25 fills 20.00 and a Price of 15 fills 15.00.
            If Session.AppState.Price >= CDec("0" & AmountTextBox.Text) - CDec("0" & tbTendered.Text) Then
                GiftTextBox.Text = Format(CDec("0" & AmountTextBox.Text) - CDec("0" & tbTendered.Text), "0.00")
            Else
                GiftTextBox.Text = Format(Session.AppState.Price, "0.00")
            End If

            clearamts()
            GiftTextBox.Focus()
        End If
    End Sub

    Private Sub CashTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTextBox.TextChanged

    End Sub

    Private Sub CheckTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckTextBox.TextChanged

    End Sub

    Private Sub GiftTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GiftTextBox.TextChanged
    End Sub

    Private Sub ptText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ptText.LostFocus
        clearamts()
    End Sub

    Private Sub ptText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ptText.TextChanged

    End Sub

    Private Sub CCTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCTextBox.TextChanged

    End Sub

    Private Sub ScanBox_GetFocus(sender As Object, e As EventArgs) Handles ScanBox.GotFocus
    End Sub
    Private Sub ScanBox_KeyPress(sender As Object, e As KeyEventArgs) Handles ScanBox.KeyDown

    End Sub

    Private Sub ApplyGiftBalance()
        ' Amount due less every tender except gift; with amount 40, cash 10 and coupon 5, 25 is
        ' due.
        Dim amountDue As Decimal = clsNumfilter(AmountTextBox.Text)
        amountDue = amountDue - clsNumfilter(CashTextBox.Text)
        amountDue = amountDue - clsNumfilter(CheckTextBox.Text)
        amountDue = amountDue - clsNumfilter(CCTextBox.Text)
        amountDue = amountDue - clsNumfilter(CouponTextBox.Text)
        amountDue = amountDue - clsNumfilter(ptText.Text)

        ' Fills the smaller of balance and amount due: a balance of 30 gives 25.00 and a balance
        ' of 20 gives 20.00. A zero balance or SkipGiftApply sets 0.00.
        If GiftBalance > 0 And Not SkipGiftApply Then
            If GiftBalance > amountDue Then
                GiftTextBox.Text = Format(amountDue, "0.00")
            Else
                GiftTextBox.Text = Format(GiftBalance, "0.00")
            End If
        Else
            GiftTextBox.Text = "0.00"
        End If
    End Sub

    Private Sub BtnScanLoyalty_Click(sender As Object, e As EventArgs) Handles BtnScanLoyalty.Click
        ' Moves focus to the scan box, and leaving it moves focus on to the apply button.
        ScanBox.Focus()

    End Sub

    Private Sub ScanBox_LostFocus(sender As Object, e As EventArgs) Handles ScanBox.LostFocus
        ApplyButton.Focus()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Clears the scanned code and gift balance, then retotals without the gift amount.
        ScanCode = ""
        GiftBalance = 0
        GiftTextBox.Text = "0.00"
        giftlbl.Text = ""
        clearamts()

    End Sub

    Private Sub ScanBox_TextChanged(sender As Object, e As EventArgs) Handles ScanBox.TextChanged

    End Sub

    Private Sub ApplyButton_TextChanged(sender As Object, e As EventArgs) Handles ApplyButton.Click

    End Sub
End Class
End Namespace
