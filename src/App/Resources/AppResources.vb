' Exposes images and one byte array embedded in the assembly as read-only properties. Every getter
' goes through the shared ResourceManager, which is built on first use and then reused, and passes
' the module-wide resourceCulture to GetObject before casting the result. Nothing is cached per
' property, so each read performs a fresh lookup, and a Culture change affects all reads made
' after it.
Namespace App.Resources

    ''' <summary>
    ''' Typed access to the assembly's embedded resources. HideModuleName lets callers use these
    ''' members without the module name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module AppResources

        ''' <summary>
        ''' Nothing until ResourceManager is first read; after that it holds the only manager this
        ''' module uses.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Stays Nothing until Culture is set, and GetObject then uses the current UI culture.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo

        ''' <summary>
        ''' Creation is not locked, so two threads reading this at once may each build a manager;
        ''' the later assignment is the one kept, and both use the same base name and assembly.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is created on first use and cached for all later lookups.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' Resources are read from the assembly that holds this module.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("App.Resources.AppResources", GetType(AppResources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Setting this changes the culture for every lookup in this module, not just one property.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Reports only what was set here; it does not return the UI culture that lookups
                ' fall back to when this is Nothing.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                ' Assigning Nothing returns later lookups to the current UI culture.
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        ''' The key string must match the resource name exactly, and by default case counts too;
        ''' renaming an entry in the resources needs the same change here or the lookup finds
        ''' nothing.
        ''' </summary>
        Friend ReadOnly Property Add16() As Global.System.Drawing.Bitmap
            Get
                ' CType throws InvalidCastException if the stored object is not a Bitmap. A
                ' Nothing result is passed back as Nothing.
                Dim obj As Object = ResourceManager.GetObject("Add16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup3() As Global.System.Drawing.Bitmap
            Get
                ' An absent key makes GetObject return Nothing, while a missing resource set for
                ' the culture and all its fallbacks makes it throw
                ' MissingManifestResourceException.
                Dim obj As Object = ResourceManager.GetObject("backup3", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property banner() As Global.System.Drawing.Bitmap
            Get
                ' Example: with Culture set to fr-FR, the lookup tries fr-FR resources, then fr,
                ' then the neutral resources in this assembly, and returns the first match.
                Dim obj As Object = ResourceManager.GetObject("banner", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_delete() As Global.System.Drawing.Bitmap
            Get
                ' Each property reads only its own key, with no shared image list, so related
                ' images can come from different culture levels if only some of them are
                ' localized.
                Dim obj As Object = ResourceManager.GetObject("BuilderDialog_delete", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_movedown() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuilderDialog_movedown", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BuilderDialog_moveup() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuilderDialog_moveup", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cc_logo() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cc_logo", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dragtoappt() As Global.System.Drawing.Bitmap
            Get
                ' Each read runs a full lookup, so holding the returned Bitmap avoids repeating
                ' that work.
                Dim obj As Object = ResourceManager.GetObject("dragtoappt", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FillDownHS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FillDownHS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoLtrHS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoLtrHS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoRtlHS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GoRtlHS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property textdoc() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("textdoc", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Returns raw bytes. The same lookup and cast rules as the bitmap properties apply.
        ''' </summary>
        Friend ReadOnly Property BinaryResource() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("BinaryResource", resourceCulture)
                ' CType only casts the stored reference to Byte(), with no conversion; an entry
                ' stored as a String or Bitmap throws InvalidCastException here.
                Return CType(obj, Byte())
            End Get
        End Property

        Friend ReadOnly Property unique() As Global.System.Drawing.Bitmap
            Get
                ' The key is the literal "unique"; a Nothing result passes straight through, so
                ' callers that draw it need their own check.
                Dim obj As Object = ResourceManager.GetObject("unique", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
