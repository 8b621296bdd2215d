Namespace PrePayment
Public Class PrePayEntryForm
    ''' <summary>
    ''' Set by CheckPrePayValidations when the looked-up card passes every check, and read again by
    ''' the timer before it auto-closes the form.
    ''' </summary>
    Private PrePayGood As Boolean = False
    ''' <summary>
    ''' The new transaction row that is created on load; the lookup writes the card's PrePaySales_ID
    ''' and Client_ID into it, or zeros when the card is rejected.
    ''' </summary>
    Public _receipt As SolvaRex.SolvaRexDataSet.PrePayTransactionsRow
    Private LookupStatus As String = ""
    ''' <summary>
    ''' Time the card was accepted; the timer measures the six-second auto-close delay from it.
    ''' </summary>
    Private OneTimeDateTime As Date
    Private AutoCloseActive As Boolean = False
    Private PrepaiClientID As Integer = 0
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' EndEdit commits any pending edits in the bound boxes into the transaction row before the
        ' dialog returns OK.
        Me.PrePayTransactionsBindingSource.EndEdit()

        If cbPrintReceipt.Checked Then
            Dim rp = New Receipts.ReceiptPrintForm
            rp.PrePaySalesId = CInt(Me.PrePaySalesBindingSource.Current("PrePaySales_ID"))
            rp.PrintReceipt()
            rp.Close()
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub CheckPrePayValidations()
        LookupStatus = ""
        ' The card's row is read from index 0, so only the first row the lookup returned is ever
        ' checked. When no row is found, PrePayGood stays False and only the not-found status is
        ' set.
        PrePayGood = If(Me.SolvaRex1.PrePaySales.Rows.Count > 0, True, False)
        If PrePayGood Then
            Dim prp As SolvaRex.SolvaRexDataSet.PrePaySalesRow = CType(Me.SolvaRex1.PrePaySales.Rows(0), SolvaRex.SolvaRexDataSet.PrePaySalesRow)
            If prp.Balance > 0 Then
                If prp.IsExpDateNull Then
                    ' A null expiry becomes tomorrow and is written into the row, so the expiry
                    ' test that follows passes.
                    prp.ExpDate = Now.AddDays(1)
                End If
                If prp.ExpDate >= Now Then
                    If Not prp.IsLastDateNull Then
                        If prp.IsWaitHoursNull Then
                            ' A null wait becomes zero, so the wait test simply compares LastDate
                            ' with Now.
                            prp.WaitHours = 0
                        End If
                        ' Example: LastDate 9:00 with WaitHours 2 gives 11:00; at 10:30 that is
                        ' later than Now, so the card is refused.
                        If prp.LastDate.AddHours(prp.WaitHours) > Now Then
                            LookupStatus = "Prepaid card usage must wait until"
                            PrePayGood = False
                        End If
                    End If
                Else
                    LookupStatus = "Prepaid Card expired"
                    PrePayGood = False
                End If
            Else
                LookupStatus = "No Prepaid Balance remaining"
                PrePayGood = False
            End If
        Else
            LookupStatus = " Prepaid number not found"
        End If
        Me.OK_Button.Enabled = PrePayGood
        Me.tbMyProbs.Text = LookupStatus

        If PrePayGood Then
            _receipt.PrePaySales_ID = Me.SolvaRex1.PrePaySales.Rows(0)("PrePaySales_ID")
            _receipt.Client_ID = Me.SolvaRex1.PrePaySales.Rows(0)("Client_ID")

            Me.AcceptButton = Me.OK_Button
            ' Focusing the quantity box fires its GotFocus handler, which clears AutoCloseActive;
            ' the assignment at the end of this method runs afterwards, so auto-close is still
            ' armed.
            ServiceQtyTextBox1.Text = 1
            ServiceQtyTextBox1.Focus()

            OneTimeDateTime = Now
        Else
            _receipt.PrePaySales_ID = 0
            _receipt.Client_ID = 0
            Me.AcceptButton = Nothing
        End If
        ' Auto-close is armed only for an accepted card. Focusing any of the three detail inputs
        ' disarms it again.
        AutoCloseActive = PrePayGood
    End Sub
    Private Sub PrePayTransactionsForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono validates every bound box on close, and the new redemption's empty number boxes cancel it.
        e.Cancel = False
    End Sub

    Private Sub PrePayTransactionsForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = Session.AppState.HasChanges
        ' A zero-id, empty facility row is added to the table before the adapter fills it with the
        ' stored facilities.
        SolvaRex1.Facility.AddFacilityRow(0, "", 0, 0)
        Me.FacilityAdapter.Fill(Me.SolvaRex1)
        Me.AcceptButton = Nothing
        ' The form works on a single new transaction row; it is added to the table and made the
        ' binding position so the bound boxes edit it.
        _receipt = SolvaRex1.PrePayTransactions.NewPrePayTransactionsRow
        Me.SolvaRex1.PrePayTransactions.AddPrePayTransactionsRow(_receipt)
        Me.PrePayTransactionsBindingSource.MoveFirst()
        tbPrePayNumber.Focus()
    End Sub
    Private Sub GetPrePayData(ByVal thenum As String)
        Dim strCommandText As String = ""
        ''select stmt 1 Does this PrePay exist
        strCommandText = "SELECT PrePaySales.*, Client.Fname, Client.Lname "
        strCommandText &= "FROM PrePaySales LEFT JOIN Client ON PrePaySales.Client_ID = Client.Client_ID "
        ' Card rows with an empty number are excluded, so an empty entry never matches.
        strCommandText &= "WHERE (PrePaySales.PrePay_Number <> '') "
        strCommandText = strCommandText & "AND (PrePaySales.PrePay_Number = ?) "
        Me.GetPrePayStatusAdapter.SelectCommand.CommandText = strCommandText
        Me.GetPrePayStatusAdapter.SelectCommand.Parameters.Clear()
        ' The query uses a positional ? placeholder, so only the parameter's position matters, not
        ' its name.
        Me.GetPrePayStatusAdapter.SelectCommand.Parameters.AddWithValue("LastName", thenum)
        ' The card table is emptied before the fresh rows are merged in, so a previous lookup's
        ' row cannot remain at index 0.
        SolvaRex1.PrePaySales.Clear()
        Dim strpply As New SolvaRex.SolvaRexDataSet
        Me.GetPrePayStatusAdapter.Fill(strpply, "PrePaySales")
        If strpply.PrePaySales.Rows.Count > 0 Then
            PrepaiClientID = strpply.PrePaySales.Rows(0)("PrePaySales_ID")
        Else
            PrepaiClientID = 0
        End If
        Me.SolvaRex1.PrePaySales.Merge(strpply.PrePaySales)
        ''Select STatement 2 - Get the Last date used
        strCommandText = "SELECT TOP (1) PrePaySales.LastDate "
        ' The INNER JOIN returns a LastDate only for cards whose Client_ID matches a client.
        strCommandText &= "FROM Client INNER JOIN "
        strCommandText &= "PrePaySales ON Client.Client_ID = PrePaySales.Client_ID "
        strCommandText &= "WHERE     (PrePaySales.PrePay_Number <> '') "
        strCommandText = strCommandText & "AND (PrePaySales.PrePay_Number = ?) "

        strpply.Clear()

        Me.GetPrePayStatusAdapter.SelectCommand.CommandText = strCommandText
        Me.GetPrePayStatusAdapter.SelectCommand.Parameters.Clear()
        Me.GetPrePayStatusAdapter.SelectCommand.Parameters.AddWithValue("LastName", thenum)
        Me.GetPrePayStatusAdapter.Fill(strpply, "PrePaySales")
        If strpply.PrePaySales.Rows.Count > 0 And SolvaRex1.PrePaySales.Rows.Count > 0 Then
            SolvaRex1.PrePaySales(0)("LastDate") = strpply.PrePaySales.Rows(0)("LastDate")
        Else
            If SolvaRex1.PrePaySales.Rows.Count > 0 Then
                ' When the second query finds nothing, LastDate is cleared, and
                ' CheckPrePayValidations then skips the wait check entirely.
                SolvaRex1.PrePaySales(0)("LastDate") = DBNull.Value
            End If
        End If
        CheckPrePayValidations()
    End Sub
    Private Sub tbPrePayNumber_GotFocus(sender As Object, e As System.EventArgs) Handles tbPrePayNumber.GotFocus
        ' Clearing the accept button lets Enter in the number box run the lookup instead of
        ' pressing OK.
        Me.AcceptButton = Nothing
    End Sub
    Private Sub tbPrePayNumber_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tbPrePayNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetPrePayData(tbPrePayNumber.Text)
        End If
    End Sub

    Private Sub tbPrePayNumber_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbPrePayNumber.TextChanged

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim FrmS As New PrePayManagement.PrePayForm

        ' The search dialog's chosen number is copied into the number box and looked up exactly as
        ' if it had been typed.
        If FrmS.ShowDialog() = DialogResult.OK Then
            tbPrePayNumber.Text = FrmS._selectedNumber
            GetPrePayData(tbPrePayNumber.Text)
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Not AutoCloseActive Then
            ' The countdown label is shown only while auto-close is armed.
            autocloseLabel.Visible = False
        Else
            autocloseLabel.Visible = True
            'OneTimeDateTime assigned in CheckPrePayValidations once a prepayment is verified
            If PrePayGood And Now.Subtract(OneTimeDateTime).TotalSeconds > 6 Then
                Me.PrePayTransactionsBindingSource.EndEdit()
                If cbPrintReceipt.Checked Then
                    Dim rp = New Receipts.ReceiptPrintForm
                    rp.PrePaySalesId = CInt(Me.PrePaySalesBindingSource.Current("PrePaySales_ID"))
                    rp.PrintReceipt()
                    rp.Close()
                End If
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub ServiceQtyTextBox1_GotFocus(sender As Object, e As System.EventArgs) Handles ServiceQtyTextBox1.GotFocus
        AutoCloseActive = False
    End Sub

    Private Sub NameComboBox_GotFocus(sender As Object, e As System.EventArgs) Handles NameComboBox.GotFocus
        AutoCloseActive = False
    End Sub

    Private Sub UsageMinutesTextBox_GotFocus(sender As Object, e As System.EventArgs) Handles UsageMinutesTextBox.GotFocus
        AutoCloseActive = False
    End Sub
End Class
End Namespace
