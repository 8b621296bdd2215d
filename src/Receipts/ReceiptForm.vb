' On load, fetches the transaction numbered ReceiptNumber and its lines into one dataset, binds
' them to the report and its product subreport, and renders it into the print preview.
Imports C1.C1Report

Namespace Receipts
Public Class ReceiptForm

    ''' <summary>
    ''' Set this before the form loads, since both queries are built from it.
    ''' </summary>
    Public ReceiptNumber As Integer

    Private Sub LoadReceiptRpt(ByVal RCrpt As C1Report)
        If RCrpt.Fields.Contains("Footer") = True Then
            RCrpt.Fields("Footer").Text = CStr(Global.Session.AppState.State & vbCrLf & "100 Example Avenue, Springfield" & vbCrLf & "(555) 010-0100")
        End If
        If RCrpt.Fields.Contains("PageNo") = True Then
            ' Calculated makes the report evaluate this expression on each page, for example "Page
            ' # 2".
            RCrpt.Fields("PageNo").Text = """Page # "" & [Page]"
            RCrpt.Fields("PageNo").Calculated = True
        End If
        ' Render after the field edits so the preview shows them.
        RCrpt.Render()
        C1PrintPreview1.Document = RCrpt.Document
    End Sub

    Private Sub Report_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxnLineAdapter.SelectCommand.CommandText = "SELECT * FROM TxnLine where TxnLine.TxnID = " & ReceiptNumber & " ORDER BY TxnLineID;"
        TxnAdapter.SelectCommand.CommandText = "SELECT * From Txn WHERE Txn.TxnID = " & ReceiptNumber
        TxnLineAdapter.Fill(SolvaRex)
        TxnAdapter.Fill(SolvaRex)
        ReceiptReport.DataSource.Recordset = SolvaRex.Txn
        ReceiptReport.Fields("ProdSub").Subreport.DataSource.Recordset = SolvaRex.TxnLine
        LoadReceiptRpt(ReceiptReport)
    End Sub
End Class
End Namespace
