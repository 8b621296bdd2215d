' Lets the user choose a report export format and destination, then leaves the choice in public
' fields for the caller to read after the dialog closes. The OK handler maps the checked radio
' button to a format with its extension, filter and title, then either shows the save dialog or,
' for e-mail, uses a fixed PDF path.
Imports C1.C1Report

Namespace ReportExport
Public Class ExportOptionsForm

    ''' <summary>
    ''' Defaults to PDF; the OK handler overwrites it, and a later matching check overrides an
    ''' earlier one.
    ''' </summary>
    Public ExportFormat As FileFormatEnum = FileFormatEnum.PDF '3
    ''' <summary>
    ''' Seeds the save dialog's suggested name and receives the chosen path on OK.
    ''' </summary>
    Public OutputFileName As String = ""
    Public EmailOnly As Boolean = False

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' These defaults already fit PDF, so the PDF branch only sets the format and the e-mail
        ' flag.
        Dim _fileExt As String = "pdf"
        Dim _fileFilter As String = "PDF files (*.pdf)|*.pdf"
        Dim _fileTitle As String = "Save Report To File"

        If PdfRadio.Checked Or rbPDFEmail.Checked Then
            ExportFormat = FileFormatEnum.PDF '3
            EmailOnly = rbPDFEmail.Checked
        End If
        If rbExcel.Checked Then
            ExportFormat = FileFormatEnum.Excel '7
            _fileExt = "xlsx"
            _fileFilter = "Excel xlsx files (*.xlsx)|*.xlsx"
            _fileTitle = "Save Report To Excel File"
        End If
        If rbText.Checked Then
            ExportFormat = FileFormatEnum.TextPaged '5
            _fileExt = "txt"
            _fileFilter = "Text files (*.txt)|*.txt"
            _fileTitle = "Save Report To Text File"
        End If
        If RtfRadio.Checked Then
            ExportFormat = FileFormatEnum.RTF '6
            _fileExt = "rtf"
            _fileFilter = "RTF files (*.rtf)|*.rtf"
            _fileTitle = "Save Report To RTF File"
        End If

        If Not EmailOnly Then
            SaveFileDialog1.FileName = OutputFileName
            SaveFileDialog1.Filter = _fileFilter
            SaveFileDialog1.DefaultExt = _fileExt
            SaveFileDialog1.Title = _fileTitle
            ' Cancelling here leaves DialogResult not set to OK, so the caller sees the export as
            ' abandoned.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                OutputFileName = SaveFileDialog1.FileName
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            ' E-mail mode skips the save dialog and writes to a fixed PDF name in the executable's
            ' directory.
            OutputFileName = Utilities.AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "\~FabrikamReport.pdf"
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RP_Export_Dialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
