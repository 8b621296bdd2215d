Imports System.Data.OleDb
Namespace GiftCertificates
''' <summary>
''' Callers set GiftCertId, ActionUser, Quantity, Balance, ShowPrePaidQty and TotalCount before
''' showing the form; Load reads them once, so later changes are not reflected on screen.
''' </summary>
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
        QueryText = QueryText & "" & GiftCertId & " Order by Status desc"
        Me.TransactionAdapter.SelectCommand.CommandText = QueryText
        Me.TransactionAdapter.Fill(Me.SolvaRex)
        Me.TransactionsDataGridView.Columns("PrePaidQty").Visible = ShowPrePaidQty
        If ShowPrePaidQty Then
            Label1.Text = "" & TotalCount & "" & Format(Balance, "")
        Else
            Label1.Text = "" & Format(Balance, "")
        End If
        DeleteGift.Enabled = Session.AppState.Tier > 0
        createdate.Text = ""
        QueryText = ""
        QueryText &= ""
        QueryText = QueryText & "" & GiftCertId
        SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet(QueryText, "GiftCerts").GiftCerts)
        ' With no GiftCerts row, the creation label stays blank and the picker keeps its default
        ' date.
        If SolvaRex.GiftCerts.Rows.Count > 0 Then
            createdate.Text = Format(SolvaRex.GiftCerts.Rows(0)(""), "")
            expiredate.Value = CDate(SolvaRex.GiftCerts.Rows(0)(""))
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub DeleteGift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteGift.Click
        ' A failed access check closes the form without erasing anything.
        If Not Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) Then
            Close()
        ElseIf MsgBox("", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim cmd As New OleDbCommand()
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            cmd.Connection = OleDbConnection1
            cmd.CommandText = "" & GiftCertId & ""
            Dim result As Integer = cmd.ExecuteNonQuery()
            ' The follow-up statement and the log entry run only if the first statement affected
            ' at least one row; otherwise the form stays open.
            If result > 0 Then
                cmd.CommandText = "" & GiftCertId & ""
                result = cmd.ExecuteNonQuery()
                Session.AppState.IsFirstRun = True
                cmd.CommandText = ""
                ' Single quotes in ActionUser are doubled so the name stays within its quoted SQL
                ' literal.
                cmd.CommandText &= "" & Replace(ActionUser, "'", "''") & "" & Format(Now, "") & "" & Quantity & "" & Balance & ""
                result = cmd.ExecuteNonQuery()
                Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataAccess.DatabaseHelper.TryExecuteCommand("" & Format(expiredate.Value, "") & "" & GiftCertId & "")
        Session.AppState.IsFirstRun = True
    End Sub

End Class
End Namespace
