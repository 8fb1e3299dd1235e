Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module Resources2
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this module.
    '</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResources.acl(616335578), GetType(Resources2).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    Friend Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource module.
    '</summary>
    Friend Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap001() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335573), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap002() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335552), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap003() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335612), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap004() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335517), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap005() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336196), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap006() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336240), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap007() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336236), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap008() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336152), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap009() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336148), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap010() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336128), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap011() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336188), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap012() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336168), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap013() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336329), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap014() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336364), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap015() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336280), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap016() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336276), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap017() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335959), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap018() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335939), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap019() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335999), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap020() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335979), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap021() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335975), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap022() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335891), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap023() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335887), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap024() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335925), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap025() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336092), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap026() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336078), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap027() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336115), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap028() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336098), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap029() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336017), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap030() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336014), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap031() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336059), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap032() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616336044), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap033() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334685), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap034() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334666), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap035() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334708), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap036() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334623), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap037() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334649), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap038() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334629), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap039() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334798), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap040() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334837), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap041() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334746), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap042() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334720), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap043() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334771), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap044() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334425), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap045() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334415), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap046() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334454), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap047() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334354), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap048() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334398), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap049() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334379), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap050() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334546), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap051() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334585), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap052() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334569), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap053() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334492), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap054() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334476), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap055() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334527), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap056() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334511), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap057() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335186), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap058() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335169), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap059() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335219), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap060() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335203), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap061() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335126), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap062() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335109), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap063() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335159), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap064() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335321), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap065() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335319), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap066() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335301), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap067() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335336), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap068() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335259), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap069() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335246), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap070() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335287), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap071() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335269), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap072() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334971), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap073() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334966), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap074() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334948), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap075() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334864), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap076() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334860), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap077() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334906), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap078() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335048), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap079() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335100), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap080() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335072), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap081() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334989), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap082() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616335016), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap083() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333661), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap084() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333634), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap085() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333679), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap086() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333614), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap087() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333788), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap088() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333773), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap089() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333810), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap090() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333792), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap091() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333714), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap092() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333699), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap093() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333749), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap094() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333731), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap095() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333393), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap096() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333378), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap097() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333427), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap098() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333410), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap099() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333335), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap100() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333316), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap101() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333364), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap102() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333348), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap103() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333525), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap104() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333506), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap105() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333554), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap106() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333538), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap107() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333471), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap108() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333455), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap109() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333503), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap110() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333473), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap111() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334163), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap112() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334146), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap113() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334196), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap114() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334182), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap115() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334080), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap116() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334125), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap117() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334288), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap118() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334278), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap119() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334326), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap120() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334319), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap121() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334237), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap122() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334208), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap123() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334268), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap124() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334251), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap125() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333915), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap126() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333903), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap127() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333948), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap128() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333929), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap129() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333850), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap130() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333830), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap131() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616333858), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap132() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334027), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
    '<summary>
    '  Looks up a localized resource of type System.Drawing.Bitmap.
    '</summary>
    Friend Function GetBitmap133() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringResources.acl(616334068), resourceCulture)
        Return CType(obj,System.Drawing.Bitmap)
    End Function
    
End Module
