' Handles the main form's close request and a few helper actions: a button closes the form, a
' dialog routine shows any pending reminder and then a modal gift certificate form, and a helper
' runs an external executable and waits for it. Closing goes through ConfirmFormClosing, which
' reads shared session state to decide whether to ask, force the session closed, or cancel the
' close and minimize instead.
Namespace App.MainMenu
Partial Public Class MainForm
    Inherits Form

    Private Sub HelpToolStripMenuItem_Click(ByVal e As System.Object, ByVal s As System.EventArgs) Handles HelpToolStripMenuItem.Click
    End Sub

    Private Sub ShowStartupDialog(ByVal e As System.Object, ByVal s As System.EventArgs)
        Utilities.AppointmentUtilities.ShowPendingReminder()

        Dim mExportForm As New GiftCertificates2.GiftCertificateForm
        ' ShowDialog blocks until the form closes, so Dispose runs only afterwards.
        mExportForm.ShowDialog()
        mExportForm.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal e As System.Object, ByVal s As System.EventArgs) Handles Button5.Click
        ' Raises FormClosing, so the exit confirmation below still applies.
        Me.Close()
    End Sub

    Private Sub ConfirmFormClosing(ByVal e As Object, ByVal s As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Localization.ResourceStrings.GetFlag(1988) Then
            Exit Sub
        End If
        If Not BypassExitChecks Then
            ' Legacy mode or tier 0 exits without asking, only marking any open session for forced
            ' close.
            If Session.AppState.HasLegacyMode Or Session.AppState.Tier = 0 Then
                If Session.AppState.CurrentSession IsNot Nothing Then Session.AppState.CurrentSession.ForceClose = True
            Else
                Dim curClientScreen As New En.ConfirmDialog
                If curClientScreen.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    If Session.AppState.CurrentSession IsNot Nothing Then Session.AppState.CurrentSession.ForceClose = True
                    If Session.AppState.AllowExport Then
                        Dim redeemFrm As New Global.Dialogs.ConfirmDialog
                        Me.Refresh()
                        ' OK keeps the app running: the close is cancelled, the session closed and
                        ' the window minimized.
                        If redeemFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            s.Cancel = True

                            If Session.AppState.CurrentSession IsNot Nothing Then Session.AppState.CurrentSession.Close()
                            Me.WindowState = FormWindowState.Minimized
                        End If
                        redeemFrm.Dispose()
                    End If
                Else
                    ' Any answer but Yes cancels the exit.
                    s.Cancel = True
                End If
                curClientScreen.Dispose()
            End If

            ' Runs whenever checks are not bypassed, even when the close was cancelled above.
            Utilities.AppointmentUtilities.DeleteExportFiles()
        End If
    End Sub

    Private Sub MakeImageTransparent(ByVal e As PictureBox)
        Dim sBmp As System.Drawing.Bitmap = e.Image
        ' Changes the bitmap in place; the assignment expects the Image to be a Bitmap.
        sBmp.MakeTransparent(Color.White)
    End Sub

    Private Sub ResetErrorState()
        Try

        Catch exp As Exception

        End Try
    End Sub

    Private Sub RestartApplication()
        Try
            ResetErrorState()
            Dim myprocess As Process
            myprocess = System.Diagnostics.Process.Start(GetApplicationFolder(System.Windows.Forms.Application.ExecutablePath) & "uniquePayPro.exe", " makepayment")
            ' Polls once a second on the calling thread, so the form stays unresponsive until the
            ' process exits.
            While myprocess.HasExited = False
                System.Threading.Thread.Sleep(1000)
            End While
            myprocess.Dispose()

        Catch ex As Exception

        End Try


    End Sub
End Class
End Namespace
