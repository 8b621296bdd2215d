Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Win32

Namespace Licensing
    Public Class LicenseActivator
        ' Generates the .lic file for this installation
        Private m_Project As IntelliLock.LicenseManager.ProjectFile
        Public ReadOnly Property GetLicenseStatus() As IntelliLock.Licensing.LicenseStatus
            Get
                Return (LicenseService.GetCurrentLicense().GetLicenseStatus())
            End Get
        End Property
        Private m_Password As String
        Private m_Authorized As Boolean
        Private Function GetApplicationFolder() As String
            Dim path As String, index As Integer
            path = System.Windows.Forms.Application.ExecutablePath
            index = path.Length - 1
            Do While index >= 0
                If path.Substring(index, 1) = Localization.ResourceStrings.GetString(194986) Or path.Substring(index, 1) = Localization.ResourceStrings.GetString(157892) Then Exit Do
                index = index - 1
            Loop
            Return path.Substring(0, index + 1)
        End Function
        Public Function GetHardwareId() As String
            If Not Me.m_Authorized Then Return ""
            Return HardwareIdentifier.GetHardwareId(True, False, False, False, False, False)
        End Function
        Private Function ExtractDigits(ByVal value As String) As String
            Dim position As Integer, digits As String
            digits = ""
            position = value.Length - 1
            Do While digits.Length < 5
                If IsNumeric(value.Substring(position, 1)) Then
                    digits = digits + value.Substring(position, 1)
                End If
                position = position - 1
                If position < 0 Then Exit Do
            Loop
            Return digits
        End Function
        Public Function GetRequestCode() As String
            Dim hardwareDigits As String
            Dim counter As Integer
            If Not Me.m_Authorized Then Return ""
            hardwareDigits = ExtractDigits(GetHardwareId())
            counter = Session.AppState.Timeout
            Return hardwareDigits + Localization.ResourceStrings.GetString(26352) + CStr(counter)
        End Function
        Public Sub New(ByVal password As String)
            MyBase.New
            Me.m_Password = (Localization.ResourceStrings.GetString(349756))
            Me.m_Authorized = (password = Me.m_Password)
            If Me.m_Authorized = False Then
                MsgBox(Localization.ResourceStrings.GetString(391488))
            Else
                Me.m_Project = (New IntelliLock.LicenseManager.ProjectFile(App.Resources.AppResources.BinaryResource))
            End If
        End Sub
        Public Sub SaveLicenseLocation()

            LicenseService.SetLicenseFilePath(Me.GetApplicationFolder() + Localization.ResourceStrings.GetString(391550))

        End Sub
        Public Function CreateDaysLicense(ByVal days As Integer) As Boolean
            If Not Me.m_Authorized Then Return False
            Me.m_Project.Hardware_ID = Me.GetHardwareId()
            Me.m_Project.ExpirationDaysLock_Enabled = True
            Me.m_Project.ExpirationDaysLock_Value = days
            Me.m_Project.NewTrialPeriod = True
            Me.m_Project.TrialRestrictLicense = True
            If IntelliLock.LicenseManager.LicenseGenerator.CreateLicenseFile(Me.m_Project, Me.GetApplicationFolder() + Localization.ResourceStrings.GetString(391550)) Then
                Session.AppState.Timeout += 1
                Utilities.AppointmentUtilities.LogCounter()
                Return True
            Else
                Return False
            End If
        End Function
        Public Function ExtendExpirationDate(ByVal days As Integer) As Boolean
            If Not Me.m_Authorized Then Return False
            Me.m_Project.Hardware_ID = Me.GetHardwareId()
            Me.m_Project.ExpirationDateLock_Enabled = True
            Me.m_Project.ExpirationDateLock_Value = Me.m_Project.ExpirationDateLock_Value.AddDays(days)
            Me.m_Project.NewTrialPeriod = True
            Me.m_Project.TrialRestrictLicense = True
            Return IntelliLock.LicenseManager.LicenseGenerator.CreateLicenseFile(Me.m_Project, Me.GetApplicationFolder() + Localization.ResourceStrings.GetString(391550))
        End Function
        Public Function CreateFullLicense() As Boolean
            If Not Me.m_Authorized Then Return False
            Me.m_Project.Hardware_ID = Me.GetHardwareId()
            Me.m_Project.TrialRestrictLicense = False
            Return IntelliLock.LicenseManager.LicenseGenerator.CreateLicenseFile(Me.m_Project, Me.GetApplicationFolder() + Localization.ResourceStrings.GetString(391550))
        End Function
    End Class
End Namespace
