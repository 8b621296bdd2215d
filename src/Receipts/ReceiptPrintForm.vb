' Reads one PrePaySales row through the shared secondary connection, turns its non-null columns
' into text lines after a timestamp, and prints them. PrintReceipt fills _lines before it calls
' Print, and the PrintPage handler then draws those lines, so the handler always draws whatever
' PrintReceipt last collected.
Imports System.Drawing.Printing

Namespace Receipts
    ''' <summary>
    ''' Prints the receipt of one prepaid sale (PrePaySales row PrePaySalesId) on the receipt printer: each filled column of
    ''' the row on a line of its own.
    ''' </summary>
    Public Class ReceiptPrintForm
        Inherits System.Windows.Forms.Form

        Public PrePaySalesId As Integer
        Private WithEvents ReceiptDocument As New PrintDocument
        Private _lines As New List(Of String)

        Public Sub PrintReceipt()
            Dim cmd = Session.AppState.SecondaryConnection.CreateCommand()
            cmd.CommandText = "SELECT * FROM PrePaySales WHERE PrePaySales_ID = ?"
            Dim p = cmd.CreateParameter()
            p.Value = PrePaySalesId
            cmd.Parameters.Add(p)
            Dim sale As New DataTable
            ' The connection is opened only when it was closed, and it is closed again only in
            ' that case, so a connection the caller left open stays open.
            Dim wasOpen As Boolean = Session.AppState.SecondaryConnection.State = ConnectionState.Open
            If Not wasOpen Then Session.AppState.SecondaryConnection.Open()
            Try
                sale.Load(cmd.ExecuteReader())
            Finally
                If Not wasOpen Then Session.AppState.SecondaryConnection.Close()
            End Try
            ' With no matching row nothing prints.
            If sale.Rows.Count = 0 Then Return
            _lines.Clear()
            _lines.Add(Format(Now, "g"))
            For Each col As DataColumn In sale.Columns
                If Not IsDBNull(sale.Rows(0)(col)) Then _lines.Add(col.ColumnName & ": " & CStr(sale.Rows(0)(col)))
            Next
            ' An empty setting keeps the default printer.
            If My.Settings.PrinterName <> "" Then ReceiptDocument.PrinterSettings.PrinterName = My.Settings.PrinterName
            ReceiptDocument.Print()
        End Sub

        Private Sub ReceiptDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ReceiptDocument.PrintPage
            Using f As New Font("Courier New", 9)
                ' All lines go on one page, each one font height below the last, starting at the
                ' top margin.
                Dim y As Single = e.MarginBounds.Top
                For Each line As String In _lines
                    e.Graphics.DrawString(line, f, Brushes.Black, e.MarginBounds.Left, y)
                    y += f.GetHeight(e.Graphics)
                Next
            End Using
        End Sub
    End Class
End Namespace
