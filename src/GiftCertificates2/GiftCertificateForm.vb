' Records a gift certificate for a chosen client and employee, optionally as a prepaid bundle of
' one service, and then writes a matching purchase transaction. Load fills the shared typed
' dataset mCerts with services, employees, existing certificates and clients. Each lookup table
' gets a blank placeholder row first, so a combo box's first entry means "none". Input changes
' route through mCertsChanged, which turns OK on or off. OK builds and saves the certificate row
' through dbadapter and, on exactly one saved row, adds a Transactions row and fills the public id
' fields before closing.
Imports SolvaRex
Imports DataAccess
Imports Utilities
Imports Session
Imports Dialogs8
Imports ClientManagement2
Imports App.Employees
Imports ClientSelection

Namespace GiftCertificates2
Public Class GiftCertificateForm
    ''' <summary>
    ''' Row written by OK. It starts as Nothing, so the first click creates it; a later click
    ''' overwrites the same row's fields.
    ''' </summary>
    Private certDr As SolvaRexDataSet.GiftCertsRow
    Private sDr As SolvaRexDataSet.ValroLixRow
    ''' <summary>
    ''' Indicates the default client to utilize for this form
    ''' </summary>
    ''' <remarks></remarks>
    Public _selectedClientId As Integer = 0
    ''' <summary>
    ''' Indicates the default employee to utilize for this form
    ''' </summary>
    ''' <remarks></remarks>
    Public _selectedEmpId As Integer = 0
    ''' <summary>
    ''' Set after a successful save to the value from GetLastIdentity. It stays 0 if the save fails
    ''' or lastcertAdapter returns no rows.
    ''' </summary>
    Public _newTransactionId As Integer = 0
    ''' <summary>
    ''' Highest Transactions IDX read after the purchase row is saved; 0 if that step never runs.
    ''' </summary>
    Public _lastCertId As Integer = 0


    Private Sub cEntryForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is consumed and moves focus as Tab would, so it never triggers a default button.
        If Asc(e.KeyChar) = Keys.Return Then
            e.Handled = True
            ProcessDialogKey(Keys.Tab)
        End If
    End Sub


    Private Sub ChildScheduleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A denied access check closes the form before any data is loaded.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
        Else
            Dim ed As SolvaRexDataSet
            Dim Edr As SolvaRexDataSet.EmployeeRow
            ed = DatabaseHelper.FillPbDataSet("SELECT * FROM Service", "Service")
            Dim dr As SolvaRexDataSet.ServiceRow
            ' The placeholder service (ID 0, blank description) is added before the merge, so it
            ' comes first in the list; mCertsChanged treats SelectedValue 0 as no service.
            dr = mCerts.Service.NewServiceRow
            dr.Service_ID = 0
            dr.Description = ""
            mCerts.Service.AddServiceRow(dr)
            mCerts.Merge(ed.Service)
            ' AppState.Rate is reset here and set again only when a certificate saves.
            AppState.Rate = 0
            ' The default expiry is one year from today.
            expDate.Value = Today.AddYears(1)
            EmpAdapter.Fill(ed)
            Edr = mCerts.Employee.NewEmployeeRow
            Edr.Emp_ID = 0
            Edr.Name = ""
            mCerts.Employee.AddEmployeeRow(Edr)
            mCerts.Merge(ed.Employee)
            dbadapter = DatabaseHelper.CreateAdapterWithAllCommands("SELECT Cert_ID, Emp_ID, Client_ID, CardNumber, Notes, CreateDate, ExpirationDate,   OrigAmount, PrePaid, Service_ID, Qty, Rate FROM GiftCerts")
            dbadapter.Fill(mCerts, "GiftCerts")
            Dim pdr As SolvaRexDataSet.ClientRow
            pdr = mCerts.Client.NewClientRow
            ' The client placeholder uses -1, not 0; the loop below keeps its FullName blank.
            pdr.Client_ID = -1
            pdr.FullName = ""
            pdr.Lname = ""
            pdr.Fname = ""
            mCerts.Client.AddClientRow(pdr)
            TransAdapter = DatabaseHelper.CreateAdapterWithAllCommands("SELECT IDX, IDAddress, IDMember, TxnDate, Purchase, Description, Redeemed FROM Transactions")

            Dim clientds As New SolvaRexDataSet
            ClientAdapter.Fill(clientds)
            mCerts.Merge(clientds.Client)
            ' Null names become "" so FullName never fails to build; for example, Lname "Smith"
            ' and Fname "Ann" give "Smith, Ann".
            For Each r As SolvaRexDataSet.ClientRow In mCerts.Client.Rows
                If r.IsLnameNull Then r.Lname = ""
                If r.IsFnameNull Then r.Fname = ""
                If r.Client_ID = -1 Then
                    r.FullName = ""
                Else
                    r.FullName = r.Lname & ", " & r.Fname
                End If
            Next
            Notes.Text = "For any ONE Service"
            ' The first call leaves OK disabled because nothing is selected yet.
            mCertsChanged()
            ' At tier 0, more than 100 loaded certificates shows the reminder and closes the form.
            ' This check must follow the GiftCerts fill because it counts those rows.
            If AppState.Tier = 0 Then
                If mCerts.GiftCerts.Rows.Count > 100 Then
                    Dim top_msg As New ReminderForm
                    top_msg.MessageLabel.Text = "This Business Uses a Voucher System. Gift Coupons Not Permitted."
                    top_msg.MessageLabel.Visible = True
                    top_msg.ShowDialog()
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' Find returns a binding-source index, which lines up with the combo because the combo
            ' shows the same list.
            If _selectedClientId > 0 Then clientCbo.SelectedIndex = CBindingSource.Find("Client_ID", _selectedClientId)
            If _selectedEmpId > 0 Then empCombo.SelectedIndex = EBindingSource.Find("Emp_ID", _selectedEmpId)
        End If
    End Sub

    Private Sub mCertsChanged()
        ' Index 0 is the placeholder row, so ">= 1" requires a real employee and client.
        btnOK.Enabled = (empCombo.SelectedIndex >= 1) And (clientCbo.SelectedIndex >= 1) And (CardNum.Text.Length > 0) And (amount.Text.Length > 0)
        If PrePaidRB.Checked Then
            ' Prepaid mode also needs a real service, since value 0 is the placeholder.
            btnOK.Enabled = btnOK.Enabled And (NameComboBox.SelectedValue <> 0)
        End If
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If certDr Is Nothing OrElse mCerts.GiftCerts.Rows.Count = 0 Then
            certDr = mCerts.GiftCerts.NewGiftCertsRow
        End If
        certDr.CardNumber = CardNum.Text
        certDr.Notes = Notes.Text
        certDr.CreateDate = Today
        certDr.ExpirationDate = expDate.Value
        certDr.Emp_ID = empCombo.SelectedValue
        certDr.Client_ID = clientCbo.SelectedValue
        ' Empty text reads as 0.
        certDr.OrigAmount = If(amount.Text.Trim.Length = 0, 0, CDbl(amount.Text.Replace("$", "")))
        certDr.PrePaid = PrePaidRB.Checked
        If certDr.PrePaid Then
            certDr.Service_ID = NameComboBox.SelectedValue
            ' The "0" prefix lets empty text parse: "" becomes "0" (0), and "3" becomes "03" (3).
            ' A zero result becomes 1 so the division below is safe.
            certDr.Qty = CInt("0" + ServiceQtyTextBox.Text.Trim)
            If certDr.Qty = 0 Then
                certDr.Qty = 1
            End If
            ' Rate is the price per sitting, so a price of 150 with quantity 3 gives 50.
            ' OrigAmount then takes the whole prepaid price, replacing the typed amount.
            certDr.Rate = If(PrePayPriceTextBox.Text.Trim.Length = 0, 0D, CDec(PrePayPriceTextBox.Text)) / certDr.Qty
            certDr.OrigAmount = If(PrePayPriceTextBox.Text.Trim.Length = 0, 0D, CDec(PrePayPriceTextBox.Text))
        Else
            ' A non-prepaid certificate stores zero quantity, rate and service.
            certDr.Qty = 0
            certDr.Rate = 0
            certDr.Service_ID = 0
        End If
        mCerts.GiftCerts.AddGiftCertsRow(certDr)

        Dim x As Integer
        Try
            ' Update returns the number of rows written; the follow-up steps run only when it is
            ' exactly 1.
            x = dbadapter.Update(mCerts.GiftCerts)
        Catch ex As Exception
            MsgBox("Sorry the information could not be updated because: FPError")
            ' On failure the unsaved row is taken out of the table and the form stays open.
            mCerts.GiftCerts.RemoveGiftCertsRow(certDr)
            Exit Sub
        End Try
        If x = 1 Then
            ' The saved amount is published through shared AppState.
            AppState.Rate = certDr.OrigAmount
            Dim ds As New DataSet
            ' This fill is only tested for returned rows; the new id itself comes from
            ' GetLastIdentity.
            lastcertAdapter.Fill(ds)
            Dim NewCertID As Integer = DatabaseHelper.GetLastIdentity()
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    _newTransactionId = NewCertID
                    ' Existing transactions are loaded into mCerts before the new row is added and
                    ' updated.
                    TransAdapter.Fill(mCerts)
                    Dim notetext As String = "For any ONE Service"
                    If PrePaidRB.Checked Then
                        ' For example, quantity "3" gives "For any ONE Service for 3 Sitting(s)".
                        notetext += " for " + ServiceQtyTextBox.Text.Trim + " Sitting(s)"
                    End If
                    ' The new row carries the identity value, the certificate's client, today, the
                    ' saved amount and the note text.
                    mCerts.Transactions.AddTransactionsRow(NewCertID, certDr.Client_ID, Today, certDr.OrigAmount, notetext, 0, "", "", 0, 0)
                    x = TransAdapter.Update(mCerts.Transactions)
                    ds = New DataSet
                    ' The purchase transaction just saved; the sale line keeps it as its TranID.
                    lastcertAdapter.SelectCommand.CommandText = "Select Max(IDX) as CertPrePd_ID from Transactions"
                    lastcertAdapter.Fill(ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        _lastCertId = ds.Tables(0).Rows(0).Item("CertPrePd_ID")
                    End If
                End If
            End If
            ' Any update count other than 1 leaves the form open.
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub propForm_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub CardNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mCertsChanged()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim efm As New ClientEditForm
        If efm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'reload client table so it will get the newly added client
            If efm._savedClientId > 0 Then
                AppointmentUtilities.RefreshClientNames(True)
                ' Clearing removes the rows built in Load, including the -1 placeholder, before
                ' the cache's client table is merged in.
                mCerts.Client.Clear()
                mCerts.Merge(AppState.LocalCache.Client)
                Me.CBindingSource.Position = Me.CBindingSource.Find("Client_ID", efm._savedClientId)
            End If
        End If
        mCertsChanged()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Employees are reloaded whatever the dialog result, so edits made in it appear in
        ' empCombo.
        Dim empfm As New EmployeeForm
        empfm.ShowDialog()
        mCerts.Employee.Clear()
        EmpAdapter.Fill(mCerts)
        mCertsChanged()
    End Sub

    Private Sub clientCbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clientCbo.SelectedIndexChanged
        mCertsChanged()
    End Sub

    Private Sub amount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles amount.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub amount_LostFocus(sender As Object, e As EventArgs) Handles amount.LostFocus
        If IsNumeric(amount.Text) Then
            ' For example, "12.5" becomes "$12.50". Non-numeric text is cleared, which disables OK
            ' through TextChanged.
            amount.Text = Format(CDbl(amount.Text), "$0.00")
        Else
            amount.Text = ""
        End If
    End Sub

    Private Sub amount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amount.TextChanged
        mCertsChanged()
    End Sub

    Private Sub CardNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CardNum.KeyDown

    End Sub

    Private Sub CardNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CardNum.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub CardNum_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardNum.TextChanged
        mCertsChanged()
    End Sub

    Private Sub ClientEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cfm As New ClientSelectForm
        If cfm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Selecting by value raises SelectedIndexChanged, which re-checks OK.
            clientCbo.SelectedValue = cfm._selectedClientId
        End If
    End Sub


    Private Sub PrePaidRB_CheckedChanged(sender As Object, e As EventArgs) Handles PrePaidRB.CheckedChanged
        If PrePaidRB.Checked Then
            prepaidPanel.Visible = True
        Else
            prepaidPanel.Visible = False
        End If
        ' Prepaid mode adds the service requirement, so OK is re-checked.
        mCertsChanged()
    End Sub


    Private Sub NameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NameComboBox.SelectedIndexChanged

    End Sub

    Private Sub ServiceQtyTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ServiceQtyTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub

    Private Sub ServiceQtyTextBox_LostFocus(sender As Object, e As EventArgs) Handles ServiceQtyTextBox.LostFocus
        ' A nonzero quantity counts as True: a price of 150 with quantity 4 gives "$37.50". A
        ' quantity of zero or blank clears the unit price.
        If CInt("0" + ServiceQtyTextBox.Text) Then
            tbPrepaidUnit.Text = Format(CDec("0" + PrePayPriceTextBox.Text) / CInt("0" + ServiceQtyTextBox.Text), "$0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If
    End Sub

    Private Sub ServiceQtyTextBox_TextChanged(sender As Object, e As EventArgs) Handles ServiceQtyTextBox.TextChanged

    End Sub


    Private Sub PrePayPriceTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PrePayPriceTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub PrePayPriceTextBox_LostFocus(sender As Object, e As EventArgs) Handles PrePayPriceTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
        If CInt("0" + ServiceQtyTextBox.Text) Then
            tbPrepaidUnit.Text = Format(CDec("0" + PrePayPriceTextBox.Text) / CInt("0" + ServiceQtyTextBox.Text), "$0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If
    End Sub

    Private Sub PrePayPriceTextBox_TextChanged(sender As Object, e As EventArgs) Handles PrePayPriceTextBox.TextChanged

    End Sub

    Private Sub serviceBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles serviceBindingSource.CurrentChanged
    End Sub

    Private Sub serviceBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles serviceBindingSource.PositionChanged
        ' Mono raises this while the empty list is first bound, with no current row.
        If serviceBindingSource.Current Is Nothing Then Exit Sub
        ' Appending "" turns a DBNull into "", which Val reads as 0. Price 200 with PrepaidQty 4
        ' gives "$50.00".
        If Val(serviceBindingSource.Current("PrepaidQty") & "") <> 0 Then
            tbPrepaidUnit.Text = Format(Val(serviceBindingSource.Current("Price") & "") / Val(serviceBindingSource.Current("PrepaidQty") & ""), "$0.00")
        Else
            tbPrepaidUnit.Text = ""
        End If
        ' The placeholder service shows no unit price.
        If NameComboBox.SelectedValue = 0 Then
            tbPrepaidUnit.Text = ""
        End If
        mCertsChanged()
    End Sub

    Private Sub NameComboBox_SelectedValueChanged(sender As Object, e As EventArgs) Handles NameComboBox.SelectedValueChanged
        ' This keeps the binding source on the combo's row by index, which raises PositionChanged
        ' to refresh the unit price.
        serviceBindingSource.Position = NameComboBox.SelectedIndex
    End Sub

    Private Sub NameComboBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles NameComboBox.SelectionChangeCommitted

    End Sub

    Private Sub empCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles empCombo.SelectedIndexChanged
        mCertsChanged()

    End Sub

    Private Sub C1Combo1_SelectedValueChanged(sender As Object, e As EventArgs) Handles C1Combo1.SelectedValueChanged
        mCertsChanged()
    End Sub
End Class
End Namespace
