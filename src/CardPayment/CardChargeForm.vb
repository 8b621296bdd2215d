' Charges the amount typed into CCTextBox as a card sale, prints customer and merchant receipts,
' optionally adds a tip, and then post-authorizes the final amount. The OK button calls
' ProcessCardPayment only for a nonzero amount. ProcessCardPayment gets a receipt number from
' GetInvNo and hands the sale to SalonMW. It reads and writes shared AppState flags that choose
' the receipt layout, the printer and whether the payment counts as manual.
Imports System.Data.OleDb
Imports MerchantWare
Imports Session
Imports Utilities
Imports DataAccess
Namespace CardPayment
Public Class CardChargeForm

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A zero or unparsable amount leaves the dialog open with nothing charged.
        If AppointmentUtilities.ParseDecimal(CCTextBox.Text) <> 0 Then
            ProcessCardPayment()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub paycreditwindow_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Reads the first Invoice row, returns its CurrentInvNo and writes that value plus one back;
    ''' for example, a stored 41 returns 41 and leaves 42. An empty Invoice table makes Rows(0)
    ''' throw.
    ''' </summary>
    Private Function GetInvNo() As Integer
        Dim INVNO As Integer = 1
        Dim cmdstr As String = "Select * From Invoice"
        Dim objAdapter As New System.Data.OleDb.OleDbDataAdapter(cmdstr, AppState.SecondaryConnection)
        Dim objCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(objAdapter)
        Dim mycerts As New Global.SolvaRex.SolvaRexDataSet
        objAdapter.Fill(mycerts, "Invoice")

        INVNO = mycerts.Invoice.Rows(0).Item("CurrentInvNo")
        mycerts.Invoice.Rows(0).Item("CurrentInvNo") += 1
        DatabaseHelper.TryExecuteCommand("Update Invoice SET CurrentInvNo = " & mycerts.Invoice.Rows(0).Item("CurrentInvNo") & "")

        Return INVNO
    End Function
    Public Sub ProcessCardPayment()
        ' Nothing happens unless the amount is nonzero, NeedsRefresh is set and IsSaved is clear.
        If AppointmentUtilities.ParseDecimal(CCTextBox.Text) <> 0 And AppState.NeedsRefresh = True And AppState.IsSaved = False Then

            ' CanDelete is cleared in expanded mode before it is passed to the SalonMW
            ' constructor.
            If AppState.IsExpanded = True Then AppState.CanDelete = False
            Dim mw As New SalonMW(AppState.CanDelete, AppState.SecondaryConnection)
            Dim Invoice As String
            Dim SaleAMount As Decimal = AppointmentUtilities.ParseDecimal(CCTextBox.Text)
            ' Gives a label such as "Receipt 41". The counter is consumed even if the charge is
            ' later declined.
            Invoice = "Receipt " & GetInvNo()

            AppState.IsMaster = AppointmentUtilities.GetFirstBooleanFlag()
            ' Any result other than Yes returns focus to the amount box, re-enables the form and
            ' stops before anything is stored or printed.
            If mw.ProcessWebCard(System.Convert.ToDouble(SaleAMount), Invoice, 0, AppState.State, AppState.VersionString) <> Windows.Forms.DialogResult.Yes Then
                CCTextBox.Focus()
                Me.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' ToUpper makes the APPROVED match case-insensitive, so only approved results reach
            ' printing, tipping and post-authorization.
            If mw.Result.ToUpper.Contains("APPROVED") Then  'store approved transactions
                Try

                    Dim myauthcode As String = mw.AuthCode
                    Dim mycerts As Global.SolvaRex.SolvaRexDataSet.CCDataRow
                    Dim myTxnID As String = mw.RefID
                    Dim mydsCC As New Global.SolvaRex.SolvaRexDataSet
                    ' The row lives only in this in-memory dataset, which becomes the receipt's
                    ' data source.
                    mycerts = mydsCC.CCData.NewCCDataRow


                    mycerts.TxnID = myTxnID

                    mycerts.Account = mw.CardType & "-" & mw.CardNo


                    mycerts.ExpDate = mw.ExpDate

                    mycerts.Name = ""
                    mycerts.Invoice = Invoice
                    mycerts.AuthCode = myauthcode

                    mycerts.Amount = SaleAMount



                    mycerts.CopyName = "(CUSTOMER COPY)"
                    mydsCC.CCData.AddCCDataRow(mycerts)

                    ' IsArchived is checked second, so its layout wins when both flags are set.
                    If AppState.IsReviewed Then ReceiptReport = pos58receipt
                    If AppState.IsArchived Then ReceiptReport = pos582receipt
                    ReceiptReport.DataSource.Recordset = mydsCC.CCData

                    ReceiptReport.Fields("chk").Text = AppState.State
                    ReceiptReport.Fields("chk").Visible = AppState.IsEncrypted

                    ReceiptReport.Fields("ReceiptFooter").Text = AppState.BasePath
                    ' Treats the settings offsets as inches converted to twips at 1440 per inch;
                    ' for example, 0.25 gives 360.
                    ReceiptReport.Layout.MarginLeft = My.Settings.ReceiptOffsetX * 1440
                    ReceiptReport.Layout.MarginTop = My.Settings.ReceiptOffsetY * 1440
                    ReceiptReport.Layout.MarginRight = 0

                    ' Manual payments relabel the header and hide the card-specific fields.
                    If AppState.IsMaster Then
                        ReceiptReport.Fields("Head1").Text = "MANUAL PAYMENT"
                        ReceiptReport.Fields("Chk").Visible = False
                        ReceiptReport.Fields("CCLineLabel").Visible = False
                        If AppState.IsReviewed Or AppState.IsArchived Then
                            ReceiptReport.Fields("LINE1").Visible = False
                            ReceiptReport.Fields("Text1").Visible = False
                        End If


                    End If

                    Try
                        ' The printer name is stored in AppState.Notes and asked for only while
                        ' empty; cancelling the dialog skips printing entirely.
                        If AppState.Notes.Length = 0 Then
                            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                                AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
                            End If
                        End If
                        If AppState.Notes.Length > 0 Then
                            ' The current printer is saved here and restored after both copies
                            ' print, so the receipt printer is selected only temporarily.
                            AppointmentUtilities.SaveCurrentPrinter()

                            ReceiptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                            ReceiptReport.Document.Print()
                            AppointmentUtilities.ShowMessageDialog("Credit Card Reprint Receipt ")
                            ' Changing CopyName on the bound row and re-rendering produces the
                            ' second, merchant copy.
                            mycerts.CopyName = "(MERCHANT COPY)"
                            ReceiptReport.Render()
                            ReceiptReport.Document.Print()
                            AppointmentUtilities.RestoreSavedPrinter()
                        End If
                    Catch ex As Exception
                        MsgBox("Unable to print receipt " & ex.Message)

                    End Try

                    ' A tip is offered only for non-manual payments. SaleAMount changes only on
                    ' OK, but the text box always shows _finalTotal.
                    If AppState.IsMaster = False Then

                        Dim InputForm As New TipCalculator.TipCalculatorDialog
                        InputForm._billAmount = AppointmentUtilities.ParseDecimal(CCTextBox.Text)
                        If InputForm.ShowDialog() = Windows.Forms.DialogResult.OK Then SaleAMount = InputForm._finalTotal
                        CCTextBox.Text = Format(InputForm._finalTotal, "##,##0.00")
                    End If

                Catch ex As Exception
                    MsgBox("Unable to complete the receipt or tip " & ex.Message)
                End Try
                ' Post-authorizes the final amount, tip included, formatted to two decimals, and
                ' shows the processor result on failure.
                If Not mw.PostAuthorize(Format(SaleAMount, "##,##0.00"), Invoice, mw.Token) Then MsgBox("Invalid Payment" & vbCrLf & mw.Result)
            End If
        End If
    End Sub

    Private Sub txtamount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CCTextBox.KeyPress
        ' Setting Handled to True suppresses the keystroke, so the helper's return value decides
        ' which keys reach the box.
        e.Handled = AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub
End Class
End Namespace
