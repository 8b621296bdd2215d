' Records one cash-drawer movement as a new CashDrawer row, prints a receipt for it and ends with
' the drawer output step. On load the form fills its data, adds a blank bound row and puts a blank
' employee row in the list. Each radio button calls Set_ReasonTextBox_Value, which sets
' _transactionMode and strText and prefills the reason. The OK click then routes the amount by
' mode, asks for confirmation, prints through Print_Receipts, commits the row and calls
' Cash_Dr_Saved, which closes the form. Starting cash (-1) is handed to another CashDrawerForm,
' and RecordStartingCash and RecordTransaction are public entry points that write "Change" entries
' directly.
Imports Utilities
Imports Session
Imports OnAccountPayments

Namespace CashDrawer2
Public Class CashDrawerForm
    ''' <summary>
    ''' Mode codes are assigned in Set_ReasonTextBox_Value: 0 change, 1 cash withdrawal, 2 cash
    ''' deposit, 3 petty withdrawal, 4 petty deposit, 5 vendor payment, -1 starting cash. The
    ''' default 2 is the deposit route if no radio button has fired yet.
    ''' </summary>
    Public _transactionMode As Integer = 2
    ''' <summary>
    ''' Transaction label printed on receipts for modes 1 to 5. Modes 0 and -1 do not set it, so it
    ''' keeps whatever label was last chosen.
    ''' </summary>
    Private strText As String = ""
    ''' <summary>
    ''' Unscaled height of the header picture, read before each receipt so Display8_SetUpBarCode can
    ''' scale from it.
    ''' </summary>
    Private ImageheightMgr As Integer
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
    Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        ' Negative means starting cash, which is handled by the other form in the Else branch.
        If _transactionMode >= 0 Then
            'For cash drawer
            AmountInTextBox.Text = "0"
            AmountOutTextBox.Text = "0"
            ' The saved row's code column holds the mode number, so the row records which kind of
            ' movement it was.
            CodeTextBox.Text = CType(_transactionMode, String)
            Select Case _transactionMode
                Case 0
                ' Payout kinds put the amount in the Out column. Answering No leaves without
                ' saving or closing, so the user can still edit.
                Case 1, 3, 5
                    AmountOutTextBox.Text = TextBox1.Text
                    If MsgBox("Are You Sure You Want To PayOut These Cash ? ", vbYesNo) = MsgBoxResult.Yes Then
                        Print_Receipts(strText, AmountOutTextBox.Text, ReasonTextBox.Text)
                    Else
                        Exit Sub
                    End If
                ' Deposit kinds put the amount in the In column.
                Case 2, 4
                    AmountInTextBox.Text = TextBox1.Text
                    If MsgBox("Are You Sure You Want To Deposit These Cash ? ", vbYesNo) = MsgBoxResult.Yes Then
                        Print_Receipts(strText, AmountInTextBox.Text, ReasonTextBox.Text)
                    Else
                        Exit Sub
                    End If
                ' No radio button shown sets mode 6. Here the receipt question comes only after
                ' the first Yes.
                Case 6
                    AmountInTextBox.Text = TextBox1.Text
                    If MsgBox("Are You Sure You Want To POA These Cash ? ", vbYesNo) = MsgBoxResult.Yes Then
                        If MsgBox("Do You Want To Print The Customer Copy Receipt ", vbYesNo) = MsgBoxResult.Yes Then
                            Print_Receipts("Change - Deposit", AmountInTextBox.Text, ReasonTextBox.Text)
                        End If
                    End If
            End Select
            CashDrawerBindingSource.EndEdit()
            ' EndEdit pushes the bound text boxes into the new row before it is saved.
            CashDrawerAdapter.Update(Me.SolvaRex)

        Else
            ' Global qualifies the root CashDrawer namespace so this resolves to a different form,
            ' not to this CashDrawer2 class.
            Dim Change As New Global.CashDrawer.CashDrawerForm
            Change.PreviousAmount = CDbl(Me.TextBox1.Text)
            ' Anything but OK from that dialog leaves this form open with nothing saved. OK falls
            ' through to Cash_Dr_Saved.
            If Change.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        End If
        Cash_Dr_Saved()
    End Sub
    Private Sub Cash_Dr_Saved()
        ' The access check runs again at save time. Failing it closes the form before any output
        ' is sent.
        If AppointmentUtilities.CheckScreenAccess("CashDrawer", Nothing) = False Then Me.Close() : Exit Sub
        ' Exactly one output path runs: serial data, or an optional EmptyReport print followed by
        ' SendCharCodes.
        If AppState.IsRegex = True Then
            Call AppointmentUtilities.SendSerialData()
        Else
            If AppState.PrintMxReports = True Then
                ' AppState.Notes holds the chosen printer name. When it is empty, the EmptyReport
                ' print is skipped.
                If AppState.Notes.Length > 0 Then
                    EmptyReport.Document.PrinterSettings.PrinterName = AppState.Notes
                    EmptyReport.Document.Print()
                End If
            End If
            AppointmentUtilities.SendCharCodes()
        End If

        ' Every successful save path ends here, so the form handles one transaction per opening.
        Close()


    End Sub
    ''' <summary>
    ''' Fills the receipt report's fields from the arguments and AppState, then prints it on the
    ''' printer in AppState.Notes. If no printer is chosen, nothing prints.
    ''' </summary>
    Private Sub Print_Receipts(ByVal cTransType As String, ByVal cAmount As String, ByVal cReason As String)
        ' When AppState.IsReviewed is set, ReceiptReport58 is used in place of ReceiptReport for
        ' this and later receipts.
        If AppState.IsReviewed Then ReceiptReport = ReceiptReport58
        ' The base height must be read before Display8_SetUpBarCode, because that call overwrites
        ' this same field with the scaled height.
        ImageheightMgr = ReceiptReport.Fields.Item("HeaderPic").Subreport.Fields.Item("HeaderPic").Height
        Display8_SetUpBarCode(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page, ReceiptReport)
        ' The SVD field is set only for modes 1 through 5. Modes 0 and 6 leave it as it was.
        If Me._transactionMode > 0 And Me._transactionMode < 6 Then
            ReceiptReport.Fields.Item("SVD").Text = "SVD"
        End If

        ReceiptReport.Fields.Item("Trans").Text = cTransType
        ReceiptReport.Fields.Item("PrinterName").Text = AppState.State
        ReceiptReport.Fields.Item("CSR").Text = AppState.BasePath
        ReceiptReport.Fields.Item("NOP").Text = cAmount
        ReceiptReport.Fields.Item("Reason").Text = cReason
        ReceiptReport.DataSource.Recordset = SolvaRex.CashDrawer
        ' The settings are multiplied by 1440 twips per inch, so an offset of 0.25 gives a
        ' 360-twip margin.
        ReceiptReport.Layout.MarginLeft = My.Settings.ReceiptOffsetX * 1440
        ReceiptReport.Layout.MarginTop = My.Settings.ReceiptOffsetY * 1440
        ReceiptReport.Layout.MarginRight = 0
        ' Only when no printer is stored is the user asked to pick one. If the dialog is
        ' cancelled, Notes stays empty and the Try block prints nothing.
        If AppState.Notes.Length = 0 Then
            If Me.PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AppState.Notes = Me.PrintDialog1.PrinterSettings.PrinterName
            End If
        End If
        Try
            If AppState.Notes.Length > 0 Then
                ' The current printer is saved before printing and restored afterwards.
                AppointmentUtilities.SaveCurrentPrinter()
                ReceiptReport.Render()
                ReceiptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                ' AppState.Version supplies the number of copies.
                ReceiptReport.Document.PrinterSettings.Copies = AppState.Version
                ReceiptReport.Document.Print()
                AppointmentUtilities.RestoreSavedPrinter()


            End If
        Catch ex As Exception
            ' Printing errors are only reported here. The caller goes on to save and close as
            ' usual.
            MsgBox("The Following Error Happen During Printing: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When Use_Barcode is set, shows the header picture with the Barcode value as its picture,
    ''' scales its height and sets its alignment. Otherwise it hides the picture.
    ''' </summary>
    Private Sub Display8_SetUpBarCode(ByVal Use_Barcode As Boolean, ByVal Barcode As String, ByVal Barcode_Size As Double, ByVal barcode_Align As Integer, ByVal CReport As C1.C1Report.C1Report)
        If Use_Barcode Then
            CReport.Fields.Item("HeaderPic").Visible = True
            CReport.Fields.Item("HeaderPic").Subreport.Fields.Item("HeaderPic").Picture = Barcode
            ' The height scales from the stored base, so a Barcode_Size of 1.5 with a base of 720
            ' gives 1080.
            CReport.Fields.Item("HeaderPic").Subreport.Fields.Item("HeaderPic").Height = Barcode_Size * ImageheightMgr
            ' Only 0 centres the picture. Every other value right-aligns it.
            If barcode_Align = 0 Then
                CReport.Fields.Item("HeaderPic").Subreport.Fields.Item("HeaderPic").PictureAlign = C1.C1Report.PictureAlignEnum.CenterTop
            Else
                CReport.Fields.Item("HeaderPic").Subreport.Fields.Item("HeaderPic").PictureAlign = C1.C1Report.PictureAlignEnum.RightTop
            End If
        Else
            CReport.Fields.Item("HeaderPic").Visible = False
        End If
    End Sub

    Private Sub EmployeeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
        ' Copies the selected Emp_ID into the bound box. The blank row added on load gives -1
        ' here.
        Emp_IDTextBox.Text = EmployeeComboBox.SelectedValue
        Enable_Update()

    End Sub
    Private Sub ReasonTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReasonTextBox.TextChanged
        Enable_Update()
    End Sub
    Private Sub CashDrawerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mono validates every bound box on close, and an empty one bound to a number column cancels it.
        e.Cancel = False
    End Sub
    Private Sub CashDrawer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Access is checked against the "SplashScreen1" entry, and failing it closes the form
        ' before any data loads.
        If AppointmentUtilities.CheckScreenAccess("SplashScreen1", Nothing) = False Then Me.Close() : Exit Sub
        CashDrawerAdapter.Fill(SolvaRex)
        ' The new row is what the bound text boxes edit. EndEdit and Update later commit it.
        CashDrawerBindingSource.AddNew()
        UIDTextBox.Text = "0"
        DateDateTimePicker.Value = Now
        ' The label shows today's date and the day's total with two decimals, for example "OPENED
        ' AT 150.00".
        rbStartingCash.Text = "Starting Cash " & Format(Today, "dd-MMM-yyyy") & " OPENED AT " & Format(AppointmentUtilities.GetDayTotal(Today), "##0.00")
        ' A row with Emp_ID -1 and an empty Name is added before the fill, giving the combo a
        ' blank entry that keeps OK disabled through Enable_Update.
        Dim drw As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.NewEmployeeRow
        drw.Emp_ID = -1
        drw.Name = ""
        SolvaRex.Employee.AddEmployeeRow(drw)
        Me.EmpAdapter.SelectCommand.CommandText = "SELECT Name, Emp_ID FROM Employee WHERE (GroupMem = 1)"
        Me.EmpAdapter.Fill(Me.SolvaRex)


        Emp_IDTextBox.Text = EmployeeComboBox.SelectedValue
        ' This value is immediately recomputed by Enable_Update, which also requires an employee.
        btnAcctPayment.Enabled = AppState.IsHidden Or AppState.IsExpanded
        CashTextBox.Text = Format$(0, "##0.00")
        CheckTextBox.Text = Format$(0, "##0.00")
        CCTextBox.Text = Format$(0, "##0.00")
        AuthCodeTextBox.Text = ""
        ReferenceIDTextBox.Text = ""
        Enable_Update()
    End Sub
    Private Sub Enable_Update()
        ' OK needs a non-blank employee and a non-empty reason. Whitespace alone counts as a
        ' reason, because only the employee text is trimmed.
        okButton.Enabled = EmployeeComboBox.Text.Trim.Length > 0 And ReasonTextBox.Text.Length > 0
        btnAcctPayment.Enabled = EmployeeComboBox.Text.Trim.Length > 0 And (AppState.IsHidden Or AppState.IsExpanded)
    End Sub
    Private Sub rbChange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbChange.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub Set_ReasonTextBox_Value()
        ' Any time no radio button is checked, the reason is cleared and _transactionMode keeps
        ' its last value.
        Dim TexttOut As String = ""
        If rbChange.Checked Then
            _transactionMode = 0
            TexttOut = ""
        End If
        If rbCashWithdrawl.Checked Then
            _transactionMode = 1
            TexttOut = "Cash Withdrawl -1"
            strText = "Cash Withdrawl -1"
        End If
        If rbCashDeposit.Checked Then
            _transactionMode = 2
            TexttOut = "Cash Deposit -2"
            strText = "Cash Deposit -2"
        End If
        If rbPettyCashWitdrawl.Checked Then
            _transactionMode = 3
            TexttOut = "PettyCash Witdrawl -3"
            strText = "PettyCash Witdrawl -3"
        End If
        If rbPettyCashDeposit.Checked Then
            _transactionMode = 4
            TexttOut = "PettyCash Deposit -4"
            strText = "PettyCash Deposit -4"
        End If
        If rbVendorPayment.Checked Then
            _transactionMode = 5
            TexttOut = "Vendor Payment -5"
            strText = "Vendor Payment -5"
        End If
        If rbStartingCash.Checked Then
            _transactionMode = -1
            TexttOut = "Starting Cash "
        End If
        ' Prefills the reason and puts the caret at its end, so the user types details after the
        ' label.
        ReasonTextBox.Text = TexttOut
        ReasonTextBox.Focus()
        ReasonTextBox.SelectionStart = ReasonTextBox.Text.Length
    End Sub
    Private Sub rbCashWithdrawl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Setting Handled to True drops the key, so the utility's result decides which keystrokes
        ' reach the box.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ' Normalizes the amount on leaving the box, so "12.5" becomes "12.50" and non-numeric text
        ' becomes "0.00".
        If IsNumeric(TextBox1.Text) Then
            TextBox1.Text = Format$(CDec(TextBox1.Text), "##0.00")
        Else
            TextBox1.Text = Format$(0, "##0.00")
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    Private Sub rbCashDeposit_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCashDeposit.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbCashWithdrawl_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCashWithdrawl.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbPettyCashDeposit_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPettyCashDeposit.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbPettyCashWitdrawl_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPettyCashWitdrawl.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbVendorPayment_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVendorPayment.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbVendorPayment_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbCashWithdrawl_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_ReasonTextBox_Value()
    End Sub
    Private Sub rbStartingCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStartingCash.CheckedChanged
        Set_ReasonTextBox_Value()
    End Sub
    ''' <summary>
    ''' Writes a "Change" cash-drawer row from the given parts and logs a matching transaction entry
    ''' with payment id 0. It does not print and does not close the form.
    ''' </summary>
    Public Sub RecordStartingCash(ByVal ID As Integer, ByVal pcash As Decimal, ByVal pcheck As Decimal, ByVal pcc As Decimal, ByVal prefid As String, ByVal AuthCode As String)
        ' The total is the sum of the three parts, so 100 + 20 + 5.5 is stored as "125.50".
        AmountInTextBox.Text = Format$(pcash + pcheck + pcc, "##0.00")
        CashTextBox.Text = Format$(pcash, "##0.00")
        CCTextBox.Text = Format$(pcc, "##0.00")
        CheckTextBox.Text = Format$(pcheck, "##0.00")
        ReferenceIDTextBox.Text = prefid
        AuthCodeTextBox.Text = AuthCode
        ReasonTextBox.Text = "Change"
        CodeTextBox.Text = "0"
        CidTextBox.Text = ID
        ' The amount is logged as negative, the opposite sign to the AmountIn column.
        AppointmentUtilities.LogTransactionEntry(ID, 0, 1, -CDec(AmountInTextBox.Text), "Change", 0)
        CashDrawerBindingSource.EndEdit()
        CashDrawerAdapter.Update(Me.SolvaRex.CashDrawer)

    End Sub
    ''' <summary>
    ''' Logs a "Change" payment and a transaction entry, optionally prints a receipt, then runs
    ''' Cash_Dr_Saved, which closes the form. If the entry is not confirmed, nothing is logged.
    ''' </summary>
    Public Sub RecordTransaction(ByVal ID As Integer, ByVal pcash As Decimal, ByVal pcheck As Decimal, ByVal pcc As Decimal, ByVal prefid As String, ByVal AuthCode As String)
        AmountInTextBox.Text = Format$(pcash + pcheck + pcc, "##0.00")
        Dim writtenBefore As Boolean = False
        ' A credit card amount above zero skips the question and is treated as already written.
        If pcc > 0 Then writtenBefore = True
        If writtenBefore = False Then writtenBefore = MsgBox("Was This Written Before In The CashBook?", vbYesNo) = MsgBoxResult.Yes
        If writtenBefore Then
            Dim Paymentid As Integer = 0
            ' The employee combo's value is passed as the payer. The returned id links the
            ' transaction entry to this payment.
            Paymentid = AppointmentUtilities.LogPaymentEntry(ID, CInt(EmployeeComboBox.SelectedValue), pcash, pcheck, pcc, prefid, AuthCode, "Change")
            AppointmentUtilities.LogTransactionEntry(ID, 0, 1, -CDec(AmountInTextBox.Text), "Change", Paymentid)
            If MsgBox("Do You Want To Print The Customer Copy Receipt ", vbYesNo) = MsgBoxResult.Yes Then
                Print_Receipts("Change", AmountInTextBox.Text, "Change")
            End If
            Cash_Dr_Saved()
        End If
    End Sub
    Private Sub btnAcctPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcctPayment.Click
        ' Opens the on-account form with the typed amount and the selected employee's value, and
        ' passes this form in as _paymentPoster.
        Dim A As New OnAccountForm
        A.Amount.Text = Me.TextBox1.Text
        A._paymentPoster = Me
        A._accountNumber = Me.EmployeeComboBox.SelectedValue
        A.ShowDialog()

    End Sub
End Class
End Namespace
