Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.5.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0.25")>
        Public Property LabelOffsetX() As Decimal
            Get
                Return CType(Me("LabelOffsetX"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelOffsetX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")>
        Public Property LabelOffsetY() As Decimal
            Get
                Return CType(Me("LabelOffsetY"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LabelOffsetY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SkinFile() As String
            Get
                Return CType(Me("SkinFile"), String)
            End Get
            Set(ByVal value As String)
                Me("SkinFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SkinActive() As Boolean
            Get
                Return CType(Me("SkinActive"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SkinActive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\uniquegift.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>
        Public Property uniquegiftConnectionString() As String
            Get
                Return CType(Me("uniquegiftConnectionString"), String)
            End Get
            Set(ByVal value As String)
                Me("uniquegiftConnectionString") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ReceiptOffsetX() As Decimal
            Get
                Return CType(Me("ReceiptOffsetX"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ReceiptOffsetX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ReceiptOffsetY() As Decimal
            Get
                Return CType(Me("ReceiptOffsetY"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ReceiptOffsetY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("c:\program files\xcharge")>
        Public Property XChargePath() As String
            Get
                Return CType(Me("XChargePath"), String)
            End Get
            Set(ByVal value As String)
                Me("XChargePath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0.25")>
        Public Property barcodeOffsetX() As Decimal
            Get
                Return CType(Me("barcodeOffsetX"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("barcodeOffsetX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")>
        Public Property barcodeOffsetY() As Decimal
            Get
                Return CType(Me("barcodeOffsetY"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("barcodeOffsetY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property uniquegiftConnectionString1() As String
            Get
                Return CType(Me("uniquegiftConnectionString1"), String)
            End Get
            Set(ByVal value As String)
                Me("uniquegiftConnectionString1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property HasPrinter() As Boolean
            Get
                Return CType(Me("HasPrinter"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasPrinter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PrinterName() As String
            Get
                Return CType(Me("PrinterName"), String)
            End Get
            Set(ByVal value As String)
                Me("PrinterName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property HasCashDrawer() As Boolean
            Get
                Return CType(Me("HasCashDrawer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasCashDrawer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoPrint() As Boolean
            Get
                Return CType(Me("AutoPrint"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoPrint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ForcePage() As Boolean
            Get
                Return CType(Me("ForcePage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ForcePage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property HasSerialCash() As Boolean
            Get
                Return CType(Me("HasSerialCash"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasSerialCash") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ComPort() As String
            Get
                Return CType(Me("ComPort"), String)
            End Get
            Set(ByVal value As String)
                Me("ComPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property Copies() As Integer
            Get
                Return CType(Me("Copies"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Copies") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Pos58() As Boolean
            Get
                Return CType(Me("Pos58"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Pos58") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Sequence() As String
            Get
                Return CType(Me("Sequence"), String)
            End Get
            Set(ByVal value As String)
                Me("Sequence") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Pos582() As Boolean
            Get
                Return CType(Me("Pos582"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Pos582") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property PrintLogo() As Boolean
            Get
                Return CType(Me("PrintLogo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PrintLogo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MasterPassword() As String
            Get
                Return CType(Me("MasterPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("MasterPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SupportPassword1() As String
            Get
                Return CType(Me("SupportPassword1"), String)
            End Get
            Set(ByVal value As String)
                Me("SupportPassword1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SupportPassword2() As String
            Get
                Return CType(Me("SupportPassword2"), String)
            End Get
            Set(ByVal value As String)
                Me("SupportPassword2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("OCTOPUS")>
        Public Property VerificationCode() As String
            Get
                Return CType(Me("VerificationCode"), String)
            End Get
            Set(ByVal value As String)
                Me("VerificationCode") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
