Namespace Dialogs8
''' <summary>
''' A message box for edition limits and the About entry (name and version unless a caller sets
''' MessageLabel). With OK_Button disabled and Timer1 enabled, OK is enabled at the first tick.
''' </summary>
Public Class ReminderForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MessageLabel As Label
    Friend WithEvents OK_Button As Button
    Friend WithEvents Timer1 As Timer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        components = New System.ComponentModel.Container()
        MessageLabel = New Label With {.Name = "MessageLabel", .Text = Application.ProductName & " " & Application.ProductVersion, .Location = New Point(12, 12), .Size = New Size(400, 120), .TextAlign = ContentAlignment.MiddleCenter}
        OK_Button = New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(167, 142), .Size = New Size(90, 30)}
        Timer1 = New Timer(components) With {.Interval = 5000}
        Controls.AddRange(New Control() {MessageLabel, OK_Button})
        AcceptButton = OK_Button
        ClientSize = New Size(424, 184)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Name = "ReminderForm"
        Text = Application.ProductName
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        OK_Button.Enabled = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
