Namespace bc
    ''' <summary>
    ''' Adds files to a zip archive (AppointmentUtilities.ArchiveSettingsFile packs the database backup before mailing it).
    ''' </summary>
    Public Class FileArchiver
        Private ReadOnly _archivePath As String

        Public Sub New(ByVal archivePath As String)
            _archivePath = archivePath
        End Sub

        Public Sub AddFile(ByVal fileName As String)
            Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(_archivePath, IO.Compression.ZipArchiveMode.Update)
                IO.Compression.ZipFileExtensions.CreateEntryFromFile(zip, fileName, IO.Path.GetFileName(fileName))
            End Using
        End Sub
    End Class
End Namespace
