' Shows a five-box PIN prompt that loads employee rows when the form opens and looks up the
' entered PIN among them. Digits come from the keyboard or an on-screen keypad. Each filled box
' moves focus to the next, and filling the fifth box triggers the lookup. A single match sets
' EmployeeId and Session.AppState.PendingCount, then closes the form with OK. The third failure,
' or OK_Button, closes it with Cancel and PendingCount at zero.
Namespace PasswordPrompt
Public Class PasswordForm

    Public EmployeeId As Integer = 0
    Private employeeData As New SolvaRex.SolvaRexDataSet


    ''' <summary>
    ''' Runs on Load, so employeeData.Employee is filled before the first PIN is checked.
    ''' </summary>
    Private Sub setupSecurity(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        employeeData.Merge(CType(DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.aced(328666), Localization.ResourceStrings.aced(27014)), DataSet))
    End Sub


    Private enteredPin As String = ""
    Private failedAttempts As Integer = 0
    ''' <summary>
    ''' Returns a Boolean in an Object, which the caller unwraps with CBool.
    ''' </summary>
    Private Function ValidatePin(pin As String) As Object

        Dim matchRows As SolvaRex.SolvaRexDataSet.EmployeeRow()
        Dim isValid = False
        ' PendingCount is zeroed first, so a failed lookup leaves it at zero.
        Session.AppState.PendingCount = 0
        ' Apostrophes in the PIN are doubled before the PIN is placed into the Select filter text.
        matchRows = employeeData.Employee.Select(Localization.ResourceStrings.aced(328780) & Replace(pin, "'", "''") & Localization.ResourceStrings.aced(26240))
        ' Exactly one row must match: no match fails, and so do two or more matching rows.
        isValid = (matchRows.Length = 1)
        If isValid Then
            EmployeeId = matchRows(0).Emp_ID
            Session.AppState.PendingCount = matchRows(0).Emp_ID
        End If
        Return (isValid)

    End Function

    Private Sub Pass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Pass1.KeyPress, Pass2.KeyPress, Pass3.KeyPress, Pass4.KeyPress, Pass5.KeyPress
        ' Whether the keystroke is suppressed is decided by the helper, which gets the key, this
        ' form and the box that raised the event.
        e.Handled = Utilities.AppointmentUtilities.IsNumericKeyAllowed(e.KeyChar, Me, sender)


    End Sub

    Private Sub Pass1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass1.TextChanged
        If Pass1.Text.Length = 1 Then
            Me.Pass2.Text = ""
            Me.Pass2.Focus()
            Me.errlbl.Visible = False
        End If
    End Sub

    Private Sub Pass2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass2.TextChanged
        If Pass2.Text.Length = 1 Then
            Me.Pass3.Text = ""
            Me.Pass3.Focus()
        End If
    End Sub

    Private Sub Pass3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass3.TextChanged
        If Pass3.Text.Length = 1 Then
            Me.Pass4.Text = ""
            Me.Pass4.Focus()
        End If
    End Sub

    Private Sub Pass4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass4.TextChanged
        If Pass4.Text.Length = 1 Then
            Me.Pass5.Text = ""
            Me.Pass5.Focus()
        End If
    End Sub

    Private Sub Pass5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pass5.TextChanged
        If Pass5.Text.Length = 1 Then
            ' Joins the five single-character boxes in order, e.g. 1,2,3,4,5 gives "12345".
            enteredPin = Pass1.Text & Pass2.Text & Pass3.Text & Pass4.Text & Pass5.Text
            If CBool(ValidatePin(enteredPin)) Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.errlbl.Visible = True
                failedAttempts += 1
                ' With three allowed tries, the first and second failures clear the boxes and the
                ' third closes the form. For example, failedAttempts goes 1, 2, 3, then Cancel.
                If failedAttempts = 3 Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Session.AppState.PendingCount = 0
                    Me.Close()

                Else
                    enteredPin = ""
                    ' keypadEntry is reset as well, so the next keypad press fills Pass1 again
                    ' instead of going on from the old digits.
                    keypadEntry = ""

                    Pass1.Text = ""
                    Pass2.Text = ""
                    Pass3.Text = ""
                    Pass4.Text = ""
                    Pass5.Text = ""

                    Me.Pass1.Focus()
                End If
            End If
        End If
    End Sub


    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Cancels the prompt whatever has been entered, and clears any employee set earlier.
        EmployeeId = 0
        Session.AppState.PendingCount = 0
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private keypadEntry As String = ""


    Private Sub NumberButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button10.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click
        ' Each keypad button adds its own Text as one digit.
        keypadEntry = keypadEntry & sender.Text
        If keypadEntry.Length < 5 Then
            ' Refills boxes 1 to 4 in order. Each box's TextChanged clears the box after it before
            ' that box gets its digit.
            For j = 1 To keypadEntry.Length
                Select Case j
                    Case 1
                        Pass1.Text = keypadEntry.Substring(0, 1)
                    Case 2
                        Pass2.Text = keypadEntry.Substring(1, 1)
                    Case 3
                        Pass3.Text = keypadEntry.Substring(2, 1)
                    Case 4
                        Pass4.Text = keypadEntry.Substring(3, 1)
                    Case Else
                End Select
            Next
        Else
            ' The fifth digit goes into Pass5, and its TextChanged handler starts validation.
            Pass5.Text = keypadEntry.Substring(4, 1)
        End If
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' Clears both buffers and all boxes without counting as a failed attempt.
        keypadEntry = ""
        enteredPin = ""
        Pass1.Text = ""
        Pass2.Text = ""
        Pass3.Text = ""
        Pass4.Text = ""
        Pass5.Text = ""
        errlbl.Visible = False
        Pass1.Focus()
    End Sub

End Class
End Namespace
