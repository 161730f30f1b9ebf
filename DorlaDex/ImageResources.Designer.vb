'''<summary>
'''  A strongly-typed resource module for looking up images.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Friend Module ImageResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this module.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceStrings.GetString(-1516761600), GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Returns the culture used for resource lookups.
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource module.
    '''</summary>
    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap001() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761476), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap002() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761493), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap003() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761514), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap004() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761533), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap005() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761423), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap006() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761412), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap007() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761425), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap008() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761443), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap009() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761459), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap010() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761351), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap011() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761367), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap012() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761380), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap013() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761395), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap014() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761285), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap015() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761298), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap016() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761344), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap017() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761224), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap018() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761258), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap019() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761265), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap020() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761179), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap021() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761194), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap022() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761188), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap023() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761202), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap024() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761089), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap025() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761115), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap026() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761135), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap027() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761152), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap028() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762055), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap029() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762096), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap030() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762108), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap031() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761993), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap032() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762011), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap033() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516741579), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap034() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762027), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap035() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516733805), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap036() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762038), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap037() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761950), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap038() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761959), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap039() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761866), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap040() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761883), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap041() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761889), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap042() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761805), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap043() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761821), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap044() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761833), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap045() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761842), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap046() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761757), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap047() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761752), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap048() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761761), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap049() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761679), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap050() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761692), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap051() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761701), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap052() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761720), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap053() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761603), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap054() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761645), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap055() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761640), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap056() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516761657), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap057() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762573), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap058() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762592), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap059() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762602), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap060() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762596), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap061() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762613), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap062() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762501), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap063() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762517), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap064() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762537), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap065() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762557), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap066() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762445), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap067() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762458), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap068() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762451), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap069() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762468), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap070() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762382), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap071() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762398), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap072() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762414), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap073() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762401), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap074() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762419), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap075() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762330), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap076() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762347), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap077() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762368), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap078() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762245), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap079() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762257), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap080() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762278), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap081() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762293), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap082() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762177), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap083() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762195), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap084() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762239), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap085() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762128), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap086() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762138), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap087() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762154), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap088() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762174), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap089() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762164), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap090() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763102), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap091() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763113), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap092() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763126), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap093() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763015), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap094() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763036), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap095() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763050), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap096() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763068), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap097() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762951), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap098() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762964), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap099() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762987), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap100() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516763003), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap101() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762895), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap102() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762911), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap103() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762924), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap104() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762939), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend Function GetBitmap105() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(ResourceStrings.GetString(-1516762831), resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

End Module
