' The banner is scaled into a 400 by 200 box, keeping its proportions through Zoom, on a
' fixed-size dialog with no minimize or maximize box.
Namespace Dialogs4
''' <summary>
''' Shows the program's picture until OK is clicked.
''' </summary>
Public Class ImageDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents OK_Button As Button

    Public Sub New()
        PictureBox1 = New PictureBox With {.Name = "PictureBox1", .Image = Global.App.Resources.AppResources.banner, .SizeMode = PictureBoxSizeMode.Zoom, .Location = New Point(12, 12), .Size = New Size(400, 200)}
        OK_Button = New Button With {.Name = "OK_Button", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(322, 222), .Size = New Size(90, 30)}
        Controls.AddRange(New Control() {PictureBox1, OK_Button})
        ' Enter also closes the dialog, because AcceptButton presses OK_Button, whose DialogResult
        ' is OK.
        AcceptButton = OK_Button
        ClientSize = New Size(424, 264)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Name = "ImageDialog"
        Text = "Image"
    End Sub
End Class
End Namespace
