Imports System.Data.OleDb
Imports ClientManagement
Imports Utilities

Namespace ClientManagement2
Public Class ClientEditForm
    ''' <summary>
    ''' Set by clientAdapter_RowUpdated while ClientAdapter.Update runs. It stays 0 until an insert
    ''' succeeds.
    ''' </summary>
    Public _savedClientId As Integer = 0
    ''' <summary>
    ''' Set only while tbFname_TextChanged rewrites its own text, so the TextChanged event that the
    ''' rewrite raises returns at once.
    ''' </summary>
    Private FNameUpdating As Boolean = False
    Private LnameUpdating As Boolean = False

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim BookApp As ClientForm

        ' Both stamps are written just before EndEdit, so they are committed into the row that
        ' Update then inserts.
        ClientBindingSource.Current("DateCreated") = Now
        ClientBindingSource.Current("EditDate") = Now

        ClientBindingSource.EndEdit()
        ' Update raises RowUpdated for the insert, which sets _savedClientId before the client
        ' form is told which client to select.
        If Me.ClientAdapter.Update(SolvaRex.Client) > 0 Then
            ' Rows(0) is the row added at load, because the load fill returns no existing clients.
            AppointmentUtilities.SyncClientName(CType(SolvaRex.Client.Rows(0), Global.SolvaRex.SolvaRexDataSet.ClientRow))
            BookApp = CType(AppointmentUtilities.FindOpenForm("Client"), ClientForm)
            If Not BookApp Is Nothing Then
                BookApp.ReloadData(True)
                BookApp.SelectClientById(_savedClientId)
                BookApp.TabControl1.SelectedIndex = 1
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub KeyPressed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter moves focus like Tab on every control except tbNotes, where it stays a line break.
        If Me.ActiveControl.Name <> "tbNotes" Then
            If Asc(e.KeyChar) = 13 Then
                e.Handled = True
                Me.ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub


    Private Sub ClientEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the employee list for EmployeeComboBox, sorted by first name.
        Me.EmpAdapter.SelectCommand.CommandText = "SELECT empid, Firstname, Lastname FROM Employees ORDER BY Firstname"
        Me.EmpAdapter.Fill(Me.SolvaRex)
        Me.EmployeeComboBox.DataSource = Me.SolvaRex.Tables("Employees")
        Me.EmployeeComboBox.DisplayMember = "Firstname"
        ' WHERE (1=0) matches no rows, so the fill brings only the Client schema. After AddNew,
        ' the table holds just the new row.
        Me.ClientAdapter.SelectCommand.CommandText = "SELECT * FROM Client WHERE (1=0)"
        Me.ClientAdapter.Fill(Me.SolvaRex)
        Me.ClientBindingSource.AddNew()
    End Sub

    Private Sub clientAdapter_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles ClientAdapter.RowUpdated
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' The new key comes from cmdGetIdentity right after the insert. AcceptChanges keeps
            ' the row from counting as still modified.
            e.Row("Client Sl#") = Integer.Parse(Me.cmdGetIdentity.ExecuteScalar.ToString)
            _savedClientId = CType(e.Row("Client Sl#"), Integer)
            e.Row.AcceptChanges()
        End If

    End Sub

    Private Sub tbFname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFname.TextChanged
        If FNameUpdating Then
            Return
        End If

        ' A first letter is upper-cased: typing "j" gives "J", and the caret moves back after it.
        ' Longer text is left as typed.
        If Me.tbFname.Text.Trim.Length = 1 Then
            FNameUpdating = True
            tbFname.Text = tbFname.Text.ToUpper
            tbFname.SelectionStart = 1
        End If

        FNameUpdating = False
    End Sub

    Private Sub tbFname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbFname.KeyDown

    End Sub

    Private Sub tblname_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tblname.KeyDown

    End Sub

    Private Sub tblname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblname.TextChanged
        If LnameUpdating Then
            Return
        End If

        ' Same rule as tbFname: one trimmed character is upper-cased, and the flag stops the
        ' rewrite from re-entering.
        If Me.tblname.Text.Trim.Length = 1 Then
            LnameUpdating = True
            tblname.Text = tblname.Text.ToUpper
            tblname.SelectionStart = 1
        End If

        LnameUpdating = False
    End Sub
End Class
End Namespace
