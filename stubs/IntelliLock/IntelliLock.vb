' Stands in for the IntelliLock licensing library (IntelliLock.Licensing, IntelliLock.LicenseManager, and its
' EvaluationMonitor/HardwareID, named LicenseService/HardwareIdentifier by the code). It always refuses: there is
' no licence, and the generator writes none. The program's licence check stays in force.
Namespace IntelliLock.Licensing
    Public Enum LicenseStatus
        NotChecked
        Licensed
        EvaluationMode
        EvaluationExpired
        HardwareNotMatched
    End Enum

    Public Class CurrentLicense
        Public ReadOnly Property ExpirationDays As Integer
            Get
                Return 0
            End Get
        End Property

        Public Function GetUsedDays() As Integer
            Return 0
        End Function

        Public Function GetLicenseStatus() As LicenseStatus
            Return LicenseStatus.NotChecked
        End Function
    End Class
End Namespace

Namespace IntelliLock.LicenseManager
    Public Class ProjectFile
        Public Property Hardware_ID As String
        Public Property ExpirationDaysLock_Enabled As Boolean
        Public Property ExpirationDaysLock_Value As Integer
        Public Property ExpirationDateLock_Enabled As Boolean
        Public Property ExpirationDateLock_Value As Date = Today
        Public Property NewTrialPeriod As Boolean
        Public Property TrialRestrictLicense As Boolean

        Public Sub New(ByVal projectData As Byte())
        End Sub
    End Class

    Public Class LicenseGenerator
        Public Shared Function CreateLicenseFile(ByVal project As ProjectFile, ByVal fileName As String) As Boolean
            Return False
        End Function
    End Class
End Namespace

Public Class LicenseService
    Private Shared _licenseFilePath As String = ""

    Public Shared Sub SetLicenseFilePath(ByVal path As String)
        _licenseFilePath = path
    End Sub

    Public Shared Function GetCurrentLicense() As IntelliLock.Licensing.CurrentLicense
        Return New IntelliLock.Licensing.CurrentLicense()
    End Function
End Class

Public Class HardwareIdentifier
    ' A machine id from what this machine reports (name, processors, OS), as hex groups.
    Public Shared Function GetHardwareId(ByVal cpu As Boolean, ByVal hdd As Boolean, ByVal board As Boolean, ByVal bios As Boolean, ByVal mac As Boolean, ByVal os As Boolean) As String
        ' All six flags are ignored in this stub, so every combination gives the same id, which
        ' changes only when the machine name, processor count or OS version text changes.
        Dim source As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.VersionString
        Dim hash As Byte() = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(source))
        Dim hex As String = BitConverter.ToString(hash).Replace("-", "")
        Return hex.Substring(0, 4) & "-" & hex.Substring(4, 4) & "-" & hex.Substring(8, 4) & "-" & hex.Substring(12, 4)
    End Function
End Class
