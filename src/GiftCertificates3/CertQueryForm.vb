' Loads gift certificate rows into the CertQuery table, adds service descriptions and transaction
' amounts to them, and filters them through DataView2 by first name, last name or card number. In
' Mode 0, picking a row opens a GiftCertificateForm dialog for it. The row can be picked with OK,
' a double click, or Return in the card box when only one row matches. After that dialog, if
' Session.AppState.IsFirstRun is set, the table is cleared, refilled and enriched again. In Mode
' 1, set by InitializeForSelection before the form loads, picking a row passes its card number to
' the calling form and closes this one.
Namespace GiftCertificates3
Public Class CertQueryForm
    ''' <summary>
    ''' 0 opens a detail dialog for the picked row, and 1 hands its card number back to callerForm.
    ''' Load reads this value to show Button2 and relabel btnOK, so it must be set before the form
    ''' loads.
    ''' </summary>
    Public Mode As Integer = 0

    ''' <summary>
    ''' Card number to preselect on load, already trimmed; empty means no row is preselected.
    ''' </summary>
    Private strTicket As String = ""
    Private blnSelecting As Boolean = False
    ''' <summary>
    ''' Set only by InitializeForSelection; every Mode 1 path calls it, so it is Nothing unless that
    ''' method ran first.
    ''' </summary>
    Private callerForm As cs.MainForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Data is filled and enriched before the Find call, so the preselected card is searched among
    ''' loaded rows. Find returns -1 when no row matches, and the position is then left unchanged.
    ''' </summary>
    Private Sub CertQuerySearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String = ""
        strSQL = bk.CertSqlBuilder.BuildAllSql()
        CertQueryAdapter.SelectCommand.CommandText = strSQL
        CertQueryAdapter.Fill(SolvaRex)
        fillPrevious()

        If strTicket.Length > 0 Then
            Dim n As Integer = CertQueryBindingSource.Find("CardNumber", strTicket)
            If n >= 0 Then
                CertQueryBindingSource.Position = n
            End If
        End If
        Button2.Visible = (Mode = 1)
        If Mode = 1 Then
            btnOK.Text = "Exit"
        End If

    End Sub
    Private Sub fillPrevious()
        ' Rows with a Service_ID get its service description. An empty lookup result becomes
        ' "No Description Available", and that exact text later decides ShowPrePaidQty, so both
        ' places must change together.
        For Each rr As Global.SolvaRex.SolvaRexDataSet.CertQueryRow In Me.SolvaRex.CertQuery.Rows
            If Not rr.IsNull("Service_ID") Then
                rr.Description = Utilities.AppointmentUtilities.GetServiceDescription(rr.Service_ID, 0)
                If rr.Description.Trim.Length = 0 Then rr.Description = "No Description Available"
            End If
        Next
        ' Each transaction amount is added to both OrigAmount and Redeemed of its certificate. For
        ' example, a row with OrigAmount 50 and Redeemed 0 plus transactions of 10 and -5 ends
        ' with OrigAmount 55 and Redeemed 5. Running this twice on the same rows would add the
        ' amounts twice, which is why every reload clears the table first.
        Dim nt As Global.SolvaRex.SolvaRexDataSet = Utilities.AppointmentUtilities.LoadAllRecords()

        For Each rt As Global.SolvaRex.SolvaRexDataSet.ValroLixRow In nt.Transactions.Rows
            ' When several CertQuery rows share a CertID, only the first one returned by Select
            ' receives the amounts.
            Dim rows As Global.SolvaRex.SolvaRexDataSet.CertQueryRow() = CType(SolvaRex.CertQuery.Select("CertID=" & rt.CertID), Global.SolvaRex.SolvaRexDataSet.CertQueryRow())
            If rows.Length > 0 Then
                rows(0).OrigAmount += rt.Amount
                rows(0).Redeemed += rt.Amount
            End If
        Next

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Name clauses are substring matches joined with AND; card text is a prefix match and replaces
    ''' the name clauses entirely. Single quotes are doubled for the filter syntax. For example,
    ''' first "Ann" and last "O'Neil" give "(FirstName LIKE '%Ann%') AND (LastName LIKE
    ''' '%O''Neil%')". With all boxes empty the filter is empty and every row shows.
    ''' </summary>
    Private Sub szQueryGiftCertTicket()
        Dim strSQLa, strSQLname, strSQLCard As String
        strSQLa = ""
        strSQLname = ""
        strSQLCard = ""
        Dim strCard As String = ""
        If tbFname.Text.Trim.Length > 0 Then
            strSQLa = "(FirstName LIKE '%" & tbFname.Text.Trim.Replace("'", "''") & "%')"
        End If
        If tblname.Text.Trim.Length > 0 Then
            If strSQLa.Length > 0 Then
                strSQLa &= " AND "
            End If

            strSQLname = "(LastName LIKE '%" & tblname.Text.Trim.Replace("'", "''") & "%')"

            strSQLa &= strSQLname
        End If
        If tbCard.Text.Trim.Length > 0 Then
            strSQLa = "(CardNumber Like '" & tbCard.Text.Replace("'", "''") & "%')"
        End If

        DataView2.RowFilter = strSQLa
    End Sub

    ''' <summary>
    ''' Keeps a running balance per certificate and expects rows with the same CertID to be
    ''' adjacent. A new CertID restarts the balance at OrigAmount, and only negative amounts reduce
    ''' it and set Redeemed. For example, OrigAmount 100 followed by amounts -30 and -20 gives
    ''' balances 70 and 50.
    ''' </summary>
    Private Sub RecalcBalances()
        Dim rreid As Integer = 0
        Dim lastAmount As Double = 0
        For Each RR As Global.SolvaRex.SolvaRexDataSet.CertQueryRow In Me.SolvaRex.CertQuery.Rows
            If RR.CertID <> rreid Then
                rreid = RR.CertID
                lastAmount = RR.OrigAmount
            End If
            RR.Redeemed = 0
            If RR.Amount < 0 Then
                lastAmount += RR.Amount
                RR.Redeemed = RR.Amount
            End If
            RR.Balance = lastAmount
        Next

    End Sub

    ''' <summary>
    ''' The Load handler shows this button only in Mode 1. It opens the dialog for the current row
    ''' with DeleteGift hidden, and does nothing when there is no current row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim ff As New GiftCertificates.GiftCertificateForm
        If CertQueryDataGridView.CurrentRow IsNot Nothing AndAlso CertQueryDataGridView.CurrentRow.Index >= 0 Then
            ff.GiftCertId = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("CertIDa").Value
            ff.Quantity = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Client_ID").Value
            ff.Balance = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Balancea").Value
            ff.Text = "Client:  " & CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Clientnamea").Value & "    Card Number: " & CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("CardNumbera").Value

            ff.DeleteGift.Visible = False
            ' Appending an empty string turns a null cell into text for the comparison. An empty
            ' description therefore also enables the prepaid quantity.
            ff.ShowPrePaidQty = (CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Description").Value & "" <> "No Description Available")
            ff.TotalCount = CInt(CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("PrePaidQty").Value)
            ff.ShowDialog()
            ' The flag is reset so later dialogs do not reload. The table is cleared before Fill
            ' so that fillPrevious adds transaction amounts to fresh rows only once.
            If Session.AppState.IsFirstRun Then
                Session.AppState.IsFirstRun = False
                Me.SolvaRex.Clear()
                Me.CertQueryAdapter.Fill(SolvaRex)
                fillPrevious()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In Mode 1 the form closes even when no row is current, and then no card number is passed
    ''' back.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If Mode = 0 Then

            Dim ff As New GiftCertificates.GiftCertificateForm
            If CertQueryDataGridView.CurrentRow Is Nothing OrElse CertQueryDataGridView.CurrentRow.Index < 0 Then
                Exit Sub
            End If
            ff.GiftCertId = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("CertIDa").Value
            ff.Quantity = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Client_ID").Value
            ff.Balance = CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Balancea").Value
            ff.Text = "Client:  " & CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Clientnamea").Value & "    Card Number: " & CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("CardNumbera").Value
            ff.ShowPrePaidQty = (CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("Description").Value & "" <> "No Description Available")
            ff.TotalCount = CInt(CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("PrePaidQty").Value)
            ff.ShowDialog()
            If Session.AppState.IsFirstRun Then
                Session.AppState.IsFirstRun = False
                Me.SolvaRex.Clear()
                Me.CertQueryAdapter.Fill(SolvaRex)
                fillPrevious()
            End If
        Else
            If CertQueryDataGridView.CurrentRow IsNot Nothing Then
                callerForm.SetCardNumberRef(CStr(CertQueryDataGridView.Rows(CertQueryDataGridView.CurrentRow.Index).Cells("CardNumbera").Value))
            End If
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Must run before the form is shown, because Load reads Mode and strTicket. Leaving out the
    ''' ticket means no row is preselected.
    ''' </summary>
    Public Sub InitializeForSelection(ByVal gift As cs.MainForm, Optional txTicket As String = "")
        callerForm = gift
        Mode = 1
        Label1.Text = "Exit Query"
        Text = "Gift Certificates Search"
        strTicket = txTicket.Trim
    End Sub
    ''' <summary>
    ''' Clicking a header gives RowIndex -1, which both modes ignore. Mode 0 also passes the card
    ''' number as ActionUser.
    ''' </summary>
    Private Sub CertQueryDataGridView_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CertQueryDataGridView.CellDoubleClick

        If Mode = 0 Then

            Dim ff As New GiftCertificates.GiftCertificateForm
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            ff.GiftCertId = CertQueryDataGridView.Rows(e.RowIndex).Cells("CertIDa").Value
            ff.Quantity = CertQueryDataGridView.Rows(e.RowIndex).Cells("Client_ID").Value
            ff.Balance = CertQueryDataGridView.Rows(e.RowIndex).Cells("Balancea").Value
            ff.ActionUser = CertQueryDataGridView.Rows(e.RowIndex).Cells("CardNumbera").Value
            ff.Text = "Client:  " & CertQueryDataGridView.Rows(e.RowIndex).Cells("Clientnamea").Value & "    Card Number: " & CertQueryDataGridView.Rows(e.RowIndex).Cells("CardNumbera").Value
            ff.ShowPrePaidQty = (CertQueryDataGridView.Rows(e.RowIndex).Cells("Description").Value & "" <> "No Description Available")
            ff.TotalCount = CInt(CertQueryDataGridView.Rows(e.RowIndex).Cells("PrePaidQty").Value)
            ff.ShowDialog()
            If Session.AppState.IsFirstRun Then
                Session.AppState.IsFirstRun = False
                Me.SolvaRex.Clear()
                Me.CertQueryAdapter.Fill(SolvaRex)
                fillPrevious()
            End If
        Else
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            callerForm.SetCardNumberRef(CStr(CertQueryDataGridView.Rows(e.RowIndex).Cells("CardNumbera").Value))
            Close()
        End If
    End Sub

    Private Sub CertQueryDataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Acts only when the current filter leaves exactly one row, and takes grid row 0 as that row.
    ''' With zero or several matches, Return does nothing.
    ''' </summary>
    Private Sub txtBoxes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tbCard.KeyDown

        If e.KeyCode = Keys.Return Then
            If DataView2.Count = 1 Then
                If Mode = 0 Then
                    Dim ff As New GiftCertificates.GiftCertificateForm
                    ff.GiftCertId = CertQueryDataGridView.Rows(0).Cells("CertIDa").Value
                    ff.Quantity = CertQueryDataGridView.Rows(0).Cells("Client_ID").Value
                    ff.Balance = CertQueryDataGridView.Rows(0).Cells("Balancea").Value
                    ff.ActionUser = CertQueryDataGridView.Rows(0).Cells("CardNumbera").Value
                    ff.Text = "Client:  " & CertQueryDataGridView.Rows(0).Cells("Clientnamea").Value & "    Card Number: " & CertQueryDataGridView.Rows(0).Cells("CardNumbera").Value
                    ff.ShowPrePaidQty = (CertQueryDataGridView.Rows(0).Cells("Description").Value & "" <> "No Description Available")
                    ff.TotalCount = CInt(CertQueryDataGridView.Rows(0).Cells("PrePaidQty").Value)
                    ff.ShowDialog()
                    If Session.AppState.IsFirstRun Then
                        Session.AppState.IsFirstRun = False
                        Me.SolvaRex.Clear()
                        Me.CertQueryAdapter.Fill(SolvaRex)
                        fillPrevious()
                    End If
                Else
                    callerForm.SetCardNumberRef(CStr(CertQueryDataGridView.Rows(0).Cells("CardNumbera").Value))
                    Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A True result marks the key as handled, so the character is discarded and never reaches
    ''' tbCard.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbCard.KeyPress

        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    ''' <summary>
    ''' The card filter runs first. Clearing the name boxes then fires their handlers, which rebuild
    ''' the filter with the card clause still in force, since a card clause replaces the name
    ''' clauses.
    ''' </summary>
    Private Sub tbCard_TextChanged(sender As Object, e As System.EventArgs) Handles tbCard.TextChanged
        szQueryGiftCertTicket()
        tbFname.Text = ""
        tblname.Text = ""
    End Sub

    Private Sub tbFname_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbFname.TextChanged
        szQueryGiftCertTicket()
    End Sub

    Private Sub tblname_TextChanged(sender As Object, e As System.EventArgs) Handles tblname.TextChanged
        szQueryGiftCertTicket()
    End Sub

    ''' <summary>
    ''' Each cleared box fires its TextChanged handler. The last one leaves an empty filter, so all
    ''' rows show again.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        tbFname.Text = ""
        tblname.Text = ""
        tbCard.Text = ""
    End Sub

End Class
End Namespace
