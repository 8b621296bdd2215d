' Fills the RetailCategory table of the SolvaRex dataset when the form loads, and writes edits
' back through the same adapter when OK is pressed.
Imports System.Data.OleDb

Namespace RetailCategories
Public Class RetailCategoryForm

    Private oledbDAdapter_RetailCategory As OleDbDataAdapter


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click


        ' Validate and EndEdit commit the pending edit in the bound controls to the table, so
        ' Update sees it.
        Me.Validate()
        Me.RetailCategoryBindingSource.EndEdit()
        oledbDAdapter_RetailCategory.Update(SolvaRex.RetailCategory)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()


    End Sub

    Private Sub RetailCategory_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' OK_Button_Click needs this field set here before it calls Update.
        oledbDAdapter_RetailCategory = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("SELECT RetailCategory_UID, RetailCategory FROM RetailCategory")

        oledbDAdapter_RetailCategory.Fill(SolvaRex.RetailCategory)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Closes without calling Update, so edits are not written to the database.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

End Class
End Namespace
