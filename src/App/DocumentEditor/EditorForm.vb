' Lets the user edit an HTML template file in an HTML editor control, insert field names picked
' from a combo box, save the result back to disk and send themselves a sample email. FilePath must
' be set before the form loads, and PopulateFields should run first so the combo box has entries.
' SavedHtml holds the HTML as last loaded or saved. Comparing it with the editor's current HTML
' decides whether closing or sending a sample prompts to save.
Imports System.IO

Namespace App.DocumentEditor
Public Class EditorForm

   ''' <summary>
   ''' Any difference between this and DocumentHtml counts as unsaved changes.
   ''' </summary>
   Public SavedHtml As String

   Public Config As EmailReminders.EmailSettingsForm

   Public FilePath As String

   ''' <summary>
   ''' Set once a toolbar item whose text is "Edit" (any case) is clicked. After that, saving on
   ''' close asks for a new path.
   ''' </summary>
   Private bSaveAs As Boolean = False

   Private Sub cboFields_SelectedIndexChanged(sender As Object, e As EventArgs)
      WinFormHtmlEditor1.Content.InsertText(cboFields.Text)
   End Sub

   Private Sub saveFile()

      Using outfile As New StreamWriter(FilePath)

         ' The mode is set before DocumentHtml is read, so the file and SavedHtml both get the
         ' HTML produced in that mode.
         WinFormHtmlEditor1.EditorMode = 0

         outfile.Write(WinFormHtmlEditor1.DocumentHtml)
         outfile.Close()
      End Using

      ' Resetting the baseline after writing stops the close check from prompting again.
      SavedHtml = WinFormHtmlEditor1.DocumentHtml

   End Sub


   ''' <summary>
   ''' Rebuilds the list. For example, type 2 gives "", FullName, ContactName and the four shared
   ''' fields, which is seven items. Values outside 0–7 get only the shared fields.
   ''' </summary>
   Public Sub PopulateFields(ByVal intContactsType As Integer)

      cboFields.Items.Clear()

      cboFields.Items.Add("")
      cboFields.Items.Add("FullName")

      Select Case intContactsType
         Case 0, 1
            cboFields.Items.Add("CreditBalance")
            cboFields.Items.Add("BirthDate")
            cboFields.Items.Add("BusinessName")

         Case 2, 3
            cboFields.Items.Add("ContactName")
         Case 4, 5, 6
            cboFields.Items.Add("EmployeeName")
         Case 7
            cboFields.Items.Add("ContactName")
            cboFields.Items.Add("EmployeeName")
            cboFields.Items.Add("UserName")
      End Select

      cboFields.Items.Add("PrimaryPhoneNo")
      cboFields.Items.Add("AlternatePhoneNo")
      cboFields.Items.Add("EmailAddress")
      cboFields.Items.Add("Street")

   End Sub


   Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

      If Not SavedHtml = WinFormHtmlEditor1.DocumentHtml Then

         Select Case MsgBox("Save changes to this file?", MsgBoxStyle.YesNoCancel)

            Case MsgBoxResult.Yes

               If bSaveAs = False Then
                  saveFile()
               Else
                  ' If the dialog is dismissed, nothing is written and the form still closes,
                  ' because e.Cancel stays False.
                  If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                     FilePath = SaveFileDialog1.FileName
                     saveFile()
                  End If
               End If

            Case MsgBoxResult.Cancel

               ' Only Cancel keeps the form open. No closes it without writing.
               e.Cancel = True

         End Select
      End If

   End Sub


   Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

      Try
         WinFormHtmlEditor1.DocumentHtml = System.IO.File.ReadAllText(FilePath)

         WinFormHtmlEditor1.SpellCheckOptions.DictionaryFile.DictionaryFilePath = Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath)

         ' Taking the baseline after loading means a freshly opened template is not treated as
         ' changed.
         SavedHtml = WinFormHtmlEditor1.DocumentHtml

         ' Selects the empty first entry. This throws on an empty list, which lands in the Catch
         ' below.
         cboFields.SelectedIndex = 0

      Catch ex As Exception
         MsgBox("Failed to loadd template: " & FilePath & vbNewLine & vbNewLine & ex.Message)
         ' Matching the baseline to the current content stops Me.Close from raising the save
         ' prompt.
         SavedHtml = WinFormHtmlEditor1.DocumentHtml
         Me.Close()
      End Try

   End Sub

   Private Sub WinFormHtmlEditor1_ToolbarItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

      Dim sMenuItemName As String = e.ClickedItem.Text

      If sMenuItemName.ToUpper = "EDIT" Then
         bSaveAs = True
      End If

      If sMenuItemName.ToUpper = "TEXT" Then

      End If

   End Sub

   Private Sub Button4_Click(sender As Object, e As EventArgs)

      If Not SavedHtml = WinFormHtmlEditor1.DocumentHtml Then
         Select Case MsgBox("Save changes to this file?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
               saveFile()

            Case MsgBoxResult.Cancel

         End Select
      End If


      Dim emailSampl As New AppointmentMail.AppointmentMailer()

      emailSampl.AddEmbeddedImages(WinFormHtmlEditor1.DocumentHtml, WinFormHtmlEditor1.Content.GetAllImageSrcs)
      emailSampl.SendTemplatedEmail(Nothing, emailSampl.EmbeddedBody, WinFormHtmlEditor1.Content.GetBodyText, "Template Email Sample", Session.AppState.RowSet.Email, False, "")

   End Sub

   Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

      ' Inserts the chosen field name as plain text. The empty entry inserts nothing visible.
      WinFormHtmlEditor1.Content.InsertText(cboFields.Text)

   End Sub

   Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click

      If Not SavedHtml = WinFormHtmlEditor1.DocumentHtml Then
         Select Case MsgBox("Save changes to this file?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
               saveFile()

            Case MsgBoxResult.Cancel

         End Select
      End If


      Dim emailSampl As New AppointmentMail.AppointmentMailer()

      ' The mailer gets the HTML and every image source. Its EmbeddedBody is then sent as the body
      ' along with the editor's plain text, whatever the save answer was.
      emailSampl.AddEmbeddedImages(WinFormHtmlEditor1.DocumentHtml, WinFormHtmlEditor1.Content.GetAllImageSrcs)
      emailSampl.SendTemplatedEmail(Nothing, emailSampl.EmbeddedBody, WinFormHtmlEditor1.Content.GetBodyText, "Template Email Sample", Session.AppState.RowSet.Email, False, "")

      MsgBox("Sample Email sent to your Plugin Email address:" & Session.AppState.RowSet.Email & " with the Body Contents you have entered in the template")


   End Sub


End Class
End Namespace
