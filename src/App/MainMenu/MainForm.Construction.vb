' Constructs the main form with its busy, dirty, locked and canceled flags, and releases its
' designer components on disposal.
Namespace App.MainMenu
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public BypassExitChecks As Boolean = False
    Dim IsBusy As Boolean = False
    Private IsDirty As Boolean = False
    Dim IsLocked As Boolean = False
    Dim IsCanceled As Boolean = False
    ''' <summary>
    ''' Created with each form instance, before the constructor runs InitializeComponent.
    ''' </summary>
    Dim _pathResolver As Licensing.LicenseActivator = New Licensing.LicenseActivator(Localization.ResourceStrings.GetString(349756))

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization.
        If e AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(e)
    End Sub

End Class
End Namespace
