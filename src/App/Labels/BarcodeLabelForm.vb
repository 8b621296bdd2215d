' Prints each row of the retail table as a stacked label: the description, the part number as Code
' 39 bars, then the part number with its cost. The constructor sets the printer and a tall, narrow
' page. Load gives the document to the preview, and the Print button sends it to the printer.
' Every run raises BeginPrint, which rewinds the shared row cursor. Each PrintPage call then draws
' as many labels as fit, resuming where the last page stopped.
Imports System.Drawing.Printing

Namespace App.Labels
    ''' <summary>
    ''' The label sheet that BarcodePrintForm opens: one label per row of _retailSource.Retail (description, the part
    ''' number as a Code 39 bar code and in text, the price), one under the other on the receipt printer, previewed
    ''' before printing.
    ''' </summary>
    Public Class BarcodeLabelForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Must be set before any page is drawn, since PrintPage reads the Retail rows from it.
        ''' </summary>
        Public _retailSource As SolvaRex.SolvaRexDataSet
        Private WithEvents LabelDocument As New PrintDocument
        Private ReadOnly Preview As New PrintPreviewControl With {.Dock = DockStyle.Fill}
        Private WithEvents PrintButton As New Button With {.Text = "Print", .Dock = DockStyle.Top}
        ''' <summary>
        ''' Index of the next row to draw; it persists between PrintPage calls so each page
        ''' continues from the previous one.
        ''' </summary>
        Private _nextRow As Integer
        Private Const LabelHeight As Integer = 100

        ''' <summary>
        ''' Each pattern has nine elements: even positions are bars, odd positions gaps, with '1'
        ''' wide and '0' narrow. The '*' entry frames every code.
        ''' </summary>
        Private Shared ReadOnly Code39 As New Dictionary(Of Char, String) From {
            {"0"c, "000110100"}, {"1"c, "100100001"}, {"2"c, "001100001"}, {"3"c, "101100000"}, {"4"c, "000110001"},
            {"5"c, "100110000"}, {"6"c, "001110000"}, {"7"c, "000100101"}, {"8"c, "100100100"}, {"9"c, "001100100"},
            {"A"c, "100001001"}, {"B"c, "001001001"}, {"C"c, "101001000"}, {"D"c, "000011001"}, {"E"c, "100011000"},
            {"F"c, "001011000"}, {"G"c, "000001101"}, {"H"c, "100001100"}, {"I"c, "001001100"}, {"J"c, "000011100"},
            {"K"c, "100000011"}, {"L"c, "001000011"}, {"M"c, "101000010"}, {"N"c, "000010011"}, {"O"c, "100010010"},
            {"P"c, "001010010"}, {"Q"c, "000000111"}, {"R"c, "100000110"}, {"S"c, "001000110"}, {"T"c, "000010110"},
            {"U"c, "110000001"}, {"V"c, "011000001"}, {"W"c, "111000000"}, {"X"c, "010010001"}, {"Y"c, "110010000"},
            {"Z"c, "011010000"}, {"-"c, "010000101"}, {"."c, "110000100"}, {" "c, "011000100"}, {"$"c, "010101000"},
            {"/"c, "010100010"}, {"+"c, "010001010"}, {"%"c, "000101010"}, {"*"c, "010010100"}}

        Public Sub New()
            Text = "Barcode Labels"
            Size = New Size(500, 600)
            Controls.Add(Preview)
            Controls.Add(PrintButton)
            ' An empty setting leaves the system default printer in place.
            If My.Settings.PrinterName <> "" Then LabelDocument.PrinterSettings.PrinterName = My.Settings.PrinterName
            ' PaperSize is in hundredths of an inch, so the page is 3 by 11 inches.
            LabelDocument.DefaultPageSettings.PaperSize = New PaperSize("Labels", 300, 1100)
            LabelDocument.DefaultPageSettings.Margins = New Margins(10, 10, 10, 10)
        End Sub

        Private Sub BarcodeLabelForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Preview.Document = LabelDocument
        End Sub

        Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
            LabelDocument.Print()
        End Sub

        Private Sub LabelDocument_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles LabelDocument.BeginPrint
            ' The preview and the real print each run the document, so without this reset the
            ' second run would start past the last row and print nothing.
            _nextRow = 0
        End Sub

        Private Sub LabelDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles LabelDocument.PrintPage
            Dim rows As DataRowCollection = _retailSource.Retail.Rows
            Dim top As Integer = e.MarginBounds.Top
            Using f As New Font("Arial", 8)
                ' With 10-unit margins on the 1100-tall page, labels start at 10, 110, …, 990;
                ' 990+100 equals the bottom of 1090, so ten labels fit per page.
                While _nextRow < rows.Count AndAlso top + LabelHeight <= e.MarginBounds.Bottom
                    Dim row As DataRow = rows(_nextRow)
                    ' A null part number becomes empty, so only the two '*' frames are drawn as
                    ' bars.
                    Dim part As String = If(IsDBNull(row("Part_Number")), "", CStr(row("Part_Number")))
                    e.Graphics.DrawString(If(IsDBNull(row("Description")), "", CStr(row("Description"))), f, Brushes.Black, e.MarginBounds.Left, top)
                    ' The bars run from top+15 to top+60, which is why the text line below starts
                    ' at top+62.
                    DrawCode39(e.Graphics, part, e.MarginBounds.Left, top + 15, 45)
                    e.Graphics.DrawString(part & "   " & If(IsDBNull(row("Cost")), "", Format(row("Cost"), "Currency")), f, Brushes.Black, e.MarginBounds.Left, top + 62)
                    top += LabelHeight
                    _nextRow += 1
                End While
            End Using
            e.HasMorePages = _nextRow < rows.Count
        End Sub

        ''' <summary>Draws text as Code 39 (narrow bar 1 unit, wide 3, a narrow gap between characters), framed by "*".</summary>
        Private Shared Sub DrawCode39(ByVal g As Graphics, ByVal text As String, ByVal x As Single, ByVal y As Single, ByVal height As Single)
            For Each ch As Char In "*" & text.ToUpperInvariant() & "*"
                Dim pattern As String = Nothing
                ' Characters missing from the table are left out of the bars but still appear in
                ' the printed text line.
                If Not Code39.TryGetValue(ch, pattern) Then Continue For
                For i As Integer = 0 To 8
                    Dim w As Single = If(pattern(i) = "1"c, 3, 1)
                    If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, y, w, height)
                    x += w
                Next
                ' One narrow unit separates characters; a pattern with three wide elements takes
                ' 15 units plus this gap.
                x += 1
            Next
        End Sub
    End Class
End Namespace
