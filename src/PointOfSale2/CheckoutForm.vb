' Windows Forms checkout screen logic that formats fixed-width receipt lines, asks for
' confirmation before an unfinished sale is closed, makes Enter act as Tab, and loads a ticket
' chosen from a ticket list. ShowClientDialog sets _closeRequested before calling Close, so
' HandleFormClosing lets that close through without prompting.
Imports C1.C1Excel
Imports C1.C1Report
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports C1.Win.C1Input
Imports System.Drawing.Printing
Imports C1.Win.C1Chart
Imports System.Data.Odbc
Imports UniquePayPro
Imports System.Runtime.CompilerServices
Namespace PointOfSale2
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form

    Public WithEvents POS582Receipt As C1.C1Report.C1Report
    Public WithEvents GiftCardReceipt As C1.C1Report.C1Report

    ''' <summary>
    ''' Builds one receipt row: the text is cut to 15 characters and padded to at least 20, and the
    ''' price is left-padded to at least 6 characters. MyItem must not be longer than the field it
    ''' is placed in (4 characters when Second is True, otherwise 15), because Space rejects a
    ''' negative count.
    ''' </summary>
    Private Function BuildReceiptLine(MyItem As String, Mytxt As String, MyPrice As Decimal, Optional Second As Boolean = False) As String
        Dim RetVal As String
        Dim line As String = ""
        If Mytxt.Length > 15 Then
            Mytxt = Mytxt.Substring(0, 15)
        End If

        While Mytxt.Length < 20
            Mytxt = Mytxt & Localization.ResourceStrings.aced(23544)
        End While
        RetVal = (Format(MyPrice, Localization.ResourceStrings.aced(4934)))
        While RetVal.Length < 6
            RetVal = Localization.ResourceStrings.aced(23544) & RetVal
        End While

        If Second = True Then
            line = MyItem & Space(4 - MyItem.Length) & Mytxt & RetVal
        Else
            line = MyItem & Space(15 - MyItem.Length) & Mytxt & RetVal
        End If

        Return line
    End Function
    Private Sub FocusPosTab(sender As Object, e As EventArgs)
        PosTab.Focus()
    End Sub
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs)
        ' Closes started by this form, or made in points mode, skip the confirmation below.
        If _closeRequested Then Exit Sub
        If IsPointsMode Then Exit Sub
        If DialogResult = Windows.Forms.DialogResult.None Then
            ' With a backup, a reason must be given; the reason is logged and the form closes as
            ' cancelled, while dismissing the reason dialog keeps the form open.
            If Session.AppState.HasBackup Then
                Dim dlg As New DialogForms.ReasonDialog
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Utilities.AppointmentUtilities.LogTransaction(ClientId, EmployeeId, AmountTextBox.Text, TxnDateDateTimePicker.Value, dlg.Reason)
                    DialogResult = DialogResult.Cancel
                Else
                    e.Cancel = True
                End If
            Else
                ' Only a Yes answer lets the close go ahead.
                If MsgBox("You are about to abort this Sale. Are you sure you want to do this?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                Else
                    e.Cancel = True
                End If
            End If
        End If

    End Sub
    Private Sub HandleEnterAsTab(sender As Object, e As KeyPressEventArgs)


        ' Character 13 is Enter; it moves focus to the next control, except inside cbClientCombo.
        If Asc(e.KeyChar) = 13 Then
            If Me.ActiveControl.Name <> "cbClientCombo" Then
                e.Handled = True
                Me.ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub
    Private Sub ShowClientDialog()
        Dim dlg As New TicketManagement.TicketListForm
        dlg._selectedTxnId = ClientId
        Dim Result As DialogResult = dlg.ShowDialog
        ' OK and Cancel are both treated as a selection, and the ticket is copied into SolvaRex.
        If Result = Windows.Forms.DialogResult.OK Or Result = Windows.Forms.DialogResult.Cancel Then
            Utilities.AppointmentUtilities.CopyTransaction(SolvaRex, dlg._selectedApptId)
            HoldId = dlg._selectedApptId

            ClientId = dlg._selectedTxnId


            If Utilities.AppointmentUtilities.CurrentCount > 0 Then EmployeeId = Utilities.AppointmentUtilities.CurrentCount
            Client_IDTextBox.Text = ClientId
            Me.BindingSource1.Position = Me.BindingSource1.Find("ClientID", ClientId)
            _isLoadedFromParent = True
            ' ServiceId is cleared before the totals are recalculated for the loaded ticket.
            ServiceId = 0
            RecalculateTotals()

            ' A checkout choice prints a receipt for HoldId and closes the form, bypassing the
            ' close prompt.
            If dlg._isCheckout = True Then
                Utilities.AppointmentUtilities.LastTxnId = HoldId
                PrintDuplicateReceipt(False, True, False)
                _closeRequested = True
                Me.Close()
            Else

            End If
        ElseIf Result = DialogResult.Abort Then
            _closeRequested = True
            Me.Close()
        Else
            'do nothing
        End If
        dlg.Dispose()
    End Sub
End Class
End Namespace
