' Lets the user review and close the cash drawer for the date in DateTimePicker1, and reopen one
' already closed. Loading fills the SolvaRex dataset for that date. If no drawer record exists, it
' offers CashDrawerForm and cancels this form if a record is still missing. An incomplete drawer
' gets booth cash totals, and unless IsReviewOnly is set, CashDrawerDialog edits the counts, the
' result is saved through CashDrawerAdapter, the daily cash report is shown, and the user confirms
' closing. CalcClose is the sum of the cash, check and card totals, and Difference is the end
' amount minus CalcClose.
Option Explicit On

Imports System.Data.OleDb
Imports Utilities
Imports DataAccess
Imports Session
Imports Reports
Imports CashDrawer
Imports App.CashDrawer

Namespace CashDrawer3
Public Class CashDrawerCloseForm


    Private Sub frmCashDrawerMgt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mono validates every bound box on close, and an empty one bound to a number column cancels it.
        e.Cancel = False
        ' The connection is closed and disposed on every close, whichever path set the
        ' DialogResult.
        OleDbConnection1.Close()
        OleDbConnection1.Dispose()
    End Sub
    ''' <summary>
    ''' Stays False until the first LoadCashDrawer returns, so picker changes made before then do
    ''' not start a second load.
    ''' </summary>
    Dim loaded As Boolean = False
    Private Sub frmCashDrawerMgt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCashDrawer()
        loaded = True
    End Sub
    ''' <summary>
    ''' When True, an open drawer only has its totals computed and shown: CashDrawerDialog is
    ''' skipped and nothing is saved or marked complete.
    ''' </summary>
    Public IsReviewOnly As Boolean = False
    Private Sub LoadCashDrawer()
        SolvaRex.Clear()
        SolvaRex.Merge(AppointmentUtilities.LoadDailyTransactions(DateTimePicker1.Value))
        ' No drawer row for this date: the miss is logged, the rows are reloaded, and
        ' CashDrawerForm is offered with the date as OpenDate.
        If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then
            AppointmentUtilities.LogMessage("CDM record not made for " & AppState.Balance & " on:  " & Format(DateTimePicker1.Value, "MM/dd/yyyy") & " When trying to CloseDrawer")
            SolvaRex.CashDrawerMgt.Clear()
            SolvaRex.Merge(AppointmentUtilities.LoadDailyTransactions(DateTimePicker1.Value).CashDrawerMgt)
            Dim op As New CashDrawerForm()
            op.OpenDate = DateTimePicker1.Value
            ' The dialog result is not used; the row count checks below decide whether a drawer
            ' exists.
            If op.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Else
            End If
            If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then
                AppointmentUtilities.LogMessage("CDM record not made on:  " & Format(DateTimePicker1.Value, "MM/dd/yyyy") & " When trying to CloseDrawer")
                SolvaRex.CashDrawerMgt.Clear()
                SolvaRex.Merge(AppointmentUtilities.LoadDailyTransactions(DateTimePicker1.Value).CashDrawerMgt)
            End If
            ' A drawer still not opened (the dialog was cancelled) leaves nothing to count or
            ' close, so the form closes as cancelled.
            If SolvaRex.CashDrawerMgt.Rows.Count = 0 Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
        End If
        ' Only the first CashDrawerMgt row is read, and IsComplete picks the path: an open drawer
        ' is counted and may be closed, while a complete one is only offered for reopening.
        If Not SolvaRex.CashDrawerMgt.Rows(0).Item("IsComplete") Then
            ' Replaces the whole dataset with the day's booth cash data, so the rows checked above
            ' are reloaded from that source.
            LoadBoothCash()
            If IsReviewOnly = False Then
                Dim Elves As New CashDrawerDialog(Me)
                If Elves.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Rows returned by the dialog replace this form's rows and are saved before
                    ' the totals are recomputed from the text boxes.
                    If Elves.SolvaRex.CashDrawerMgt.Rows.Count > 0 Then
                        SolvaRex.CashDrawerMgt.Clear()
                        SolvaRex.Merge(Elves.SolvaRex.CashDrawerMgt)
                        CashDrawerAdapter.Update(SolvaRex.CashDrawerMgt)
                    End If

                    ' For example, cash 100.00, check 50.00 and card 25.50 give CalcClose 175.50,
                    ' and an end amount of 180.00 gives Difference 4.50.
                    CalcClose.Text = Format(AppointmentUtilities.ParseDecimal(CashTotal.Text) + AppointmentUtilities.ParseDecimal(CheckTotal.Text) + AppointmentUtilities.ParseDecimal(CCTotal.Text), "#,##0.00")
                    Difference.Text = Format(AppointmentUtilities.ParseDecimal(EndAmountTextBox.Text) - AppointmentUtilities.ParseDecimal(CalcClose.Text), "#,##0.00")
                    ' EndEdit pushes pending edits in the bound controls into the row, so the
                    ' Update below saves them.
                    CashDrawerMgtBindingSource.EndEdit()
                    CashDrawerAdapter.Update(SolvaRex.CashDrawerMgt)


                    Dim NewForm As New ReportForm()
                    NewForm.StartDate.Value = DateTimePicker1.Value
                    NewForm.LoadDailyCashReport("")
                    ' The report form is checked for disposal after loading, because ShowDialog on
                    ' a disposed form would throw.
                    If NewForm.IsDisposed = False Then
                        NewForm.ShowDialog()
                    End If
                    ' Closing needs two Yes answers. Then IsComplete is saved and the reopen
                    ' button is shown. A No at the first prompt hides the button; a No at the
                    ' second leaves it as it was.
                    If MsgBox("Do you wish to Close the drawer?", vbYesNo) = vbYes Then
                        If MsgBox("Are you Sure?", MsgBoxStyle.YesNo) = vbYes Then
                            SolvaRex.CashDrawerMgt.Rows(0).Item("IsComplete") = True
                            CashDrawerAdapter.Update(SolvaRex.CashDrawerMgt)
                            Button1.Visible = True
                            closelbl.Visible = True
                            MsgBox("Cash Drawer Closed, CLOSE Printer", MsgBoxStyle.Information)
                        End If
                    Else
                        Button1.Visible = False
                        closelbl.Visible = False
                    End If
                Else
                    Button1.Visible = False
                    closelbl.Visible = False
                    ' Cancelling CashDrawerDialog turns report settings back on and ends this form
                    ' as cancelled without saving.
                    AppState.ReportSettings.Enabled = True
                    DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                    Exit Sub
                End If
            Else

                CalcClose.Text = Format(AppointmentUtilities.ParseDecimal(CashTotal.Text) + AppointmentUtilities.ParseDecimal(CheckTotal.Text) + AppointmentUtilities.ParseDecimal(CCTotal.Text), "#,##0.00")
                Difference.Text = Format(AppointmentUtilities.ParseDecimal(EndAmountTextBox.Text) - AppointmentUtilities.ParseDecimal(CalcClose.Text), "#,##0.00")
                Button1.Visible = False
                closelbl.Visible = False
            End If
        Else
            ' A completed drawer shows only the reopen button and label.
            closelbl.Visible = True
            Button1.Visible = True
        End If
        FormatAllMoney()
    End Sub
    Private Sub LoadBoothCash()
        SolvaRex.Clear()
        SolvaRex.Merge(AppointmentUtilities.GetDailyCashDrawer(DateTimePicker1.Value, False))
        FormatAllMoney()
        Difference.Text = Format(AppointmentUtilities.ParseDecimal(EndAmountTextBox.Text) - AppointmentUtilities.ParseDecimal(CalcClose.Text), "#,##0.00")
    End Sub
    ''' <summary>
    ''' Recomputes both totals, then reformats every control whose runtime type matches
    ''' CashTotalTextBox. Only direct children of the form, GroupBox1 and GroupBox2 are visited, so
    ''' boxes nested deeper keep their text.
    ''' </summary>
    Private Sub FormatAllMoney()
        CalcClose.Text = Format(AppointmentUtilities.ParseDecimal(CashTotal.Text) + AppointmentUtilities.ParseDecimal(CheckTotal.Text) + AppointmentUtilities.ParseDecimal(CCTotal.Text), "#,##0.00")
        ' Difference parses the CalcClose text written on the line above, so it always uses the
        ' sum just computed.
        Difference.Text = Format(AppointmentUtilities.ParseDecimal(EndAmountTextBox.Text) - AppointmentUtilities.ParseDecimal(CalcClose.Text), "#,##0.00")
        For Each c As Windows.Forms.Control In Controls
            If c.GetType Is CashTotalTextBox.GetType Then
                c.Text = AppointmentUtilities.FormatDecimalText(c.Text)
            End If
        Next
        For Each c As Windows.Forms.Control In GroupBox1.Controls
            If c.GetType Is CashTotalTextBox.GetType Then
                c.Text = AppointmentUtilities.FormatDecimalText(c.Text)
            End If
        Next
        For Each c As Windows.Forms.Control In GroupBox2.Controls
            If c.GetType Is CashTotalTextBox.GetType Then
                c.Text = AppointmentUtilities.FormatDecimalText(c.Text)
            End If
        Next
    End Sub
    ''' <summary>
    ''' One handler serves all three total boxes, so all three are reformatted and both totals
    ''' recomputed whichever box lost focus.
    ''' </summary>
    Private Sub CashTotal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTotal.LostFocus, CheckTotal.LostFocus, CCTotal.LostFocus
        CashTotal.Text = AppointmentUtilities.FormatDecimalText(CashTotal.Text)
        CheckTotal.Text = AppointmentUtilities.FormatDecimalText(CheckTotal.Text)
        CCTotal.Text = AppointmentUtilities.FormatDecimalText(CCTotal.Text)

        CalcClose.Text = Format(AppointmentUtilities.ParseDecimal(CashTotal.Text) + AppointmentUtilities.ParseDecimal(CheckTotal.Text) + AppointmentUtilities.ParseDecimal(CCTotal.Text), "#,##0.00")
        Difference.Text = Format(AppointmentUtilities.ParseDecimal(EndAmountTextBox.Text) - AppointmentUtilities.ParseDecimal(CalcClose.Text), "#,##0.00")
    End Sub

    Private Sub CCTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCTotal.TextChanged

    End Sub
    ''' <summary>
    ''' EndEdit runs before the prompt so that either answer saves the bound edits. Yes clears
    ''' IsComplete, sets AppState.StartDate to this date and returns OK. No returns No.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CashDrawerMgtBindingSource.EndEdit()
        If MsgBox("Are you sure you want to reopen this drawer?", vbYesNo) = vbYes Then
            SolvaRex.CashDrawerMgt.Rows(0).Item("IsComplete") = False
            CashDrawerAdapter.Update(SolvaRex.CashDrawerMgt)
            AppState.StartDate = DateTimePicker1.Value
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            CashDrawerAdapter.Update(SolvaRex.CashDrawerMgt)
            DialogResult = Windows.Forms.DialogResult.No
        End If

    End Sub


    ''' <summary>
    ''' Each date change after the first load repeats the whole load sequence, including the
    ''' dialogs.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If loaded = False Then
        Else
            LoadCashDrawer()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Setting DialogResult ends the modal form as cancelled without saving.
        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub CashInLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CashTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashTotal.TextChanged

    End Sub

    Private Sub CheckTotal_MarginChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckTotal.MarginChanged

    End Sub

    Private Sub CheckTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckTotal.TextChanged

    End Sub

End Class
End Namespace
