' A dialog that records one transaction against a certificate for a store and writes it back
' through the table adapter. The OK handler parses the amount and negates redemptions.
' CreateTransaction then saves the amount, and on success the form sets
' Session.AppState.IsFirstRun and closes.
Imports System.Data.OleDb
Namespace UniqueGift.Transactions
Public Class TransactionForm
    Private loc_storeid, loc_certid As Integer
    Private loc_amount As Double = 0
    Private loc_txamount As Decimal = 0
    ''' <summary>
    ''' The argument order is certificate id, then store id, then original value.
    ''' </summary>
    Public Sub New(ByVal cid As Integer, ByVal sid As Integer, ByVal s As Double)

        ' This call is required by the designer.
        InitializeComponent()
        loc_storeid = sid
        loc_certid = cid
        loc_amount = s
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub tx_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Original Value: " + Format(loc_amount, "Currency")
    End Sub

    Private Function CreateTransaction() As Boolean

        ' Filled rows are unchanged, so Update inserts only the newly added row.
        TranAdapter.Fill(SolvaRex)
        ' The amount is parsed and signed in btnOK_Click.
        SolvaRex.Transactions.AddTransactionsRow(loc_storeid, loc_certid, TxnDateDateTimePicker.Value, loc_txamount, DescriptionTextBox.Text, 0, "", "", 0, 0)
        ' A count of zero means nothing was saved, and the form stays open.
        Dim cnt As Integer = TranAdapter.Update(SolvaRex)
        If cnt > 0 Then
            Return True
        Else
            Return False
        End If
    End Function




    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Parsing and saving happen only when this call returns True.
        If Localization.ResourceStrings.acec(3072) Then
            ' The current culture's currency symbols and separators are accepted, so "$25.00"
            ' parses to 25.
            If Not Decimal.TryParse(AmountTextBox.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, loc_txamount) Then
                MsgBox("Please Enter A Valid Amount")
                Return
            End If
            If rbRedeem.Checked Then
                ' If the original value is 50, an entry of 60 is refused and an entry of 30 is
                ' stored as -30.
                If loc_txamount > loc_amount Then
                    MsgBox("Can Not Redeem More Than Original Value")
                Else
                    loc_txamount = -loc_txamount
                    If CreateTransaction() = True Then
                        Session.AppState.IsFirstRun = True
                        Close()
                    Else

                    End If
                End If
            Else
                ' Any other entry is stored as entered, with no upper limit.
                If CreateTransaction() = True Then
                    Session.AppState.IsFirstRun = True
                    Close()
                Else

                End If
            End If

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
End Namespace
