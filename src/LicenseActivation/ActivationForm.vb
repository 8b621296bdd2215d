' Shows the application's license state in a dialog and lets the user enter a numeric unlock code,
' which the form checks against the request code of its licensing object. On load the form fills
' its labels from the shared session state and from GetLicenseStatus. GetLicenseStatus also shows
' or hides controls and sets IsValidLicense. The button or the Enter key runs RegisterSerial,
' which decodes the code, creates a days or full license, saves it and refreshes the status text.
' Closing returns OK or No from IsValidLicense, while a licensed state closes the form through the
' timer.
Imports Localization

Namespace LicenseActivation
Public Class ActivationForm
    ''' <summary>
    ''' One licensing object serves every method here: its request code is shown to the user and
    ''' also used to check entered codes.
    ''' </summary>
    Private myoss As New Licensing.LicenseActivator(ResourceStrings.GetString(349756))
    ''' <summary>
    ''' Only GetLicenseStatus sets this flag, and btnClose_Click reads it to choose the dialog
    ''' result.
    ''' </summary>
    Private IsValidLicense As Boolean = False
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Tier 0 shows the purchase panel and uses a different close-button caption.
        Me.buynowPanel.Visible = (Session.AppState.Tier = 0)
        Me.Sololbl.Visible = Session.AppState.HasTrialMode
        If Session.AppState.Tier = 0 Then
            Me.btnClose.Text = ResourceStrings.GetString(517706)
        Else
            Me.btnClose.Text = ResourceStrings.GetString(518218)
        End If

        ' This runs after the caption above is set, so the expired case in GetLicenseStatus can
        ' still replace that caption.
        Me.label_ValidLicenseAvailable.Text = GetLicenseStatus()
        Me.LabelSerialNumber.Text = ResourceStrings.GetString(379066) + myoss.GetRequestCode()
        If (Session.AppState.IsHidden) Then
            Me.LabelSerialNumber.Text = ResourceStrings.GetString(379066) + myoss.GetRequestCode()
        End If
    End Sub
    ''' <summary>
    ''' Starts from a default text that is kept for NotChecked and for any status not listed. Each
    ''' case changes control state as a side effect, so calling it again can change the layout.
    ''' </summary>
    Private Function GetLicenseStatus() As String
        Dim ll As String = ResourceStrings.GetString(518232)
        Select Case myoss.GetLicenseStatus()
            Case IntelliLock.Licensing.LicenseStatus.NotChecked
            Case IntelliLock.Licensing.LicenseStatus.EvaluationExpired
                ll = ResourceStrings.GetString(518376)
                Me.btnClose.Text = ResourceStrings.GetString(123324)
                IsValidLicense = False
                Me.LinkLabel1.Visible = True
                Me.LinkLabel2.Visible = False
            Case IntelliLock.Licensing.LicenseStatus.HardwareNotMatched
                ll = ResourceStrings.GetString(518466)
                IsValidLicense = False
            Case IntelliLock.Licensing.LicenseStatus.Licensed
                ll = ResourceStrings.GetString(518264)
                ' The timer tick closes the dialog with OK, so IsValidLicense is left unchanged
                ' here. The entry controls are hidden and the form shrinks.
                Me.Timer1.Enabled = True

                Me.Panel1.Visible = False
                Me.btnClose.Visible = False
                Me.Button3.Visible = False
                Me.LabelSerialNumber.Visible = False
                Me.label_ValidLicenseAvailable.Visible = False
                Me.Height = 356
            Case IntelliLock.Licensing.LicenseStatus.EvaluationMode
                ' The remaining days are ExpirationDays minus the used days. For example, 30 and
                ' 12 give 18, placed between two resource strings.
                ll = ResourceStrings.GetString(518300) + CStr(LicenseService.GetCurrentLicense().ExpirationDays - LicenseService.GetCurrentLicense().GetUsedDays()) + ResourceStrings.GetString(518358)
                Me.IsValidLicense = True
        End Select
        Return ll
    End Function

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If IsValidLicense Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns 0 for a rejected code, -1 or -2 for the two id matches, or 90, 120, 180 or 240 days.
    ''' The code must have at least six characters or Substring throws.
    ''' </summary>
    Private Function Decode10(ByVal code As String) As Integer
        ' Characters 0 and 5 must match, and so must characters 1 and 3. For example, "125251"
        ' passes this check.
        If ((code.Substring(0, 1) <> code.Substring(5, 1)) Or (code.Substring(1, 1) <> code.Substring(3, 1))) Then
            Return 0 'invalid code
        End If
        ' The days value is everything after the first two characters, so "125251" gives 5251.
        Dim dayscode As Integer = CInt(code.Substring(2, code.Length - 2))
        Dim digit1 As Integer = 0
        Dim digit2 As Integer = 0
        digit1 = CInt(ResourceStrings.GetString(518518).Substring(0, 5))
        digit2 = CInt(ResourceStrings.GetString(518518).Substring(6, 1))
        ' These throw if the request code is shorter than seven characters or not numeric in those
        ' positions.
        digit1 = CInt(myoss.GetRequestCode().Substring(0, 5))
        digit2 = CInt(myoss.GetRequestCode().Substring(6, 1))
        Dim i As Integer = 0
        ' The Integer is compared with a Double quotient, so a match needs the division to come
        ' out exactly equal.
        If (digit1 - CDbl((dayscode + 17) / 6) = 0) Then
            i = -1 'machine id matches
        End If
        If (digit1 - CDbl((dayscode + 31) / 7) = 0) Then
            i = -2 'super id matches
            GoTo machineidmatches
        End If
