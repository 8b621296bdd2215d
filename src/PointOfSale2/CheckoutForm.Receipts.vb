' Builds, prints and previews the checkout receipts, and keeps the transaction-line grid and the
' transaction ids in step. PrintReceipt and PrintDuplicateReceipt each follow the same path: copy
' the current SolvaRex transaction, merge in client records when the client is not the one from
' GetFirstClientId, ask through an OptionDialog whether to print, export or do both, and choose a
' report template. They then fill its fields, using BuildPaymentLines and SetSignaturePicture, and
' either print to the printer named in AppState.Notes or show a preview. AppState.Notes is shared
' state: the first print that finds it empty asks for a printer through PrintDialog1 and stores
' the name for every later print. On each inserted transaction row, HandleRowUpdated fetches the
' new id, keeps it in LastInsertedId and stamps it onto every line row through AssignTxnLineIds.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ServiceModel.Syndication
Imports System.Web
Imports System.Web.Mail
Imports System.Net.Mail
Imports System.ServiceModel
Imports System.Math
Imports C1.C1Report
Imports Utilities
Imports Session
Imports OptionDialogs
Imports CertificateDialogs
Imports App.Printing
Imports SolvaRex

Namespace PointOfSale2
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints the receipt for the current sale. Cert = True (SendAndPrintReceipt passes it) allows
    ''' the field named by resource 481840 to be shown, but only for a client other than the
    ''' GetFirstClientId one and only when AppState.IsQueued is False. Client_IDTextBox must hold an
    ''' integer: the CInt calls sit outside the Try, so a non-numeric id raises to the caller.
    ''' </summary>
    Public Sub PrintReceipt(Optional ByVal Cert As Boolean = False)
        ' The whole body runs only when this flag check returns False; otherwise the call does
        ' nothing.
        If Not at.ResourceStrings.GetFlag(3432) Then
            Dim line2 As String
            Dim line1 As String
            Dim PBalance As String
            Dim PrintBal As Boolean
            Dim PrintDone As Boolean

            Dim DSReceipt = New SolvaRexDataSet
            ' All later merges, row deletions and report bindings work on DSReceipt, the dataset
            ' returned for the form's SolvaRex data.
            DSReceipt = CopyTxnWithDiscountLines(SolvaRex)
            Dim TxnSQL As String = ""
            ' TxnSQL holds the client email and stays empty for the GetFirstClientId client; an
            ' empty value skips both the option dialog and the export further down.
            If AppointmentUtilities.GetFirstClientId <> CInt(Client_IDTextBox.Text) Then
                DSReceipt.Merge(CType(AppointmentUtilities.LoadTodaysRecords(CInt(Client_IDTextBox.Text)), DataSet))
                TxnSQL = AppointmentUtilities.GetClientEmail(CInt(Client_IDTextBox.Text))
            End If

            ' Defaults are print without export, kept when the dialog is not shown or is
            ' cancelled.
            PrintDone = True
            PrintBal = False
            If TxnSQL.Length > 0 Then
                Dim CustomerPointsReceipt As New OptionDialog

                If CustomerPointsReceipt.ShowDialog() = DialogResult.OK Then
                    ' Option 1 prints only, 2 exports only, 3 does both; for example option 2
                    ' gives PrintDone False and PrintBal True. An OK with any other option clears
                    ' both, so nothing is printed or exported.
                    PrintDone = (CustomerPointsReceipt.SelectedOption = 1) Or (CustomerPointsReceipt.SelectedOption = 3)
                    PrintBal = (CustomerPointsReceipt.SelectedOption = 2) Or (CustomerPointsReceipt.SelectedOption = 3)
                End If
            End If
            ' These assign the ReceiptReport member itself, so the chosen template stays for later
            ' calls and is also what PrintDuplicateReceipt copies from in its fallback branch.
            ' When both flags are set, IsArchived wins because it is tested last.
            If AppState.IsReviewed Then
                ReceiptReport = pos58receipt
            End If
            If AppState.IsArchived Then
                ReceiptReport = POS582Receipt
            End If

            ReceiptReport.DataSource.Recordset = DSReceipt.Txn
            line1 = ""
            line2 = ""
            ' Txn must have at least one row; an empty table throws here, outside the Try.
            BuildPaymentLines(CType(DSReceipt.Txn.Rows(0), SolvaRexDataSet.TxnRow), line1, line2)

            SetSignaturePicture(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page, ReceiptReport)

            ' At most five certificate rows are kept: the loop removes rows from the front, so
            ' with 7 rows two are deleted and the last five remain.
            If DSReceipt.CertQuery.Rows.Count > 0 Then
                Do While DSReceipt.CertQuery.Rows.Count > 5
                    DSReceipt.CertQuery.Rows(0).Delete()
                Loop
                ReceiptReport.Fields(at.ResourceStrings.GetString(38370)).Visible = True
                ReceiptReport.Fields(at.ResourceStrings.GetString(38370)).Subreport.DataSource.Recordset = DSReceipt.CertQuery
            Else
                ReceiptReport.Fields(at.ResourceStrings.GetString(38370)).Visible = False
            End If


            ' The two fields are filled in parallel, so the label in line1 and the amount in line2
            ' stay in the same order.
            ReceiptReport.Fields(at.ResourceStrings.GetString(481706)).Text = line1
            ReceiptReport.Fields(at.ResourceStrings.GetString(481722)).Text = line2
            PBalance = ""
            ' PBalance starts empty, so without loyalty or points mode the balance field is
            ' cleared rather than left with template text.
            If LoyaltyApplied Or IsPointsMode Then PBalance = at.ResourceStrings.GetString(481740) & PointBalanceTextBox.Text
            ReceiptReport.Fields(at.ResourceStrings.GetString(481790)).Text = PBalance
            ReceiptReport.Fields(at.ResourceStrings.GetString(67876)).Subreport.DataSource.Recordset = DSReceipt.TxnLine
            ReceiptReport.Fields(at.ResourceStrings.GetString(12276)).Text = CStr(AppState.State)
            ReceiptReport.Fields(at.ResourceStrings.GetString(12276)).Visible = AppState.IsEncrypted
            ReceiptReport.Fields(at.ResourceStrings.GetString(152410)).Text = AppState.BasePath
            ReceiptReport.Fields(at.ResourceStrings.GetString(782)).Text = at.ResourceStrings.GetString(481820) & Trim(FnameTextBox.Text) & at.ResourceStrings.GetString(23544) & LnameTextBox.Text
            ReceiptReport.Fields(at.ResourceStrings.GetString(179058)).Text = AppState.FolderPath
            ' The stored offsets are multiplied by 1440 before use; for example an offset of 0.25
            ' gives a margin of 360. The right margin is always set to zero.
            ReceiptReport.Layout.MarginLeft = CDbl(My.Settings.ReceiptOffsetX * 1440)
            ReceiptReport.Layout.MarginTop = CDbl(My.Settings.ReceiptOffsetY * 1440)
            ReceiptReport.Layout.MarginRight = 0
            ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Visible = Cert And (AppointmentUtilities.GetFirstClientId <> CInt(Client_IDTextBox.Text)) And (Not (AppState.IsQueued))
            ' The subreport is only filled when IsCaseSensitive is also set; with Cert alone the
            ' field can show with its template content.
            If AppState.IsCaseSensitive And Cert And Not (AppState.IsQueued) Then

                DSReceipt.Merge(CType(AppointmentUtilities.LoadSaleDetails(CInt(Client_IDTextBox.Text), False), DataTable))
                ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Subreport.DataSource.Recordset = DSReceipt.ApptEmail
                ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(481840)).Text = AppState.Extension
                ' A null value in the resource-179148 column gives a fixed text; otherwise that
                ' value is formatted into the text, and only this branch also sets the Keyword
                ' field.
                If DSReceipt.ApptEmail.Rows(0).IsNull(at.ResourceStrings.GetString(179148)) Then
                    ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(179168)).Text = at.ResourceStrings.GetString(179182)
                Else
                    ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(179168)).Text = at.ResourceStrings.GetString(179268) & Format(DSReceipt.ApptEmail.Rows(0)(at.ResourceStrings.GetString(179148)), at.ResourceStrings.GetString(24666))
                    ReceiptReport.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(481860)).Text = AppState.Keyword
                End If

            End If

            ' If the user cancels the dialog, Notes stays empty and the PrintDone branch prints
            ' nothing.
            If AppState.Notes.Length = 0 Then
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
                End If
            End If

            ' Errors from export, rendering, printing and preview are shown in a message box and
            ' not raised further.
            Try
                ' With UseCompactView set, the receipt is only previewed: there is no export,
                ' print or gift-card receipt.
                If AppState.UseCompactView = False Then
                    If PrintBal Then
                        ' The export runs before the print, so option 3 first exports and then
                        ' prints.
                        AppointmentUtilities.ExportReport(TxnSQL, ReceiptReport)
                    End If
                    If PrintDone Then
                        If AppState.Notes.Length > 0 Then
                            If AppState.Notes.Length > 0 Then
                                ' The current default printer is saved before the receipt goes to
                                ' the Notes printer and restored after the gift-card receipt.
                                AppointmentUtilities.SaveCurrentPrinter()
                                ReceiptReport.Render()
                                ' Render runs before the printer name and copy count are set on
                                ' the rendered document; the copy count comes from
                                ' AppState.Version.
                                ReceiptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                                ReceiptReport.Document.PrinterSettings.Copies = CShort(AppState.Version)
                                ReceiptReport.Document.Print()
                                If AppState.CanPrint Then
                                    ' The gift-card receipt reuses DSReceipt and needs a
                                    ' Transactions row, because PrintGiftCardReceipt reads the
                                    ' sale id from Rows(0).
                                    If DSReceipt.Transactions.Rows.Count > 0 Then
                                        PrintGiftCardReceipt(DSReceipt)
                                    End If
                                End If

                                AppointmentUtilities.RestoreSavedPrinter()
                            End If
                        End If
                    End If
                Else
                    Dim PrintPreview As New Reports2.ReportPreviewForm
                    PrintPreview.C1PrintPreviewControl1.Document = ReceiptReport
                    ReceiptReport.Render()
                    PrintPreview.ShowDialog()
                End If
            Catch ee As Exception
                MsgBox(at.ResourceStrings.GetString(481892) & ee.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Prints a second receipt for the Transactions data in cardDataset. The body runs only when
    ''' this flag check returns True. It reads the sale id from the first Transactions row, refills
    ''' Transactions and CertQuery by OleDb queries built around that id, and computes a running
    ''' balance per row. It prints one render to AppState.Notes without touching the saved printer
    ''' or the copy count.
    ''' </summary>
    Private Sub PrintGiftCardReceipt(ByVal cardDataset As SolvaRexDataSet)
        If at.ResourceStrings.GetFlag(3436) Then

            Dim lnetotal As Double
            Dim lnumber As Integer
            Dim sqlstring As String
            Dim baladapter As OleDbDataAdapter

            ' The recordset is set here and again after the template swap, so whichever template
            ' ends up in GiftCardReceipt is bound to Txn.
            GiftCardReceipt.DataSource.Recordset = cardDataset.Txn
            If AppState.IsReviewed Then
                GiftCardReceipt = GiftCardReceipt58
            End If
            If AppState.IsArchived Then
                GiftCardReceipt = GiftCardReceipt582
            End If
            ' The sale id is read before Transactions is cleared, since the clear removes the row
            ' it comes from.
            Dim lSaleID As Integer = CInt(cardDataset.Transactions.Rows(0).Item(at.ResourceStrings.GetString(481944)))
            GiftCardReceipt.DataSource.Recordset = cardDataset.Txn
            sqlstring = at.ResourceStrings.GetString(481960)
            ' The sale id is joined as text between the two resource fragments to form the query.
            sqlstring = sqlstring & at.ResourceStrings.GetString(482278) & CStr(lSaleID)
            sqlstring = sqlstring & at.ResourceStrings.GetString(482336)
            baladapter = New System.Data.OleDb.OleDbDataAdapter(sqlstring, dbconn)
            ' Clearing first means the table holds only the rows returned by the query, without
            ' leftovers from the receipt data.
            cardDataset.Transactions.Clear()
            baladapter.Fill(cardDataset, at.ResourceStrings.GetString(2868))
            sqlstring = at.ResourceStrings.GetString(482384) & CStr(lSaleID)
            baladapter = New System.Data.OleDb.OleDbDataAdapter(sqlstring, dbconn)
            cardDataset.CertQuery.Clear()
            baladapter.Fill(cardDataset, at.ResourceStrings.GetString(38370))
            lnetotal = 0
            lnumber = 0

            ' First pass: sum of all amounts.
            For Each tran As SolvaRexDataSet.ValroLixRow In cardDataset.Transactions.Rows
                lnetotal += tran.Amount
            Next

            ' Second pass: each row gets the remaining total before its own amount is taken off.
            ' For amounts 10, 25 and 5 the total is 40 and the balances are 40, 30 and 5.
            For Each tran As SolvaRexDataSet.ValroLixRow In cardDataset.Transactions.Rows
                ' The description is rebuilt from first and last name joined by the separator
                ' resource.
                tran.Description = tran.Fname & at.ResourceStrings.GetString(23544) & tran.Lname
                tran.Balance = CDec(lnetotal)
                lnetotal -= tran.Amount
            Next
            GiftCardReceipt.Layout.MarginLeft = CDbl(My.Settings.ReceiptOffsetX * 1440)
            GiftCardReceipt.Layout.MarginTop = CDbl(My.Settings.ReceiptOffsetY * 1440)
            GiftCardReceipt.Layout.MarginRight = 0
            SetSignaturePicture(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page, GiftCardReceipt)
            GiftCardReceipt.Fields(at.ResourceStrings.GetString(12276)).Text = CStr(AppState.State)

            GiftCardReceipt.Fields(at.ResourceStrings.GetString(152410)).Text = AppState.BasePath
            GiftCardReceipt.Fields(at.ResourceStrings.GetString(782)).Text = at.ResourceStrings.GetString(481820) & Trim(FnameTextBox.Text) & at.ResourceStrings.GetString(23544) & LnameTextBox.Text

            GiftCardReceipt.Fields(at.ResourceStrings.GetString(64918)).Subreport.DataSource.Recordset = cardDataset.Transactions
            GiftCardReceipt.Fields(at.ResourceStrings.GetString(38370)).Subreport.DataSource.Recordset = cardDataset.CertQuery

            GiftCardReceipt.Render()
            GiftCardReceipt.Document.PrinterSettings.PrinterName = AppState.Notes
            GiftCardReceipt.Document.Print()

        End If
    End Sub

    ''' <summary>
    ''' Appends one label to line1 and one formatted amount to line2 for each tender that is
    ''' non-null and non-zero. The order is positive cash, check and card, then negative cash, check
    ''' and card, then positive gift, coupon, points and on-account. Zero values are skipped, and
    ''' negative gift, coupon, points or on-account values never appear. Both strings are ByRef and
    ''' appended to, so callers pass them in empty. With Cash 20 and CC 15, line1 gets the cash
    ''' label then the card label, and line2 gets both amounts each followed by the suffix resource.
    ''' The body runs only when the flag check returns False.
    ''' </summary>
    Public Sub BuildPaymentLines(row As SolvaRexDataSet.TxnRow, ByRef line1 As String, ByRef line2 As String)
        If Not at.ResourceStrings.GetFlag(3440) Then
            If Not (row.IsCashNull()) Then
                If row.Cash > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482462)
                    line2 = line2 & Format(row.Cash, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCheckNull()) Then
                If row.Check > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482494)
                    line2 = line2 & Format(row.Check, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCCNull()) Then
                If row.CC > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482528)
                    line2 = line2 & Format(row.CC, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCashNull()) Then
                If row.Cash < 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482574)
                    line2 = line2 & Format(row.Cash, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCheckNull()) Then
                If row.Check < 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482610)
                    line2 = line2 & Format(row.Check, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCCNull()) Then
                If row.CC < 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482648)
                    line2 = line2 & Format(row.CC, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsGiftNull()) Then
                If row.Gift > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482698)
                    line2 = line2 & Format(row.Gift, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsCouponNull()) Then
                If row.Coupon > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482740)
                    line2 = line2 & Format(row.Coupon, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsPointsUsedNull()) Then
                If row.PointsUsed > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482776)
                    line2 = line2 & Format(row.PointsUsed, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            If Not (row.IsOnAccountNull()) Then
                If row.OnAccount > 0 Then
                    line1 = line1 & at.ResourceStrings.GetString(482828)
                    line2 = line2 & Format(row.OnAccount, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(16418)
                End If
            End If
            ' The last two characters are cut from each non-empty line, which removes the trailing
            ' end of the final appended piece; a string of length 1 would make Substring throw.
            If line1.Length > 0 Then line1 = line1.Substring(0, line1.Length - 2)
            If line2.Length > 0 Then line2 = line2.Substring(0, line2.Length - 2)

        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the picture subfield of the resource-152328 field on the given report.
    ''' CheckAmount controls visibility, CheckXAmount is assigned as the picture, and the height is
    ''' CheckYAmount times ReceiptLineHeight, so 3 gives three line heights. CheckRows = 0 selects
    ''' alignment value 6, any other value selects 7. Callers pass AppState.IsWrapped, Filter, Zoom
    ''' and Page. When the flag check is False, the report is left as it is.
    ''' </summary>
    Public Sub SetSignaturePicture(CheckAmount As Boolean, CheckXAmount As String, CheckYAmount As Double, CheckRows As Integer, theReport As C1Report)
        If at.ResourceStrings.GetFlag(3444) Then
            If CheckAmount Then
                theReport.Fields(at.ResourceStrings.GetString(152328)).Visible = True
                theReport.Fields(at.ResourceStrings.GetString(152328)).Subreport.Fields(at.ResourceStrings.GetString(152328)).Picture = CheckXAmount
                theReport.Fields(at.ResourceStrings.GetString(152328)).Subreport.Fields(at.ResourceStrings.GetString(152328)).Height = CheckYAmount * ReceiptLineHeight
                If CheckRows = 0 Then
                    theReport.Fields(at.ResourceStrings.GetString(152328)).Subreport.Fields(at.ResourceStrings.GetString(152328)).PictureAlign = CType(6, PictureAlignEnum)
                Else
                    theReport.Fields(at.ResourceStrings.GetString(152328)).Subreport.Fields(at.ResourceStrings.GetString(152328)).PictureAlign = CType(7, PictureAlignEnum)
                End If
            Else
                theReport.Fields(at.ResourceStrings.GetString(152328)).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints a copy of the receipt on Progress, a report that receives its layout from a template
    ''' through CopyFrom. It runs only when AppState.IsWordMatch is True, and it never prints a
    ''' gift-card receipt. DepOnly plays the role of Cert but without the client check. Initial and
    ''' FirstOnly change the header text and hide fields; when both are set, FirstOnly runs later
    ''' and its header text and field visibility win.
    ''' </summary>
    Public Sub PrintDuplicateReceipt(Optional ByVal DepOnly As Boolean = False, Optional ByVal FirstOnly As Boolean = False, Optional ByVal Initial As Boolean = False)
        If Not at.ResourceStrings.GetFlag(3448) Then
            If AppState.IsWordMatch = False Then Exit Sub
            Dim line2 As String
            Dim line1 As String
            Dim PBalance As String
            Dim DSReceipt = New SolvaRexDataSet
            Dim TxnSQL As String
            Dim PrintBal As Boolean
            Dim Progress As New C1.C1Report.C1Report
            Dim PrintDone As Boolean
            DSReceipt = CopyTxnWithDiscountLines(SolvaRex)
            TxnSQL = ""
            If AppointmentUtilities.GetFirstClientId <> CInt(Client_IDTextBox.Text) Then
                DSReceipt.Merge(CType(AppointmentUtilities.LoadTodaysRecords(CInt(Client_IDTextBox.Text)), DataSet))
                TxnSQL = AppointmentUtilities.GetClientEmail(CInt(Client_IDTextBox.Text))
            End If

            PrintDone = True
            PrintBal = False
            ' The print/export dialog appears here only when the flag is set, an email was found
            ' and SkipReprintPrompt is False.
            If AppState.IsExpired And (TxnSQL.Length > 0) And Not (SkipReprintPrompt) Then
                Dim CustomerPointsReceipt As New OptionDialog

                If CustomerPointsReceipt.ShowDialog() = DialogResult.OK Then
                    PrintDone = ((CustomerPointsReceipt.SelectedOption = 1) Or (CustomerPointsReceipt.SelectedOption = 3))
                    PrintBal = ((CustomerPointsReceipt.SelectedOption = 2) Or (CustomerPointsReceipt.SelectedOption = 3))
                End If
            End If
            ' Unlike PrintReceipt, IsReviewed wins over IsArchived, and ReceiptReport is only read
            ' here, never reassigned.
            If AppState.IsReviewed Then
                Progress.CopyFrom(pos58receipt)
            Else
                If AppState.IsArchived Then
                    Progress.CopyFrom(POS582Receipt)
                Else
                    Progress.CopyFrom(ReceiptReport)
                End If
            End If
            Progress.DataSource.Recordset = DSReceipt.Txn
            line1 = ""
            line2 = ""
            Progress.Fields(at.ResourceStrings.GetString(67876)).Subreport.DataSource.Recordset = DSReceipt.TxnLine
            If DSReceipt.CertQuery.Rows.Count > 0 Then
                Do While DSReceipt.CertQuery.Rows.Count > 5
                    DSReceipt.CertQuery.Rows(0).Delete()
                Loop
                Progress.Fields(at.ResourceStrings.GetString(38370)).Visible = True
                Progress.Fields(at.ResourceStrings.GetString(38370)).Subreport.DataSource.Recordset = DSReceipt.CertQuery
            Else
                Progress.Fields(at.ResourceStrings.GetString(38370)).Visible = False
            End If
            If Initial Then
                Progress.Fields(at.ResourceStrings.GetString(152394)).Text = at.ResourceStrings.GetString(482872) & CStr(DSReceipt.Txn.Rows(0)(at.ResourceStrings.GetString(428594)))
                Progress.Fields(at.ResourceStrings.GetString(481790)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(121668)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(482894)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(313474)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(482912)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(482930)).Subreport.Fields(at.ResourceStrings.GetString(482952)).Text = at.ResourceStrings.GetString(482968)

            End If


            ' Both fields are hidden by default and are shown only in the FirstOnly branch.
            Progress.Fields(at.ResourceStrings.GetString(482978)).Visible = False
            Progress.Fields(at.ResourceStrings.GetString(482996)).Visible = False
            If FirstOnly Then
                Progress.Fields(at.ResourceStrings.GetString(152394)).Text = at.ResourceStrings.GetString(483016) & CStr(AppointmentUtilities.LastTxnId)
                Progress.Fields(at.ResourceStrings.GetString(64918)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(121668)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(482894)).Visible = True
                Progress.Fields(at.ResourceStrings.GetString(482894)).Text = at.ResourceStrings.GetString(483038)
                Progress.Fields(at.ResourceStrings.GetString(313474)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(482912)).Visible = True
                Progress.Fields(at.ResourceStrings.GetString(152344)).Visible = False
                Progress.Fields(at.ResourceStrings.GetString(481790)).Visible = False
                Dim totaljob As Decimal
                ' The Txn column value is added to 0 to get a number; a null there throws here,
                ' outside the Try. The three figures are 15, 20 and 25 percent of it: a total of
                ' 40 gives 6, 8 and 10, each formatted with resource 4934.
                totaljob = 0 + DSReceipt.Txn.Rows(0)(at.ResourceStrings.GetString(158576))
                Progress.Fields(at.ResourceStrings.GetString(482978)).Text = at.ResourceStrings.GetString(483062) & Format(totaljob * 0.15, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(483090) & Format(totaljob * 0.2, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(483126) & Format(totaljob * 0.25, at.ResourceStrings.GetString(4934)) & at.ResourceStrings.GetString(483162)
                Progress.Fields(at.ResourceStrings.GetString(482978)).CanGrow = True
                Progress.Fields(at.ResourceStrings.GetString(482978)).Visible = True
                Progress.Fields(at.ResourceStrings.GetString(482996)).Visible = True
            End If
            ' The signature and payment lines are set after the field toggles, so they are applied
            ' whatever Initial and FirstOnly chose.
            SetSignaturePicture(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page, Progress)
            BuildPaymentLines(CType(DSReceipt.Txn.Rows(0), SolvaRexDataSet.TxnRow), line1, line2)

            Progress.Fields(at.ResourceStrings.GetString(481706)).Text = line1
            Progress.Fields(at.ResourceStrings.GetString(481722)).Text = line2
            ' Unlike PrintReceipt, the balance field is not cleared when neither flag holds, so
            ' the copied template text stays.
            If LoyaltyApplied Or IsPointsMode Then
                Progress.Fields(at.ResourceStrings.GetString(481790)).Text = at.ResourceStrings.GetString(481740) & PointBalanceTextBox.Text
            End If


            Progress.Fields(at.ResourceStrings.GetString(12276)).Text = CStr(AppState.State)
            Progress.Fields(at.ResourceStrings.GetString(12276)).Visible = AppState.IsEncrypted
            Progress.Fields(at.ResourceStrings.GetString(152410)).Text = AppState.BasePath
            Progress.Fields(at.ResourceStrings.GetString(782)).Text = at.ResourceStrings.GetString(481820) & Trim(FnameTextBox.Text) & at.ResourceStrings.GetString(23544) & LnameTextBox.Text
            Progress.Fields(at.ResourceStrings.GetString(179058)).Text = AppState.FolderPath
            Progress.Layout.MarginLeft = CDbl(My.Settings.ReceiptOffsetX * 1440)
            Progress.Layout.MarginTop = CDbl(My.Settings.ReceiptOffsetY * 1440)
            Progress.Layout.MarginRight = 0
            ' Only DepOnly and IsQueued decide visibility; the client id is not checked here.
            Progress.Fields(at.ResourceStrings.GetString(481840)).Visible = DepOnly And Not (AppState.IsQueued)
            If AppState.IsCaseSensitive And DepOnly And Not (AppState.IsQueued) Then

                DSReceipt.Merge(CType(AppointmentUtilities.LoadSaleDetails(CInt(Client_IDTextBox.Text), False), DataTable))
                ' LoadSaleDetails hands back a blank row when nothing is found, so Rows(0) below
                ' exists. A blank row takes the null-date branch.

                Progress.Fields(at.ResourceStrings.GetString(481840)).Subreport.DataSource.Recordset = DSReceipt.ApptEmail


                Progress.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(481840)).Text = AppState.Extension
                If DSReceipt.ApptEmail.Rows(0).IsNull(at.ResourceStrings.GetString(179148)) Then
                    Progress.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(179168)).Text = at.ResourceStrings.GetString(179182)


                Else
                    Progress.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(179168)).Text = at.ResourceStrings.GetString(179268) & Format(DSReceipt.ApptEmail.Rows(0)(at.ResourceStrings.GetString(179148)), at.ResourceStrings.GetString(24666))
                    Progress.Fields(at.ResourceStrings.GetString(481840)).Subreport.Fields(at.ResourceStrings.GetString(481860)).Text = AppState.Keyword

                End If
            End If
            If AppState.Notes.Length = 0 Then
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
                End If
            End If
            Try
                If AppState.UseCompactView = False Then
                    If PrintBal Then
                        AppointmentUtilities.ExportReport(TxnSQL, Progress)
                    End If
                    If PrintDone Then
                        If AppState.Notes.Length > 0 Then
                            ' The print uses the same printer save and restore and copy count as
                            ' PrintReceipt, with no gift-card receipt.
                            AppointmentUtilities.SaveCurrentPrinter()
                            Progress.Render()
                            Progress.Document.PrinterSettings.PrinterName = AppState.Notes
                            Progress.Document.PrinterSettings.Copies = CShort(AppState.Version)
                            Progress.Document.Print()
                            AppointmentUtilities.RestoreSavedPrinter()
                        End If
                    End If
                Else
                    Dim PrintPreview As New Reports2.ReportPreviewForm
                    PrintPreview.C1PrintPreviewControl1.Document = Progress
                    Progress.Render()
                    PrintPreview.ShowDialog()
                End If
            Catch ee As Exception
                MsgBox(at.ResourceStrings.GetString(152438) & ee.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' When AppState.IsRegex is set, this returns True and does nothing else. Otherwise, with
    ''' UseFixedWidth, it splits AppState.Region on the separator resource and turns each numeric
    ''' token into one character with Chr, so tokens "65" and "66" give "AB"; non-numeric tokens are
    ''' dropped. It sends that string raw to the printer named in AppState.Notes, then prints the
    ''' receipt with Cert = True. Exceptions from either step are caught and kept in thiserr, and
    ''' the result is True in every case.
    ''' </summary>
    Public Function SendAndPrintReceipt() As Object


        Dim resultstring As String
        Dim stringArray As String()
        Dim workstring As String

        Dim thiserr As Exception
        If AppState.IsRegex Then

            Return True
        Else
            Try

                If AppState.UseFixedWidth Then
                    stringArray = Split(AppState.Region, at.ResourceStrings.GetString(131050))
                    resultstring = ""
                    For Each workstring In stringArray
                        If IsNumeric(workstring) Then
                            resultstring = resultstring & Chr(CInt(workstring))
                        End If
                    Next
                    RawPrinter.PrintString(AppState.Notes, resultstring)
                End If
            Catch erx As Exception
                thiserr = erx

            End Try
            Try
                PrintReceipt(True)

            Catch thiserror As Exception
                thiserr = thiserror
            End Try
            Return True
        End If
    End Function
    ''' <summary>
    ''' Does the same raw character send as SendAndPrintReceipt but prints no receipt; it returns
    ''' True whether the send succeeds or fails.
    ''' </summary>
    Public Function SendRawPrinterData() As Object

        Dim resultstring As String
        Dim stringArray As String()
        Dim workstring As String

        Dim thiserr As Exception
        If AppState.IsRegex Then
            Return True
        Else

            Try

                If AppState.UseFixedWidth Then
                    stringArray = Split(AppState.Region, at.ResourceStrings.GetString(131050))
                    resultstring = ""
                    For Each workstring In stringArray
                        If IsNumeric(workstring) Then
                            resultstring = resultstring & Chr(CInt(workstring))
                        End If
                    Next
                    RawPrinter.PrintString(AppState.Notes, resultstring)
                End If
            Catch erx As Exception
                thiserr = erx

            End Try
            Return True

        End If
    End Function
    ''' <summary>
    ''' Joins the trimmed descriptions of the current line rows, each followed by the separator
    ''' resource, into DepartmentTextBox. The body runs only when the flag check returns True.
    ''' </summary>
    Private Sub BuildDepartmentText()
        If at.ResourceStrings.GetFlag(3452) Then
            Dim CertLine As SolvaRexDataSet.TransactionLineRow
            Dim ldept As String
            ldept = ""
            For Each CertLine In SolvaRex.TxnLine.Rows
                ' Deleted rows are skipped because they are no longer part of the sale.
                If CertLine.RowState = DataRowState.Deleted Then Continue For
                ldept = ldept & Trim(CertLine.Description) & at.ResourceStrings.GetString(131050)

            Next
            ' One trailing character is dropped, and the result is cut to 50 characters, so a
            ' 60-character list keeps its first 50.
            If ldept.Length > 0 Then ldept = ldept.Substring(0, ldept.Length - 1)
            If ldept.Length > 50 Then ldept = ldept.Substring(0, 50)
            DepartmentTextBox.Text = ldept
        End If
    End Sub
    ''' <summary>
    ''' Sets TxnId on every row of TxnLine to LastInsertedId; it must run after that field is
    ''' updated for the new transaction.
    ''' </summary>
    Private Sub AssignTxnLineIds()
        Dim CertLine As SolvaRexDataSet.TransactionLineRow
        For Each CertLine In SolvaRex.TxnLine.Rows
            CertLine.TxnId = LastInsertedId
        Next

    End Sub
    ''' <summary>
    ''' Runs for each row that TxnAdapter writes, but only inserts act. The query from resource
    ''' 198796 runs on dbconn to read the new id. The id is written back into the row's
    ''' resource-42002 column, stored in LastInsertedId and only then stamped onto the line rows,
    ''' since AssignTxnLineIds reads that field.
    ''' </summary>
    Private Sub HandleRowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles TxnAdapter.RowUpdated
        Dim newID As Integer = 0

        Dim Habld As New System.Data.OleDb.OleDbCommand(at.ResourceStrings.GetString(198796), dbconn)
        If e.StatementType = StatementType.Insert Then

            newID = CInt(Habld.ExecuteScalar)
            e.Row(at.ResourceStrings.GetString(42002)) = newID
            LastInsertedId = newID
            AssignTxnLineIds()

        End If

    End Sub
    ''' <summary>
    ''' Despite its name, this handles double clicks on cell content. It is skipped in points mode,
    ''' for column 0, for other columns and for the new-row placeholder. For the named column it
    ''' opens a CertificateSelectDialog preset with the row's resource-3024 id and placed 100 and 50
    ''' pixels inside the grid. On OK it writes the chosen id and its GetClientContact text back
    ''' into the row.
    ''' </summary>
    Private Sub HandleCellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellContentDoubleClick
        If at.ResourceStrings.GetFlag(3456) Then
            If IsPointsMode Then Exit Sub
            If e.ColumnIndex > 0 Then
                If TxnLineDataGridView.Columns(e.ColumnIndex).Name = at.ResourceStrings.GetString(25464) Then
                    Dim rowView As DataRowView
                    Dim codeEntrySub As New CertificateSelectDialog
                    codeEntrySub.ClientView = DataView1
                    rowView = TxnLineBindingSource.Current
                    If rowView.IsNew Then
                        Exit Sub
                    End If
                    codeEntrySub.SelectedClientId = rowView(at.ResourceStrings.GetString(3024))
                    codeEntrySub.Left = Me.Left + TxnLineDataGridView.Left + 100
                    codeEntrySub.Top = Me.Top + TxnLineDataGridView.Top + 50

                    If codeEntrySub.ShowDialog() = DialogResult.OK Then
                        rowView(at.ResourceStrings.GetString(3024)) = codeEntrySub.SelectedClientId
                        rowView(at.ResourceStrings.GetString(25464)) = AppointmentUtilities.GetClientContact(rowView(at.ResourceStrings.GetString(3024)), True)
                    End If


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bound to CellDoubleClick with an empty body, so only content double clicks, handled above,
    ''' have an effect.
    ''' </summary>
    Private Sub HandleCellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellDoubleClick

    End Sub

    ''' <summary>
    ''' When the amount column is entered, its current value is kept in LastAmount; entering other
    ''' columns leaves LastAmount unchanged.
    ''' </summary>
    Private Sub CaptureAmount(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellEnter
        If TxnLineDataGridView.Columns(e.ColumnIndex).Name = at.ResourceStrings.GetString(444794) Then
            Dim rowView As DataRowView
            rowView = TxnLineBindingSource.Current
            LastAmount = rowView(at.ResourceStrings.GetString(444794))

        End If
    End Sub

    ''' <summary>
    ''' Bound to CellLeave despite its name; the body is empty.
    ''' </summary>
    Private Sub HandleCellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxnLineDataGridView.CellLeave


    End Sub
End Class

End Namespace
