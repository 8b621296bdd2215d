' Shows one gift certificate's transactions and details, and lets the user delete the certificate
' or change its expiration date. The caller must set GiftCertId, and the display fields Balance,
' TotalCount and ShowPrePaidQty, before the form loads, because the load handler builds both of
' its queries from them. Deletion and the expiry update both set Session.AppState.IsFirstRun to
' True after writing.
Imports System.Data.OleDb
Namespace GiftCertificates
Public Class GiftCertificateForm
    Public GiftCertId As Integer = 0
    Public ActionUser As String = ""
    Public Quantity As Integer = 0
    Public Balance As Double
    Public QueryText As String = ""
    Public ShowPrePaidQty As Boolean = False
    Public TotalCount As Integer = 0


    Private Sub GiftCertificateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QueryText = ""
        ' Transactions are tied to the certificate through IDAddress and are sorted by Status,
        ' descending.
        QueryText = QueryText & "SELECT IDX AS TranID, IDAddress AS CertID, IDMember AS ClientID, TxnDate, Description, Purchase, Redeemed, PrePaidQty FROM Transactions WHERE IDAddress = " & GiftCertId & " Order by Status desc"
        Me.TransactionAdapter.SelectCommand.CommandText = QueryText
        Me.TransactionAdapter.Fill(Me.SolvaRex)
        ' The PrePaidQty column shows only when ShowPrePaidQty was set before Load.
        Me.TransactionsDataGridView.Columns("PrePaidQty").Visible = ShowPrePaidQty
        If ShowPrePaidQty Then
            Label1.Text = "Current Balance Event " & TotalCount & " Total " & Format(Balance, "Currency")
        Else
            Label1.Text = "Current Balance: " & Format(Balance, "Currency")
        End If
        ' Deleting is enabled only for a Tier above zero.
        DeleteGift.Enabled = Session.AppState.Tier > 0
        createdate.Text = ""
        QueryText = "SELECT GiftCerts.*, Client.Fname, Client.Lname, Employee.Name AS EmpName "
        QueryText &= "FROM (GiftCerts LEFT JOIN Client ON GiftCerts.Client_ID = Client.Client_ID) LEFT JOIN Employee ON GiftCerts.Emp_ID = Employee.Emp_ID "
        QueryText = QueryText & "WHERE GiftCerts.Cert_ID = " & GiftCertId
        ' Merging adds the GiftCerts table to SolvaRex next to the transactions filled above.
        SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet(QueryText, "GiftCerts").GiftCerts)
        ' With no matching row, createdate stays blank and expiredate keeps its existing value.
        If SolvaRex.GiftCerts.Rows.Count > 0 Then
            createdate.Text = Format(SolvaRex.GiftCerts.Rows(0)("CreateDate"), "MM/dd/yyyy")
            expiredate.Value = CDate(SolvaRex.GiftCerts.Rows(0)("ExpirationDate"))
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub DeleteGift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteGift.Click
        If Not Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Close()
        ElseIf MsgBox("Erase this Gift Certificate?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim cmd As New OleDbCommand()
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            cmd.Connection = OleDbConnection1
            cmd.CommandText = "DELETE FROM GiftCerts WHERE Cert_ID = " & GiftCertId & ""
            Dim result As Integer = cmd.ExecuteNonQuery()
            ' Transactions are removed and the deletion is logged only if the GiftCerts delete
            ' affected a row; otherwise the form stays open.
            If result > 0 Then
                cmd.CommandText = "DELETE FROM Transactions WHERE IDAddress = " & GiftCertId & ""
                result = cmd.ExecuteNonQuery()
                Session.AppState.IsFirstRun = True
                cmd.CommandText = "INSERT INTO ConvDelGiftCert (SerialNum, TIMESTAMP, Client_ID, Amount) "
                ' ActionUser goes into SerialNum with single quotes doubled, Quantity into
                ' Client_ID and Balance into Amount.
                cmd.CommandText &= "VALUES ('" & Replace(ActionUser, "'", "''") & "', #" & Format(Now, "MM/dd/yyyy HH:mm:ss") & "#, " & Quantity & ", " & Balance & ")"
                result = cmd.ExecuteNonQuery()
                Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the date is saved, because the format drops the picker's time part.
        DataAccess.DatabaseHelper.TryExecuteCommand("UPDATE GiftCerts SET ExpirationDate = #" & Format(expiredate.Value, "MM/dd/yyyy") & "# WHERE Cert_ID = " & GiftCertId & "")
        Session.AppState.IsFirstRun = True
    End Sub

End Class
End Namespace
