' Lays out a file picker and an import button in code. Browse puts the chosen path in the text
' box. Import passes that path to ImportClients and shows either the returned row count or the
' exception message in ResultLabel. ImportClients reads the source table through the Jet OLE DB
' provider and writes the rows through an adapter from DatabaseHelper.
Namespace OptionsForms
''' <summary>
''' Client MDB Import: copies the Client rows of another data file into this program's Client
''' table, column by column where both tables have the column (the key is given anew).
''' </summary>
Public Class MDB_Import
    Inherits System.Windows.Forms.Form

    Friend WithEvents FileTextBox As TextBox
    Friend WithEvents Browse_Button As Button
    Friend WithEvents Import_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents ResultLabel As Label

    Public Sub New()
        FileTextBox = New TextBox With {.Name = "FileTextBox", .Location = New Point(12, 12), .Size = New Size(300, 20)}
        Browse_Button = New Button With {.Name = "Browse_Button", .Text = "Browse", .Location = New Point(320, 10), .Size = New Size(80, 24)}
        ResultLabel = New Label With {.Name = "ResultLabel", .Location = New Point(12, 44), .Size = New Size(388, 20)}
        Import_Button = New Button With {.Name = "Import_Button", .Text = "Import", .Location = New Point(230, 72), .Size = New Size(80, 28)}
        Cancel_Button = New Button With {.Name = "Cancel_Button", .Text = "Close", .DialogResult = DialogResult.Cancel, .Location = New Point(320, 72), .Size = New Size(80, 28)}
        Controls.AddRange(New Control() {FileTextBox, Browse_Button, ResultLabel, Import_Button, Cancel_Button})
        CancelButton = Cancel_Button
        ClientSize = New Size(412, 112)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Name = "MDB_Import"
        Text = "Client MDB Import"
    End Sub

    Public Function ImportClients(ByVal file As String) As Integer
        Dim source As New DataTable
        Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file)
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM Client", cn)
            da.Fill(source)
        End Using
        Dim target As New DataTable
        ' Fill gives the target table its column schema, and any rows it loads stay unchanged.
        ' Update therefore sends only the rows added below, as inserts.
        Dim adapter As OleDb.OleDbDataAdapter = Global.DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("SELECT * FROM Client WHERE Client_ID = -1")
        adapter.Fill(target)
        For Each row As DataRow In source.Rows
            Dim nr As DataRow = target.NewRow()
            For Each col As DataColumn In source.Columns
                ' A target column with no source column of the same name keeps the new row's
                ' default value or DBNull.
                If col.ColumnName <> "Client_ID" AndAlso target.Columns.Contains(col.ColumnName) Then nr(col.ColumnName) = row(col)
            Next
            target.Rows.Add(nr)
        Next
        ' Update returns the number of rows it wrote, which the click handler shows as the count
        ' imported.
        Return adapter.Update(target)
    End Function

    Private Sub Browse_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Browse_Button.Click
        Dim d As New OpenFileDialog
        If d.ShowDialog = DialogResult.OK Then FileTextBox.Text = d.FileName
    End Sub

    Private Sub Import_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Import_Button.Click
        Try
            ' An empty path, a provider failure or a rejected insert all land in the catch, and
            ' only the message is shown.
            ResultLabel.Text = ImportClients(FileTextBox.Text) & " clients imported"
        Catch ex As Exception
            ResultLabel.Text = ex.Message
        End Try
    End Sub
End Class
End Namespace
