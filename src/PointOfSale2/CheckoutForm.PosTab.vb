' Handles the customer, employee and POS tab events of the checkout screen. Choosing a client
' refetches that client's row and balance, reloads its sale data, and may prompt for a loyalty
' code. Tab events add transaction lines, route status actions and toggle an ad panel. Other
' handlers open the client search, client edit, loyalty lookup and history forms, and filter and
' check the ticket number. The search and loyalty handlers pick a client by setting
' FullNameComboBox.SelectedValue, which runs OnCustomerChanged.
Imports SolvaRex

Namespace PointOfSale2
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every selection change, including ones made in code. The client row is refetched
    ''' each time, but sale data and loyalty are redone only when the id differs from the previous
    ''' one.
    ''' </summary>
    Private Sub OnCustomerChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullNameComboBox.SelectedIndexChanged

        If FullNameComboBox.SelectedValue Is Nothing Then
            Exit Sub
        End If

        Dim LastID As Integer = ClientId
        ClientId = FullNameComboBox.SelectedValue

        ' The query puts the client id between two resource strings. Its result is merged into the
        ' shared dataset so the binding source can find the row.
        ClientAdapter.SelectCommand.CommandText = Localization.ResourceStrings.aced(483316) & ClientId & Localization.ResourceStrings.aced(28346)

        Dim MyData As New SolvaRexDataSet
        ClientAdapter.Fill(MyData)
        SolvaRex.Merge(MyData.Client)
        ' Expects the fill to return at least one row. A column of that row, converted to Boolean,
        ' decides whether the balance label shows.
        lblBalance.Visible = CBool(MyData.Client.Rows(0)(Localization.ResourceStrings.aced(483544)))
        If lblBalance.Visible Then lblBalance.Text = Localization.ResourceStrings.aced(483566) & Format(Utilities.AppointmentUtilities.FetchAmountById(ClientId), Localization.ResourceStrings.aced(4934))

        ClientBindingSource.Position = ClientBindingSource.Find(Localization.ResourceStrings.aced(3024), ClientId)
        Client_IDTextBox.Text = CStr(ClientId)

        ' Reselecting the same client stops here, after the refresh, so the loaded sale and
        ' loyalty state are kept.
        If LastID = ClientId Then Exit Sub



        ' The first client id gets an empty dataset and HasLoadedSale False; any other client has
        ' its data loaded and HasLoadedSale True.
        If ClientId = Utilities.AppointmentUtilities.GetFirstClientId Then
            HasLoadedSale = False
            CurrentClient = New SolvaRexDataSet
        Else
            CurrentClient = Utilities.AppointmentUtilities.LoadCustomerData(ClientId)
            HasLoadedSale = True
        End If


        RecalculateLineTotals()
        Utilities.AppointmentUtilities.ShowClientInfo(ClientId)

        ' When the app state is not enabled, loyalty handling is skipped entirely. LoyaltyApplied,
        ' loyaltyPanel and SkipLoyaltyPrompt then keep their earlier values.
        If Session.AppState.IsEnabled Then
        Else
            Exit Sub
        End If

        LoyaltyApplied = False
        ' OnPromoClicked sets SkipLoyaltyPrompt after a loyalty scan, so a client chosen that way
        ' counts as loyalty-applied without a prompt. The flag is reset at the end of this
        ' handler.
        If SkipLoyaltyPrompt Then
            LoyaltyApplied = True
        Else
            If Utilities.AppointmentUtilities.GetFirstClientId <> ClientId Then
                Dim dd() As SolvaRexDataSet.ClientRow = SolvaRex.Client.Select(Localization.ResourceStrings.aced(24698) & ClientId)
                If dd.Length > 0 Then
                    ' A client with no loyalty code is never prompted, and LoyaltyApplied stays False.
                    If Not dd(0).IsLoyaltyNull() Then

                        Dim Code As String = dd(0).Loyalty

                        Dim Gui As App.Dialogs2.TextEntryDialog = New App.Dialogs2.TextEntryDialog

                        Gui._expectedValue = Code
                        ' _useAltSuffix is set when the client's ParentID differs from its own id.
                        Gui._useAltSuffix = dd(0).ParentID <> ClientId
                        Gui.TextBox1.Focus()

                        ' Without errors, the user must confirm the dialog and Owner must then be
                        ' non-empty. With errors, the dialog is skipped and Owner is set straight
                        ' to the code, so any non-empty code applies loyalty.
                        If Not Session.AppState.HasErrors Then
                            If Gui.ShowDialog <> DialogResult.OK Then
                                LoyaltyApplied = False
                            Else
                                If Session.AppState.Owner.Length > 0 Then
                                    LoyaltyApplied = True
                                End If
                            End If

                        Else
                            Session.AppState.Owner = Code
                            If Session.AppState.Owner.Length > 0 Then
                                LoyaltyApplied = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        loyaltyPanel.Visible = LoyaltyApplied
        SkipLoyaltyPrompt = False

    End Sub


    ''' <summary>
    ''' Picks an action by comparing the name with resource strings. The fourth case and any
    ''' unmatched name do nothing.
    ''' </summary>
    Private Overloads Sub RouteAction(TabName As String) Handles PosTab.StatusChanged

        Select Case TabName

            Case Localization.ResourceStrings.aced(483604)
                ComputeGiftChange()

            Case Localization.ResourceStrings.aced(483640)
                AddCertificateLine()
            Case Localization.ResourceStrings.aced(483670)
                AddServiceLine()
            Case Localization.ResourceStrings.aced(483702)

        End Select

    End Sub


    Private Sub InitializePosTab() Handles PosTab.ItemAdded
        ' Adds a line from the tab's current selection, converting the unit price to Decimal, then
        ' makes Enter press save.
        AddTxnLine(PosTab._selectedKind, PosTab._selectedItemId, PosTab._quantity, CDec(PosTab._unitPrice), PosTab._selectedSupplier, PosTab._selectedLots)

        AcceptButton = btnsave
        btnsave.Focus()
    End Sub
    Private Sub OnResetClicked(sender As Object, e As EventArgs) Handles PosTab.LostFocus
        PosTab.CloseList()
    End Sub

    Private Sub OnSearchCustomerClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientSearchButton.Click
        Dim NewClient As ClientSelection.ClientSelectForm = New ClientSelection.ClientSelectForm
        If NewClient.ShowDialog = Windows.Forms.DialogResult.OK Then
            FullNameComboBox.SelectedValue = NewClient._selectedClientId
        End If
    End Sub

    ''' <summary>
    ''' Closing the tab list shows the ad images and makes save the Enter target; HideAdPanel undoes
    ''' both.
    ''' </summary>
    Private Sub ShowAdPanel() Handles PosTab.CloseRequested
        AcceptButton = btnsave
        AdPix.Visible = True
        learnmorepix.Visible = True

    End Sub

    Private Sub HideAdPanel() Handles PosTab.TabChanged

        ' A tab change clears AcceptButton so Enter no longer saves.
        AcceptButton = Nothing
        AdPix.Visible = False
        learnmorepix.Visible = False

    End Sub

    Private Sub OnLookupTransactionClicked(sender As Object, e As EventArgs) Handles btnNewClient.Click

        Dim f As New ClientManagement2.ClientEditForm
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            ' Only a positive saved id refreshes the list: the local client cache is merged in,
            ' binding resumes, and the position moves to the new client.
            If f._savedClientId > 0 Then
                SolvaRex1.Merge(Session.AppState.LocalCache.Client)
                BindingSource1.ResumeBinding()
                BindingSource1.Position = BindingSource1.Find(Localization.ResourceStrings.aced(3024), f._savedClientId)
            End If
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub OpenHelpLink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles learnmorepix.Click

        ' Any failure starting the help link process is ignored.
        Try
            Process.Start(Localization.ResourceStrings.aced(382562))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnEmployeeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
        ' Service prices are reloaded for whichever employee is now selected.
        PosTab.ReloadServicePrices(EmployeeComboBox.SelectedValue)

    End Sub
    Private Sub OnPromoClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScanLoyalty.Click
        Dim f As cu.LoyaltySearchForm = New cu.LoyaltySearchForm

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            SkipLoyaltyPrompt = True
            ' An id of 0 shows a message and clears the flag. Any other id selects that client,
            ' and the flag set above lets OnCustomerChanged apply loyalty without prompting.
            If f.ClientId = 0 Then
                MsgBox(Localization.ResourceStrings.aced(483718))
                SkipLoyaltyPrompt = False
                Exit Sub
            Else
                FullNameComboBox.SelectedValue = f.ClientId
            End If
        End If

    End Sub

    Private Sub OnNewTransactionClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditHistory.Click
        ' The form held in Mailer is closed before being replaced, so AppState tracks one such
        ' form at a time.
        Utilities.AppointmentUtilities.CloseFormByName(Session.AppState.Mailer)

        Session.AppState.Mailer = New ClientManagement.ClientForm
        Session.AppState.IsDemo = False

        With Session.AppState.Mailer
            ' The new form receives a field of the current BindingSource1 row.
            .dot = BindingSource1.Current(Localization.ResourceStrings.aced(179762))
        End With
        Session.AppState.Mailer.Show()

    End Sub

    Private Sub OnSaleKeyPress(sender As Object, e As KeyPressEventArgs) Handles TicketNumberTextBox.KeyPress
        ' The key is dropped whenever the helper returns True, so the helper alone decides which
        ' keys are kept.
        e.Handled = Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub
    Private Sub OnTicketNumberValidate(sender As Object, e As EventArgs) Handles TicketNumberTextBox.LostFocus
        ' Nothing happens when the helper reports no transactions today for the entered text.
        ' Otherwise a message is shown and focus returns to the box.
        If Utilities.AppointmentUtilities.HasNoTransactionsToday(TicketNumberTextBox.Text) Then
        Else
            MsgBox("Unique library w/ update SQL server permissions needed to change ticket numbers.")
            TicketNumberTextBox.Focus()
        End If
    End Sub
End Class


End Namespace
