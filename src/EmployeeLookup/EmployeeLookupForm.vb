' Lets a user pick an employee from a name list and set that employee's five-character login code.
' Loading merges the employee rows into the SolvaRex dataset, and double-clicking a name swaps the
' list for five entry boxes pre-filled with the current code. The boxes advance focus one
' character at a time. Filling the fifth box while the panel shows assembles the code, returns to
' the list and checks the employee's salon for a clash. A free code is written to the current row
' and to the database.
Namespace EmployeeLookup
Public Class EmployeeLookupForm
    Private loginCode As String = "" ' Actually will contain Login Code - not the full user name

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub IDForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        EntryPanel.Visible = False
        NameListBox.Visible = True
        ' Placing the panel exactly over the list lets toggling Visible swap one for the other in
        ' the same spot.
        EntryPanel.Left = NameListBox.Left : EntryPanel.Top = NameListBox.Top
        Me.SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("SELECT iEmployeeCode, sLoginCode, sEmpName, iSalonCode FROM tbl_Salon_Employee_Specifics ORDER BY sEmpName", "Employee"))
    End Sub

    Private Sub KeyPadEntry(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Pass1.KeyPress, Pass2.KeyPress, Pass3.KeyPress, Pass4.KeyPress, Pass5.KeyPress
        e.Handled = Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)
    End Sub

    Private Function EmployeeExists(ByVal aPasscode As String) As Object
        EmployeeExists = False
        ' Anything other than five characters, such as "1234" when a box was left empty, returns
        ' False and is never saved.
        If aPasscode.Length <> 5 Then Exit Function
        Dim arrResults() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select("sLoginCode=" & aPasscode & " and iSalonCode=" & CStr(EmployeeBindingSource.Current("iSalonCode")))
        ' True means no row in the current employee's salon holds this code, which the caller
        ' treats as the code being free.
        EmployeeExists = (arrResults.Length = 0)
    End Function

    Private Sub ActUponPasscodeValidity(ByVal NewPasscode As Object)
        ' The current row is updated before the database write.
        EmployeeBindingSource.Current("sLoginCode") = NewPasscode
        ' Doubling single quotes keeps the code inside the SQL string literal.
        Dim aQuery As String = "UPDATE tbl_Salon_Employee_Specifics SET sLoginCode='" & Replace(CStr(NewPasscode), "'", "''") & "' where iEmployeeCode=" & CStr(EmployeeBindingSource.Current("iEmployeeCode"))
        DataAccess.DatabaseHelper.TryExecuteCommand(aQuery)
    End Sub

    Private Sub Pass1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass1.TextChanged
        If Pass1.Text.Length = 1 Then
            ' Clearing the next box before focusing it means typing over a box resets the one
            ' after it. The double-click fill clears each box and then sets it straight away.
            Pass2.Text = "" : Pass2.Focus()
        End If
    End Sub

    Private Sub Pass2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass2.TextChanged
        If Pass2.Text.Length = 1 Then
            Pass3.Text = "" : Pass3.Focus()
        End If
    End Sub

    Private Sub Pass3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass3.TextChanged
        If Pass3.Text.Length = 1 Then
            Pass4.Text = "" : Pass4.Focus()
        End If
    End Sub

    Private Sub Pass4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass4.TextChanged
        If Pass4.Text.Length = 1 Then
            Pass5.Text = "" : Pass5.Focus()
        End If
    End Sub

    Private Sub Pass5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass5.TextChanged
        ' The double-click fills the boxes while the panel is hidden, so only a typed PIN is checked.
        If Pass5.Text.Length = 1 AndAlso EntryPanel.Visible Then
            ' For example, boxes holding 4, 0, 7, 1 and 9 give "40719".
            loginCode = Pass1.Text & Pass2.Text & Pass3.Text & Pass4.Text & Pass5.Text
            EntryPanel.Visible = False : NameListBox.Visible = True
            If EmployeeExists(loginCode) Then
                ActUponPasscodeValidity(loginCode)
            Else
                MsgBox("PIN Number Is Already In Use - Try Another Number or See Manager")
            End If
        End If
    End Sub

    Private Sub NameListBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NameListBox.MouseDoubleClick
        ' Appending "" turns a null code into an empty string, so the length test below still
        ' works.
        loginCode = EmployeeBindingSource.Current("sLoginCode") & ""
        ' Short or empty codes become "11111", so every box gets a digit.
        If loginCode.Length < 5 Then loginCode = "11111"
        ' Trim leaves a box empty where the stored character is a space.
        Pass1.Text = Mid(loginCode, 1, 1).Trim()
        Pass2.Text = Mid(loginCode, 2, 1).Trim()
        Pass3.Text = Mid(loginCode, 3, 1).Trim()
        Pass4.Text = Mid(loginCode, 4, 1).Trim()
        Pass5.Text = Mid(loginCode, 5, 1).Trim()
        EntryPanel.Visible = True : NameListBox.Visible = False : Pass1.Focus()
    End Sub

    Private Sub Back_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Back_Button.Click
        EntryPanel.Visible = False : NameListBox.Visible = True
    End Sub
End Class
End Namespace
