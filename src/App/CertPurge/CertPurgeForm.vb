' Finds clients whose latest visit is before the picked date and who have no order after it, then
' deletes each one and their dependent records, children before parents. The fetch handler fills
' the shared SolvaRex Client table, and the purge handler walks that table and then refetches it.
' On load, the form closes the Client and SchedulerForm forms and stamps each matched client's
' visits in Visit_Selector. ApptClean deletes visits by that stamp and appointments by date.
' Button2 deletes the ledger and gift-certificate rows tied to transactions before the picked date
' but keeps the Txn rows.
Imports SolvaRex
Imports DataAccess
Imports Utilities

Namespace App.CertPurge
Public Class CertPurgeForm
    Private Sub Fetchem_Click(sender As Object, e As EventArgs) Handles Fetchem.Click
        Dim Selector As String = ""
        ' ClientVisit_LastID comes from a correlated subquery, so each client row carries its
        ' highest VisitID.
        Selector = "Select DISTINCT Client_ID, Client_Name, Client_Status, (Select Max(VisitID) From Visit Where ClientVisit_ClientID = Client_ID) AS ClientVisit_LastID From Client "
        ' The LEFT JOIN combined with the Order_ClientID IS Null test keeps only clients with no
        ' order after the date. For example, a client whose last visit is earlier but who has one
        ' later order gets a joined order row and is excluded.
        Selector &= "LEFT JOIN [Order] "
        Selector &= "On (Order_ClientID = Client_ID AND Order_Date > '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "')"
        Selector &= "Where ((SELECT MAX([VisitID]) FROM [Visit] WHERE [ClientVisit_ClientID]=[Client_ID])) IS Not NULL "
        ' Dates go into the SQL as month-first MM/dd/yyyy string literals, so the server has to
        ' read them in that order.
        Selector &= "AND (Select MAX([ClientVisit_Date]) From [Visit] WHERE [ClientVisit_ClientID]=[Client_ID]) < '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'"
        Selector &= " AND Order_ClientID IS Null "
        ' Clearing first stops rows from an earlier fetch from piling up, because PurgeEm_Click
        ' deletes every row in this table.
        SolvaRex.Clear()
        SolvaRex.Merge(DatabaseHelper.FillPbDataSet(Selector, "Client"))
        Label1.Text = SolvaRex.Client.Rows.Count & " Clients Eligible"
        PurgeEm.Enabled = SolvaRex.Client.Rows.Count > 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub PurgeEm_Click(sender As Object, e As EventArgs) Handles PurgeEm.Click
        Dim CD As SolvaRexDataSet.ClientRow
        Dim TD As SolvaRexDataSet.TxnRow
        Cursor = Cursors.WaitCursor
        ' The progress bar counts clients, one step per fully purged client.
        PurgeProgress.Maximum = SolvaRex.Client.Rows.Count
        PurgeProgress.Value = 0

        For Each CD In SolvaRex.Client.Rows
            ' Each visit-keyed table finds its rows through Visit, so all of them must be deleted
            ' before Visit itself.
            DatabaseHelper.TryExecuteCommand("Delete From COID Where COIDL_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From PayPro Where PayProResponse_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From MerchantWare Where MerchantResponse_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From Ingenico Where IngenicoResponse_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From Drug_Test Where DrugTest_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From VisitStatus Where VisitStatus_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            ' Gift certificates are found through ClientLedger IDs, so they must be deleted before
            ' the ledger rows. If the ledger went first, this subquery would match nothing.
            DatabaseHelper.TryExecuteCommand("Delete From GiftCert Where GiftCert_CrPayment In (SELECT CL_ID FROM ClientLedger Where CL_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & "))")
            DatabaseHelper.TryExecuteCommand("Delete From ClientLedger Where CL_VisitID In (Select VisitID From Visit Where ClientVisit_ClientID = " & CD.Client_ID & ")")
            DatabaseHelper.TryExecuteCommand("Delete From Visit Where ClientVisit_ClientID = " & CD.Client_ID)
            DatabaseHelper.TryExecuteCommand("Delete From Appt Where Client_ID = " & CD.Client_ID)
            DatabaseHelper.TryExecuteCommand("Delete From ApptEmail Where Client_ID = " & CD.Client_ID)
            DatabaseHelper.TryExecuteCommand("Delete From ClientPix Where Client_ID = " & CD.Client_ID)
            DatabaseHelper.TryExecuteCommand("Delete From Client Where Client_ID = " & CD.Client_ID)

            Dim PM As New SolvaRexDataSet
            ' Transactions are matched by the paying client's ID. For each one, gift certificates
            ' go first, then ledger rows, then the Txn rows, in the same child-before-parent
            ' order.
            PM.Merge(DatabaseHelper.FillPbDataSet("Select TxnID From Txn Where Txn_PayClientID = " & CD.Client_ID, "Txn"))
            For Each TD In PM.Txn.Rows
                DatabaseHelper.TryExecuteCommand("Delete From GiftCert Where GiftCert_CrPayment In (SELECT CL_ID FROM ClientLedger Where CL_TxnID = " & TD.TxnID & ")")
                DatabaseHelper.TryExecuteCommand("Delete From ClientLedger Where CL_TxnID = " & TD.TxnID)
            Next
            DatabaseHelper.TryExecuteCommand("Delete From Txn Where Txn_PayClientID = " & CD.Client_ID)

            PurgeProgress.Value = PurgeProgress.Value + 1
            PurgeProgress.Refresh()
        Next
        PurgeEm.Enabled = False
        ' Refetching updates the count label and turns PurgeEm back on only if eligible clients
        ' remain.
        Fetchem_Click(Me, New EventArgs)
        Cursor = Cursors.Default
    End Sub

    Private Sub CertPurgeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AppointmentUtilities.CloseFormByName(AppointmentUtilities.FindOpenForm("Client"))
        AppointmentUtilities.CloseFormByName(AppointmentUtilities.FindOpenForm("SchedulerForm"))
        ' Clients are matched to transactions by Acct equal to Client_Name, and only for
        ' transactions before a fixed cutoff. Rows with no matching client are dropped.
        Dim Selector As String = "Select Distinct Client_ID From TXN LEFT JOIN Client On Acct = Client_Name  where txnDate < '06/30/2018'  AND Client_ID Is Not Null Order By Client_ID"
        Dim PM As New SolvaRexDataSet
        PM.Merge(DatabaseHelper.FillPbDataSet(Selector, "Client"))
        Dim FindDate As Date
        For Each AC As SolvaRexDataSet.ClientRow In PM.Client.Rows
            ' The same fixed cutoff is passed as the fallback date.
            FindDate = AppointmentUtilities.GetDrawerDateOrDefault(AC.Client_ID, "06/30/2018")
            ' Every visit of the client gets the found date written to Visit_Selector. ApptClean
            ' later compares that column with the picked date.
            DatabaseHelper.TryExecuteCommand("Update Visit SET Visit_Selector = '" & Format(FindDate, "MM/dd/yyyy") & "' WHERE ClientVisit_ClientID = " & AC.Client_ID)
        Next

    End Sub

    Private Sub ApptClean_Click(sender As Object, e As EventArgs) Handles ApptClean.Click
        If MsgBox("Do you really want to clear all TXNS prior to " & Format(DateTimePicker1.Value, "MM/dd/yyyy"), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        AppointmentUtilities.CloseFormByName(AppointmentUtilities.FindOpenForm("Client"))
        AppointmentUtilities.CloseFormByName(AppointmentUtilities.FindOpenForm("SchedulerForm"))
        ' Only visits stamped earlier than the picked date are deleted. Under SQL comparison
        ' rules, a NULL Visit_Selector never matches.
        DatabaseHelper.TryExecuteCommand("Delete From Visit WHERE Visit_Selector < '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'")
        DatabaseHelper.TryExecuteCommand("Delete From Appt WHERE AppDateTime < '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The count is shown in the confirmation prompt before anything is deleted.
        Dim cnt As Integer = DatabaseHelper.CountRecords("Txn", "txnDate < '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'")
        If MsgBox("Do you really want to clear " & cnt & " TXNs prior to " & Format(DateTimePicker1.Value, "MM/dd/yyyy"), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Dim TD As SolvaRexDataSet.TxnRow
            ' The form stays disabled while the loop runs, so other buttons can't start a second
            ' purge.
            Enabled = False
            Cursor = Cursors.WaitCursor
            Dim PM As New SolvaRexDataSet
            PM.Merge(DatabaseHelper.FillPbDataSet("Select TxnID From TXN WHERE txnDate < '" & Format(DateTimePicker1.Value, "MM/dd/yyyy") & "'", "Txn"))
            PurgeProgress.Maximum = PM.Txn.Rows.Count
            PurgeProgress.Value = 0
            For Each TD In PM.Txn.Rows
                ' Gift certificates are deleted before the ledger rows because their lookup goes
                ' through ClientLedger.
                DatabaseHelper.TryExecuteCommand("Delete From GiftCert Where GiftCert_CrPayment In (SELECT CL_ID FROM ClientLedger Where CL_TxnID = " & TD.TxnID & ")")
                DatabaseHelper.TryExecuteCommand("Delete From ClientLedger Where CL_TxnID = " & TD.TxnID)
                PurgeProgress.Value = PurgeProgress.Value + 1
                PurgeProgress.Refresh()
            Next
            Enabled = True
            Cursor = Cursors.Default
        End If

        ' The progress bar resets whether or not the user confirmed.
        PurgeProgress.Value = 0

    End Sub
End Class
End Namespace