machineidmatches:
        ' digit1 is recombined before the day checks. Any later match overwrites i, so a day
        ' result replaces -1 or -2, and the last matching check wins.
        digit1 = (digit2 * 5013) + digit1
        If (digit1 - CDbl((dayscode + 23) / 2) = 0) Then
            i = 90 'add 90 days
        End If
        If (digit1 - CDbl((dayscode + 13) / 3) = 0) Then
            i = 120 'add 120 days
        End If
        If (digit1 - CDbl((dayscode + 47) / 4) = 0) Then
            i = 180 'add 180 days
        End If
        If (digit1 - CDbl((dayscode + 7) / 5) = 0) Then
            i = 240 'add 240 days
        End If
        Return i
    End Function
    ''' <summary>
    ''' Requires at least six numeric characters and shows the message box otherwise. A decoded 0 is
    ''' ignored without any message.
    ''' </summary>
    Private Sub RegisterSerial()
        Dim t As Integer = 0
        If txtCode.Text.Length >= 6 Then
            If IsNumeric(txtCode.Text) Then
                t = Decode10(txtCode.Text)
                If (t <> 0) Then
                    Select Case t
                        Case Is > 0
                            myoss.CreateDaysLicense(t)
                        Case -1
                            myoss.CreateFullLicense()
                        Case -2
                        Case Else

                    End Select
                    ' Runs for every nonzero result, including -2, which creates no license before
                    ' saving.
                    myoss.SaveLicenseLocation()
                    Me.label_ValidLicenseAvailable.Text = GetLicenseStatus()
                    Me.btnClose.Text = ResourceStrings.GetString(518218)

                End If
            Else
                MsgBox(ResourceStrings.GetString(518536))
            End If
        Else
            MsgBox(ResourceStrings.GetString(518536))
        End If
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.RegisterSerial()
    End Sub

    Private Sub txtCode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.RegisterSerial()
        End If
    End Sub

    ''' <summary>
    ''' Only the Licensed branch of GetLicenseStatus enables this timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtCode_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCode.TextChanged

    End Sub

    Private Sub LabelCreateSevenDayNoob_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub LabelSerialNumber_Click(sender As System.Object, e As System.EventArgs) Handles LabelSerialNumber.Click
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(ResourceStrings.GetString(518572))
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    ''' <summary>
    ''' Errors from starting the process are caught and dropped, so a click never raises.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.DoubleClick, PictureBox1.Click
        Try
            System.Diagnostics.Process.Start(ResourceStrings.GetString(518662))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start(ResourceStrings.GetString(518750))
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
