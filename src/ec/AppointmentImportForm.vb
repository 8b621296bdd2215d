Namespace ec
    ''' <summary>The main window's "Import Tickets" name for ApptImport.AppointmentImportForm (the workbook import).</summary>
    Public Class AppointmentImportForm
        Inherits ApptImport.AppointmentImportForm
    End Class
End Namespace
