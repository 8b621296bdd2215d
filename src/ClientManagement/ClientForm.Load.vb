' Loads the active clients into the shared dataset mCerts, together with employees and client
' types, and places the BindingParent binding source on a new client, a saved client or a
' requested client. A client counts as active when its InvClient is null or true, sorted by last
' and first name. When the current client changes, SaveAllAndRefresh saves pending edits and then
' reloads that client's history, totals and pictures through LoadTransactions and LoadClientPix.
' Those methods read the client id from Client_IDTextBox, so the bound boxes must hold the new
' row's values before they run. The birth date is edited through month and day combos, which
' BindBirthDateCombos and SaveBirthDate keep in step with the bound row while SuppressBinding is
' set. Flags on Session.AppState decide which grid columns, buttons and checkboxes are shown.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports C1.C1Excel

Namespace ClientManagement
Partial Public Class ClientForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Client id to jump to on load, where zero means no request. Both setters below write it.
    ''' HandleFormLoad applies it last, so it overrides the saved-client and first-row positioning.
    ''' </summary>
    Public GoToClient As Integer
    ''' <summary>The client to show on load (the sale and booking screens set it under these names).</summary>
    Public WriteOnly Property dot As Integer
        Set(value As Integer)
            GoToClient = value
        End Set
    End Property
    ''' <summary>
    ''' A second name for the same request as dot. Whichever setter runs last wins.
    ''' </summary>
    Public WriteOnly Property ClientID As Integer
        Set(value As Integer)
            GoToClient = value
        End Set
    End Property

    ''' <summary>
    ''' The screen-access check runs before any data is loaded, so a refused user gets a closed form
    ''' with nothing filled.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If (Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Me)) = False Then
            Me.Close()
            Exit Sub
        End If
        ' The control is parked off-screen so that OnTabChanging can give it focus without it
        ' being seen.
        tb_none.Top = -20
        tb_none.Left = -20

        Dim cmdText2 As String
        ' Nz makes a null InvClient count as true, so only rows explicitly set to false are left
        ' out. DeleteClientRecord sets exactly that.
        cmdText2 = "SELECT * FROM Client WHERE Nz(InvClient, True) <> False"
        cmdText2 = cmdText2 + " ORDER BY Lname ASC, Fname ASC "

        Me.ClientAdapter.SelectCommand.CommandText = cmdText2
        Me.ClientAdapter.Fill(Me.mCerts)

        ' An Emp_ID 0 row with an empty name is added before the fill, so the employee table
        ' starts with a blank entry. ClientType gets the same 0/"" row before the loaded types are
        ' merged in.
        Dim cmyemp As SolvaRex.SolvaRexDataSet.EmployeeRow = mCerts.Employee.NewEmployeeRow
        cmyemp.Emp_ID = 0
        cmyemp.Name = ""
        mCerts.Employee.AddEmployeeRow(cmyemp)
        Me.EmployeeAdapter.Fill(Me.mCerts)
        Me.mCerts.ClientType.AddClientTypeRow(0, "")

        mCerts.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM ClientType", "ClientType"))

        ' New client rows take their City and State defaults from the AppState Title and Subtitle
        ' values.
        Me.mCerts.Client.Columns("City").DefaultValue = Session.AppState.Title
        Me.mCerts.Client.Columns("State").DefaultValue = Session.AppState.Subtitle
        ResetReferralData()

        ' AddNew raises BindingParent.AddingNew (OnAddingNewRow) before the row exists. MoveLast
        ' then puts the new row in focus, so the ApptFormData values land on it.
        If IsAddingClient = True Then
            Me.BindingParent.AddNew()
            Me.BindingParent.MoveLast()
            If FillNewClientFields = True Then
                Me.BindingParent.Current("Fname") = ApptFormData.APPT_FNAME
                Me.BindingParent.Current("Lname") = ApptFormData.APPT_LNAME
                Me.BindingParent.Current("Address") = ApptFormData.ADDRESS
                Me.BindingParent.Current("City") = ApptFormData.City
                Me.BindingParent.Current("State") = ApptFormData.STATE
                Me.BindingParent.Current("Zip") = ApptFormData.zip

                Me.BindingParent.Current("Area1") = ApptFormData.AREA_CODE1
                Me.BindingParent.Current("Phone1") = ApptFormData.HM_PHONE1

                Me.BindingParent.Current("Area2") = ApptFormData.AREA_CODE2
                Me.BindingParent.Current("Phone2") = ApptFormData.OTH_PHONE

                Me.BindingParent.Current("Email") = ApptFormData.EMAIL_ADDR
            End If

        Else
            ' With no clients at all, only the detail tab is shown, and history, pictures and
            ' birth-date combos are not loaded.
            If Me.mCerts.Client.Rows.Count = 0 Then
                TabControl1.SelectedIndex = 1
            Else
                If SavedClientId > 0 Then
                    Me.BindingParent.Position = Me.BindingParent.Find("Client_ID", SavedClientId)
                    TabControl1.SelectedIndex = 1
                Else
                    Me.BindingParent.MoveFirst()
                End If
                BindBirthDateCombos()
                LoadTransactions()
                LoadClientPix()
            End If
        End If
        ' The detail tab is selected on every load path, whatever the branches above chose.
        TabControl1.SelectedIndex = 1
        ReportRowHeight = CInt(NextApptReport.Fields("Subnline").Subreport.Fields("Subnline").Height)
        ' IsPosted is cleared here, so each of the six grid columns below starts hidden on every
        ' load.
        Session.AppState.IsPosted = False
        cboPhone.SelectedIndex = 0
        Me.DataGridView1.Columns("CheckedIN").Visible = Session.AppState.IsPosted
        Me.DataGridView1.Columns("Barcode").Visible = Session.AppState.IsPosted
        Me.DataGridView1.Columns("Last_Appointment").Visible = Session.AppState.IsPosted
        Me.DataGridView1.Columns("First_Name").Visible = Session.AppState.IsPosted
        Me.DataGridView1.Columns("Last_Name").Visible = Session.AppState.IsPosted
        Me.DataGridView1.Columns("APPOINTMENT_CODE").Visible = Session.AppState.IsPosted
        Me.RefLabel.Visible = (Session.AppState.IsExpanded Or Session.AppState.IsHidden)
        Me.cboReferral.Visible = True
        ' The requested client is applied after all other positioning, so it wins over
        ' SavedClientId and MoveFirst.
        If GoToClient <> 0 Then
            Me.BindingParent.Position = Me.BindingParent.Find("Client_ID", GoToClient)
            TabControl1.SelectedIndex = 1
        End If
        ' When IsArchived is set, both receipt report layouts are replaced by copies of their
        ' alternate versions.
        If Session.AppState.IsArchived = True Then
            Me.NewApptReportoldPos58.Clear()
            Me.NewApptReportoldPos58.CopyFrom(NewApptReportoldPos582)
            Me.NextApptReportPOS58.Clear()
            Me.NextApptReportPOS58.CopyFrom(NextApptReportPOS582)
        End If
        Me.UseSMSCheckBox.Visible = Session.AppState.IsExpired
        If Session.AppState.IsQueued Then
            btnTravelTicket.Visible = False
            btnAppointment.Visible = False
        End If
    End Sub

    Private Sub OnGridCellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' A double-click on a client row opens the detail tab and reloads that client's history.
    ''' </summary>
    Private Sub OnGridCellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        TabControl1.SelectedIndex = 1
        Label1.Focus()
        LoadTransactions()
    End Sub

    ''' <summary>
    ''' EndEdit commits the bound boxes into the row before anything is saved. Every client row with
    ''' no Firstin is then stamped with today's date, not only the current row.
    ''' </summary>
    Private Sub SaveClientChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.BindingParent.EndEdit()

        For Each row As SolvaRex.SolvaRexDataSet.ClientRow In mCerts.Client.Rows
            If row.IsFirstinNull() Then
                row.Firstin = VB.Today
            End If
        Next

        ' Update returns the number of rows written. When that number is above zero, the current
        ' id is kept in AppState.Warnings and the parent client is reloaded. Otherwise, including
        ' when nothing changed, Warnings is set to 0.
        Dim rowIns As Integer = Me.ClientAdapter.Update(Me.mCerts)
        If rowIns > 0 Then
            Session.AppState.IsDemo = True
            Session.AppState.Warnings = CInt(Me.Client_IDTextBox.Text)
            Utilities.AppointmentUtilities.RefreshClientNames(False)
            LoadParentClient(Session.AppState.Warnings)
        Else
            Session.AppState.Warnings = 0
        End If

        If TabControl1.SelectedIndex <> 1 Then
            TabControl1.SelectedIndex = 1
        Else
        End If
        ' When the form was opened to add a client, a successful or empty save closes it.
        If IsAddingClient Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' In legacy mode with more than 50 client rows, adding is refused: a reminder dialog is shown
    ''' and the form closes itself.
    ''' </summary>
    Private Sub ShowReferralPrompt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Session.AppState.HasLegacyMode = True Then
            If mCerts.Client.Rows.Count > 50 Then

                Dim frm As New Dialogs8.ReminderForm
                frm.MessageLabel.Text = "DradaVel allows for upto 7,500 client records on trial version. Contact MireTia for full version."
                frm.MessageLabel.Visible = True
                frm.ShowDialog()
                Me.Close()
                Exit Sub
            End If
        End If
        TabControl1.SelectedIndex = 1
        ' FindStringExact returns -1 when no item matches, which leaves the referral combo with no
        ' selection.
        cboReferral.SelectedIndex = cboReferral.FindStringExact("Salon")
        If Session.AppState.IsSelected = True Then
            If MsgBox("Where did the client hear about you?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                cboReferral.Focus()
                cboReferral.DroppedDown = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' The email form opens non-modal. With SMS on, the phone is the area code plus the number with
    ''' dashes removed, e.g. "555" and "123-4567" give "5551234567".
    ''' </summary>
    Private Sub OpenEmailForm(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frmemailText As New Dialogs6.EmailSenderForm
        frmemailText.DefaultEmail = tbEmail.Text
        If UseSMSCheckBox.Checked Then
            frmemailText.DefaultPhone = tbarea3.Text + tbphone3.Text.Replace("-", "")
        End If
        frmemailText.tbSendTo.Text = tbEmail.Text
        frmemailText.Show()

    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so focus moves to the next control. No Handles clause wires it here.
    ''' </summary>
    Private Sub HandleEnterKeyAsTab(sender As Object, e As PreviewKeyDownEventArgs)
        If e.KeyValue = Keys.Enter Then
            Me.ProcessDialogKey(Keys.Tab)
        End If
    End Sub

    ''' <summary>
    ''' Both name parts are trimmed and then the joined result is trimmed, so a missing part leaves
    ''' no stray space: "Ann" and "" give "Ann".
    ''' </summary>
    Private Function GetClientFullName(ByVal eID As Integer) As String
        GetClientFullName = ""
        Dim rows() As SolvaRex.SolvaRexDataSet.ClientRow = mCerts.Client.Select("Client_ID=" & eID)
        If rows.Length > 0 Then
            GetClientFullName = Trim(rows(0).Fname.Trim & " " & rows(0).Lname.Trim)
        End If
    End Function

    Private Sub CreateAppointment(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If mCerts.Employee.Rows.Count = 0 Then
            MsgBox("No Employees Entered. No Appointments Made.")
        Else
            ' An id of 0 means no saved client is shown, so nothing is opened.
            If Client_IDTextBox.Text = 0 Then
                GoTo skipstep
            End If

            ' An open checkout is focused instead of starting a second checkout.
            If Not Utilities.AppointmentUtilities.FindOpenForm("CheckoutForm") Is Nothing Then
                Utilities.AppointmentUtilities.FindOpenForm("CheckoutForm").Focus()
            Else

                ' At tier 0, more than 500 Txn rows blocks the checkout: a reminder is shown and
                ' the form closes.
                If Session.AppState.Tier = 0 Then
                    If mCerts.Txn.Rows.Count > 500 Then

                        Dim frm As New Dialogs8.ReminderForm
                        frm.MessageLabel.Text = "DradaVel allows for upto 500 transaction records on trial version. Contact MireTia for full version."
                        frm.MessageLabel.Visible = True
                        frm.ShowDialog()
                        Me.Close()
                        Exit Sub
                    End If
                End If

                ' Pending client edits are saved first, so the checkout works from the stored
                ' record.
                Me.BindingParent.EndEdit()
                Dim rowIns As Integer = Me.ClientAdapter.Update(Me.mCerts)
                Dim appname As String
                appname = Utilities.AppointmentUtilities.BuildClientIdList(CInt(Me.Client_IDTextBox.Text))
                Dim NewAppt As New PointOfSale2.CheckoutForm
                ' Open AppTXN rows are picked between today's and tomorrow's dates, compared as
                ' MM/dd/yyyy text. The appname goes in through the "?" placeholder, which OleDb
                ' fills by position. The parameters are cleared first because this adapter command
                ' is reused on every click.
                Me.ApptAdapter.SelectCommand.CommandText = "Select * From AppTXN WHERE appname=? AND TXNDate >='" & Format(Now, "MM/dd/yyyy") & "' AND txndate <='" & Format(Now.AddDays(1), "MM/dd/yyyy") & "' AND (closed = false or closed is null)ORDER BY Appt "
                Me.ApptAdapter.SelectCommand.Parameters.Clear()
                Me.ApptAdapter.SelectCommand.Parameters.AddWithValue("appname", appname)
                Dim tempds As New SolvaRex.SolvaRexDataSet
                Me.ApptAdapter.Fill(tempds.Appt)
                If tempds.Appt.Rows.Count > 0 Then
                    ' Line items are handed over only when open rows exist. Otherwise the checkout
                    ' gets none.
                    NewAppt.LineItems = tempds.Appt.Select()
                End If
                Dim drv As DataRowView = Me.BindingParent.Current
                NewAppt.ClientId = Utilities.AppointmentUtilities.GetParentClientId(CInt(Me.Client_IDTextBox.Text))
                ' A null Emp_ID turns into an empty string through ToString, so the employee is
                ' set only when the row names one.
                If drv.Item("Emp_ID").ToString.Length > 0 Then
                    NewAppt.EmployeeId = CInt(drv.Item("Emp_ID"))
                End If
                NewAppt.ClientRefresher = Me
                ' An open "BrowseAppts" list is reused if one exists, otherwise a new one is made.
                ' It receives the checkout form and the parent client id and reloads its tickets
                ' before being shown.
                Dim dl As TicketManagement.TicketListForm = Utilities.AppointmentUtilities.FindOpenForm("BrowseAppts")
                If dl Is Nothing Then dl = New TicketManagement.TicketListForm
                dl._ticketForm = NewAppt
                dl._selectedTxnId = Utilities.AppointmentUtilities.GetParentClientId(CInt(Me.Client_IDTextBox.Text))
                dl.ReloadTickets()
                dl.Show()
                dl.BringToFront()
                ' The list is shown non-modal, so this runs right away. The point balance comes
                ' from AppState.Index, and AcceptChanges marks the whole client table unchanged,
                ' so a later Update writes neither this value nor any other pending client edit.
                If Session.AppState.IsFirstRun Then
                    Session.AppState.IsFirstRun = False
                    LoadTransactions()
                    Me.PointBalanceTextBox.Text = Session.AppState.Index
                    Me.BindingParent.EndEdit()
                    Me.mCerts.Client.AcceptChanges()
                    Session.AppState.Index = 0

                End If
            End If
        End If
skipstep:
    End Sub

    ''' <summary>
    ''' This method acts only once per IsFirstRun flag. For the shown client it sets the balance
    ''' box. For another client it sets that client's row in the table, and does nothing if the row
    ''' isn't loaded. AcceptChanges then keeps these changes out of later ClientAdapter.Update
    ''' calls.
    ''' </summary>
    Public Sub RefreshPointBalance(NewID As Integer)
        If Session.AppState.IsFirstRun = True Then  'reset point balance from corresponding client record
            Session.AppState.IsFirstRun = False
            Me.LoadTransactions()
            If NewID = CInt(Me.Client_IDTextBox.Text) Then
                Me.PointBalanceTextBox.Text = Session.AppState.Index
            Else
                Dim rowcheck() As SolvaRex.SolvaRexDataSet.ClientRow = mCerts.Client.Select("Client_ID=" & NewID)
                If rowcheck.Length > 0 Then
                    rowcheck(0).PointBalance = Session.AppState.Index
                End If
            End If

            dpLastin.Value = Session.AppState.DueDate
            Me.BindingParent.EndEdit()
            Me.mCerts.Client.AcceptChanges()
            Session.AppState.Index = 0

        End If
    End Sub

    Private Sub LoadTransactionTotals(eClientID As String)
        Dim tds As SolvaRex.SolvaRexDataSet = New SolvaRex.SolvaRexDataSet
        Dim cmdtext As String = ""

        cmdtext = "SELECT *  " +
            " FROM TxnLine "
        cmdtext = cmdtext + " WHERE (TxnLine.Client_ID = " & CInt(eClientID) & ") "
        TxnLineAdapter.SelectCommand.CommandText = cmdtext
        TxnLineAdapter.Fill(tds)
        Dim pur, serv As Decimal
        Dim txdrcd As SolvaRex.SolvaRexDataSet.TransactionLineRow
        pur = 0
        serv = 0
        For Each txdrcd In tds.TxnLine.Rows
            If txdrcd.ItemType = 0 Then serv += txdrcd.Amount
            If txdrcd.ItemType = 1 Then pur += txdrcd.Amount
        Next

        trPurchases.Text = Format(pur, "0.00")
        tsPurchases.Text = Format(serv, "0.00")
        tbPurchases.Text = Format(pur + serv, "0.00")

    End Sub

    ''' <summary>
    ''' Index 0 of each combo is the blank entry. Month n sits at index n, and the day at the index
    ''' equal to its number, so the "05" from Format converts to index 5.
    ''' </summary>
    Private Sub BindBirthDateCombos()
        If Me.BindingParent.Current Is Nothing Then
            Exit Sub
        End If
        SuppressBinding = True
        If IsDBNull(Me.BindingParent.Current.Item("BirthDate")) Then
            Me.bMonth.SelectedIndex = 0
            Me.BDay.SelectedIndex = 0
        Else
            Me.bMonth.SelectedIndex = Month(Me.BindingParent.Current.Item("BirthDate"))
            Me.BDay.SelectedIndex = Format(Me.BindingParent.Current.Item("BirthDate"), "dd")
        End If
        SuppressBinding = False

    End Sub

    ''' <summary>
    ''' The year is fixed at 2000, a leap year, so 29 February stays valid. The loop walks an
    ''' impossible day back, e.g. April with 31 becomes 30. The date is written only when it differs
    ''' from the stored one, so an unchanged row isn't marked edited.
    ''' </summary>
    Private Sub SaveBirthDate()
        'order of month day entry
        SuppressBinding = True
        If bMonth.SelectedIndex > 0 And BDay.SelectedIndex > 0 Then
            Do While BDay.SelectedIndex > Date.DaysInMonth(2000, bMonth.SelectedIndex)
                BDay.SelectedIndex = BDay.SelectedIndex - 1
            Loop
            If IsDBNull(Me.BindingParent.Current.Item("BirthDate")) Then
                Me.BindingParent.Current.Item("BirthDate") = DateSerial(2000, bMonth.SelectedIndex, BDay.SelectedIndex)
            Else
                If Format(Me.BindingParent.Current.Item("BirthDate"), "M/d/yyyy") <> Format(DateSerial(2000, bMonth.SelectedIndex, BDay.SelectedIndex), "M/d/yyyy") Then
                    Me.BindingParent.Current.Item("BirthDate") = DateSerial(2000, bMonth.SelectedIndex, BDay.SelectedIndex)
                End If
            End If
        Else
            ' If either combo is on its blank entry, the birth date is cleared and both combos go
            ' back to blank.
            If Not IsDBNull(Me.BindingParent.Current.Item("BirthDate")) Then
                Me.BindingParent.Current.Item("BirthDate") = DBNull.Value
                Me.BindBirthDateCombos()
            End If
        End If

    End Sub

    Private Sub LoadTransactions()
        ' The "0" prefix keeps CInt from throwing on an empty ID box. An empty box yields
        ' exactly "0", so nothing is loaded when no client is shown.
        If CStr(CInt("0" & Client_IDTextBox.Text)) = "0" Then
            Exit Sub
        End If

        ' EmpCode is the highest EmployeeId among the transaction's lines. PaymentType is 1 when
        ' CC is non-zero, otherwise 2 when Check is non-zero, otherwise 0. The loop below turns
        ' these codes into text.
        Dim cmdtext As String = "SELECT Txn.TxnID, Txn.Txndate AS TxnDate, Txn.Department, Txn.Points, Txn.PointsUsed, Txn.Amount, Txn.AmountTendered, " &
                "Nz((SELECT Max(EmployeeId) FROM TxnLine WHERE TxnLine.TxnID = Txn.TxnID), '') AS EmpCode, IIf(Nz(Txn.CC,0) <> 0, 1, IIf(Nz(Txn.[Check],0) <> 0, 2, 0)) AS PaymentType "
        cmdtext = cmdtext + "FROM Txn WHERE (Txn.Client_ID = " & CInt("0" + Client_IDTextBox.Text) & ") "
        cmdtext = cmdtext + " Order by Txn.Txndate desc"
        Me.TxnAdapter.SelectCommand.CommandText = cmdtext
        ' Clearing first keeps the previous client's rows out, since Fill adds to whatever the
        ' table already holds.
        Me.mCerts.Transactions.Clear()
        Me.TxnAdapter.Fill(Me.mCerts.Transactions)
        Dim txnsum As Decimal = 0
        Dim dr As SolvaRex.SolvaRexDataSet.TransactionsRow
        Dim txnCount As Integer = 0
        Dim txnLast As Integer = 0

        For Each dr In Me.mCerts.Transactions.Rows
            If Not dr.IsAmountTenderedNull() Then
                txnsum = txnsum + dr.AmountTendered
            End If
            ' The "0" prefix turns an empty EmpCode into 0 before the name lookup.
            dr.EmpCode = Utilities.AppointmentUtilities.GetEmployeeName2(CInt("0" + dr.EmpCode))
            If dr.PaymentType = 1 Then
                dr.PaymentType = "Card"
            ElseIf dr.PaymentType = 2 Then
                dr.PaymentType = "Check"
            Else
                dr.PaymentType = "Cash"
            End If
            ' Visits counts changes of TxnID from row to row, so a transaction counts again only
            ' when its rows aren't adjacent. Null AmountTendered values are left out of the sum.
            If txnLast <> dr.TxnID Then
                txnLast = dr.TxnID
                txnCount = txnCount + 1
            End If

        Next
        tbVisits.Text = txnCount
        tbPurchases.Text = Format(txnsum, "0.00")
        LoadTransactionTotals("0" + Client_IDTextBox.Text)

    End Sub

    Private Sub LoadClientPix()
        Me.pixAdapter.SelectCommand.CommandText = "Select * from ClientPix Where Client_ID=" & CInt("0" + Client_IDTextBox.Text) & ""
        ' Cleared first so the previous client's pictures don't stay alongside the new ones.
        Me.mCerts.ClientPix.Clear()
        Me.pixAdapter.Fill(Me.mCerts)
    End Sub

    ''' <summary>
    ''' Runs on AddNew, before the new row exists. It switches the edit mode, flags the add and
    ''' disables Button7.
    ''' </summary>
    Private Sub OnAddingNewRow(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles BindingParent.AddingNew
        ToggleEditMode(0)
        AddingNewRow = True
        Button7.Enabled = False
    End Sub

    ''' <summary>
    ''' True when either the first or last name has any non-space text.
    ''' </summary>
    Private Function HasClientName() As Boolean
        Dim ok As Boolean = True
        ok = (tbFname.Text.Trim.Length + tblname.Text.Trim.Length) > 0
        Return ok
    End Function

    Private Sub SaveAllAndRefresh(sender As Object, e As EventArgs) Handles BindingParent.CurrentChanged
        ' Mono raises this also when EndEdit commits a new client that stays current, and when a just-added row (not yet
        ' committed) becomes current: neither is being left, so its save stays with the caller (SaveClientChanges, which
        ' hands the new key on).
        Dim cur As DataRowView = TryCast(BindingParent.Current, DataRowView)
        ' GetChanges returns Nothing when there are no changes, hence the outer check. The save
        ' then runs only when the row now current is not a new or Added one.
        If Not (mCerts.Client.GetChanges Is Nothing) Then
            If mCerts.Client.GetChanges.Rows.Count > 0 AndAlso (cur Is Nothing OrElse Not cur.IsNew AndAlso cur.Row.RowState <> DataRowState.Added) Then
                Me.BindingParent.EndEdit()

                For Each row As SolvaRex.SolvaRexDataSet.ClientRow In mCerts.Client.Rows
                    If row.IsFirstinNull() Then
                        row.Firstin = VB.Today
                    End If
                Next
                ' After the write, the client name lists are refreshed so they show the saved
                ' names.
                Me.ClientAdapter.Update(Me.mCerts)
                Utilities.AppointmentUtilities.RefreshClientNames(False)
            End If
        End If

        ' Mono raises this (and then PositionChanged) before the bound boxes hold the new row; they are given its values before
        ' the history and pictures load by the id box, and before OnPositionChanged reads it and moves the focus.
        For Each b As Binding In BindingParent.CurrencyManager.Bindings : b.ReadValue() : Next
        BindBirthDateCombos()
        LoadTransactions()
        LoadClientPix()

    End Sub

    ''' <summary>
    ''' Clicking the tab strip while the detail tab is selected reloads the history and birth-date
    ''' combos.
    ''' </summary>
    Private Sub OnTabSelectedRefresh(sender As Object, e As EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedIndex = 1 Then
            LoadTransactions()
            BindBirthDateCombos()
        End If
    End Sub

    Private Sub RememberTabIndex(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        PreviousTabIndex = TabControl1.SelectedIndex
    End Sub

    Private Sub OnTabChanging(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' Access is checked only when moving onto tab 1 from another tab. On refusal the index
        ' goes back to PreviousTabIndex. Otherwise focus moves to the hidden tb_none box.
        If TabControl1.SelectedIndex = 1 Then
            If PreviousTabIndex <> 1 Then
                If Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) = False Then
                    TabControl1.SelectedIndex = PreviousTabIndex
                    Exit Sub
                Else
                    FocusResetValue = 0
                    tb_none.Focus()

                End If

            End If
        End If

    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged
    End Sub

    Private Sub ResetPointBalance()
        Dim cmd As OleDbCommand = New OleDbCommand
        ' The form's OleDb connection is opened only if it isn't already open, and it is left open
        ' afterwards.
        If OleDbConnection1.State <> ConnectionState.Open Then
            Me.OleDbConnection1.Open()
        End If
        cmd.Connection = Me.OleDbConnection1
        cmd.CommandText = "" & CInt(Client_IDTextBox.Text)
        cmd.ExecuteNonQuery()
        With cmd
            .CommandText = "" & CInt(Client_IDTextBox.Text) & "" & Format(Now, "") & "" & PointBalanceTextBox.Text & ""
        End With
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' No Handles clause wires this here. A refused access check does nothing. On Yes the box and
    ''' the stored balance go to 0, and AcceptChanges keeps the box change out of later saves.
    ''' </summary>
    Private Sub OnClearPointsClicked(sender As Object, e As EventArgs)
        If Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) = False Then
        ElseIf MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Session.AppState.Index = 0
            ResetPointBalance()
            Me.PointBalanceTextBox.Text = Session.AppState.Index
            Me.BindingParent.EndEdit()
            Me.mCerts.Client.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Header clicks (row -1) and an empty history are ignored. Otherwise the transaction in the
    ''' clicked row's Reference cell opens modally in points mode.
    ''' </summary>
    Private Sub OnServiceHistoryCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles ServiceHistoryDataGridView.CellDoubleClick
        If e.RowIndex >= 0 Then
            If Me.TxnBindingSource.List.Count > 0 Then

                Dim dr As New PointOfSale2.CheckoutForm
                dr.IsPointsMode = True
                dr.ClientId = Me.Client_IDTextBox.Text
                dr.LastInsertedId = ServiceHistoryDataGridView.Item("Reference", e.RowIndex).Value
                dr.ShowDialog()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first character is uppercased and the rest are kept as typed: "mcDonald" becomes
    ''' "McDonald", and "" is returned unchanged.
    ''' </summary>
    Private Function CapitalizeFirstLetter(Fname As String) As String
        Dim lname As String = ""
        If Fname.Length > 0 Then
            If Fname.Length > 1 Then
                lname = Fname.Substring(1, Fname.Length - 1)
            End If
            Fname = UCase(Fname.Substring(0, 1)) & lname
        End If
        Return Fname
    End Function

    Private Sub tbFname_LostFocus(sender As Object, e As EventArgs) Handles tbFname.LostFocus
    End Sub

    Private Sub OnLastNameLeave(sender As Object, e As EventArgs) Handles tblname.LostFocus
        tblname.Text = CapitalizeFirstLetter(tblname.Text)
    End Sub

    Private Sub OpenClientDetails(sender As Object, e As EventArgs) Handles btnAppointment.Click
        Dim frmclApp As New App.ClientAppointments.ClientEmailForm

        TabControl1.SelectedIndex = 1
        frmclApp.SelectedCustomerId = Me.Client_IDTextBox.Text
        frmclApp.Text = "Appointment For " + Me.tbFname.Text + " " + Me.tblname.Text
        frmclApp.ShowDialog()

    End Sub

    Private Sub tbFname_KeyDown(sender As Object, e As KeyEventArgs) Handles tbFname.KeyDown
    End Sub

    ''' <summary>
    ''' The typed character is uppercased only while the box is empty or blank, so it applies just
    ''' to the first letter typed.
    ''' </summary>
    Private Sub OnFirstNameKeyPress(sender As Object, e As KeyPressEventArgs) Handles tbFname.KeyPress
        If tbFname.Text.Trim.Length = 0 Then
            e.KeyChar = UCase(e.KeyChar)
        End If

    End Sub

    Private Sub OnLastNameKeyPress(sender As Object, e As KeyPressEventArgs) Handles tblname.KeyPress
        If tblname.Text.Trim.Length = 0 Then
            e.KeyChar = UCase(e.KeyChar)
        End If
    End Sub

    Private Sub tbFname_TextChanged(sender As Object, e As EventArgs) Handles tbFname.TextChanged

    End Sub

    ''' <summary>
    ''' Writes AllowText straight to the database, outside mCerts. The phonesms text is placed into
    ''' the SQL as is, so it must already be a value the database accepts there, such as True or
    ''' False.
    ''' </summary>
    Private Sub UpdateClientColumn(phonesms As String)
        If OleDbConnection1.State <> ConnectionState.Open Then
            Me.OleDbConnection1.Open()
        End If

        Dim cmdText As String = "UPDATE Client Set AllowText=" + phonesms + " Where Client_ID=" & CInt(Client_IDTextBox.Text)
        Dim cmd1 As OleDbCommand = New OleDbCommand(cmdText, Me.OleDbConnection1)
        cmd1.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Marks the client inactive rather than removing it. HandleFormLoad's query leaves out such
    ''' rows, but the row stays in mCerts until the next load.
    ''' </summary>
    Private Sub DeleteClientRecord()
        If OleDbConnection1.State <> ConnectionState.Open Then
            Me.OleDbConnection1.Open()
        End If

        Dim cmdText As String = "UPDATE Client Set InvClient=false Where Client_ID=" & CInt(Client_IDTextBox.Text)
        Dim cmd1 As OleDbCommand = New OleDbCommand(cmdText, Me.OleDbConnection1)
        cmd1.ExecuteNonQuery()
    End Sub
End Class
End Namespace
