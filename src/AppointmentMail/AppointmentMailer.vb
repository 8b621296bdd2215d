' Every public send method passes its recipient, subject, body and attachment text to the private
' Send. Send builds one MailMessage from the settings row and delivers it through SmtpClient. For
' pictures inside HTML, call AddEmbeddedImages first, then pass EmbeddedBody as the HTML body.
' Send links the kept image parts to that HTML view, and the cid: references resolve only against
' them. Every send reads the settings row afresh, so a changed row applies to the next send.
Imports System.Net.Mail

Namespace AppointmentMail
    ''' <summary>
    ''' Sends the program's e-mail through System.Net.Mail with the server, port, user and password of the e-mail
    ''' settings row (Session.AppState.RowSet), from that row's address. A send returns False on failure and leaves
    ''' the reason in Session.AppState.SecondaryPath, which the callers show.
    ''' </summary>
    Public Class AppointmentMailer
        ''' <summary>The HTML that AddEmbeddedImages made, with its local images referred to as cid: parts.</summary>
        Public EmbeddedBody As String = ""
        ''' <summary>
        ''' These parts stay from one AddEmbeddedImages call until the next one clears them. Every
        ''' send that carries HTML links this same list.
        ''' </summary>
        Private ReadOnly _images As New List(Of LinkedResource)

        Public Function SendPlainEmail(ByVal toAddress As String, ByVal body As String, ByVal subject As String, ByVal extra As String) As Boolean
            ' Sends plain text only, with no HTML view and no attachments.
            Return Send(toAddress, subject, body, Nothing, Nothing)
        End Function

        Public Function SendWithAttachments(ByVal attachmentPath As String, ByVal body As String, ByVal subject As String, ByVal toAddress As String) As Boolean
            Return Send(toAddress, subject, body, Nothing, attachmentPath)
        End Function

        ''' <summary>Sends files (one path, or several joined by ";", "," or "|") to the shop's own address.</summary>
        Public Function SendViaFixedServer(ByVal attachmentPaths As String, ByVal subject As String, ByVal body As String, ByVal extra As String) As Boolean
            ' When there is no settings row, the address is empty. Send still fails on the missing
            ' row and records the reason.
            Return Send(OwnAddress(), subject, body, Nothing, attachmentPaths)
        End Function

        ''' <summary>Sends the files of a folder (or one file) to the shop's own address.</summary>
        Public Function SendToPipeList(ByVal path As String, ByVal body As String, ByVal subject As String) As Boolean
            ' A folder becomes all of its files joined by "|", which Send splits again. Any other
            ' path is passed through as a single file. An empty folder gives no attachments.
            If IO.Directory.Exists(path) Then path = String.Join("|", IO.Directory.GetFiles(path))
            Return Send(OwnAddress(), subject, body, Nothing, path)
        End Function

        Public Function SendAppointmentEmail(ByVal client As SolvaRex.SolvaRexDataSet.ClientRow, ByVal body As String, ByVal subject As String, ByVal extra As String) As Boolean
            ' The client's Email column may hold several addresses separated by ";" or ",", and
            ' Send adds each one.
            Return Send(CStr(client("Email")), subject, body, Nothing, Nothing)
        End Function

        Public Function SendTemplatedEmail(ByVal client As SolvaRex.SolvaRexDataSet.ClientRow, ByVal htmlBody As String, ByVal plainBody As String, ByVal subject As String, ByVal toAddress As String, ByVal flag As Boolean, ByVal extra As String) As Boolean
            ' The mail goes to toAddress, not to the client's stored address. plainBody becomes
            ' the text body and htmlBody the HTML view.
            Return Send(toAddress, subject, plainBody, htmlBody, Nothing)
        End Function

        ''' <summary>Turns each local image of the HTML into a linked part and keeps the HTML that refers to them in EmbeddedBody.</summary>
        Public Sub AddEmbeddedImages(ByVal html As String, ByVal imageSources As IEnumerable(Of String))
            EmbeddedBody = html
            _images.Clear()
            If imageSources Is Nothing Then Return
            ' Distinct gives each source one part and one replacement. Names come from the count
            ' of parts kept so far, so the first image found becomes img0 and the next img1.
            ' Missing files are skipped and use no number.
            For Each src As String In imageSources.Distinct()
                Dim file As String = src
                ' A file: URI is turned into a local path to check and load the file. The
                ' replacement below still matches the original src text.
                If file.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then file = New Uri(file).LocalPath
                If Not IO.File.Exists(file) Then Continue For
                Dim part As New LinkedResource(file) With {.ContentId = "img" & _images.Count}
                _images.Add(part)
                EmbeddedBody = EmbeddedBody.Replace(src, "cid:" & part.ContentId)
            Next
        End Sub

        Private Shared Function OwnAddress() As String
            Return If(Session.AppState.RowSet Is Nothing, "", Field("Email"))
        End Function

        Private Shared Function Field(ByVal name As String) As String
            Dim value As Object = Session.AppState.RowSet(name)
            ' Returns "" for a null value and trimmed text otherwise.
            Return If(IsDBNull(value), "", CStr(value).Trim())
        End Function

        Private Function Send(ByVal toAddress As String, ByVal subject As String, ByVal body As String, ByVal html As String, ByVal attachments As String) As Boolean
            Try
                ' Throwing here sends control to the Catch, which records the message and returns
                ' False.
                If Session.AppState.RowSet Is Nothing Then Throw New InvalidOperationException("no e-mail settings")
                Using msg As New MailMessage()
                    msg.From = New MailAddress(Field("Email"))
                    ' Addresses are split on ";" and ",", and empty pieces are dropped. "a@x;
                    ' ,b@y" gives two recipients, and Nothing gives none.
                    For Each addr As String In If(toAddress, "").Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                        msg.To.Add(addr.Trim())
                    Next
                    msg.Subject = If(subject, "")
                    msg.Body = If(body, "")
                    ' HTML is added as an alternate view alongside the plain Body. Linked images
                    ' are attached only when HTML is given.
                    If Not String.IsNullOrEmpty(html) Then
                        Dim view As AlternateView = AlternateView.CreateAlternateViewFromString(html, Nothing, "text/html")
                        For Each part As LinkedResource In _images
                            view.LinkedResources.Add(part)
                        Next
                        msg.AlternateViews.Add(view)
                    End If
                    ' Attachment paths are split on ";", "," or "|", trimmed, and each one becomes
                    ' an attachment.
                    For Each file As String In If(attachments, "").Split({";"c, ","c, "|"c}, StringSplitOptions.RemoveEmptyEntries)
                        msg.Attachments.Add(New Attachment(file.Trim()))
                    Next
                    ' A numeric port setting is used as it stands. Anything else, including blank,
                    ' falls back to 25. SSL is turned on only for port 587.
                    Dim port As Integer = If(IsNumeric(Field("port")), CInt(Field("port")), 25)
                    Using client As New SmtpClient(Field("smtp"), port)
                        client.EnableSsl = (port = 587)
                        ' Credentials are sent only when a user name is set.
                        If Field("user") <> "" Then client.Credentials = New Net.NetworkCredential(Field("user"), Field("pwd"))
                        client.Send(msg)
                    End Using
                End Using
                ' A successful send clears any earlier failure reason.
                Session.AppState.SecondaryPath = ""
                Return True
            Catch ex As Exception
                ' Any failure lands here, from a bad address or a missing attachment file to the
                ' server refusing the mail.
                Session.AppState.SecondaryPath = ex.Message
                Return False
            End Try
        End Function
    End Class
End Namespace
