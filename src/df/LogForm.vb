Namespace df
    ''' <summary>
    ''' The log window: each AppendLog adds one line (messages sent while the program runs).
    ''' </summary>
    Public Class LogForm
        Inherits Form

        Private ReadOnly _log As New TextBox With {.Name = "LogTextBox", .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}

        Public Sub New()
            Name = "LogForm"
            Text = "LogForm"
            Controls.Add(_log)
        End Sub

        Public Sub AppendLog(ByVal message As String)
            _log.AppendText(message & Environment.NewLine)
        End Sub
    End Class
End Namespace
