'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Images

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceKeyHelpers.KeyResolver.GetString(16920), GetType(Images).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap01() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(16978), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap02() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17006), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap03() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17034), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap04() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17072), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap05() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17110), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap06() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17142), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap07() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17174), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap08() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17206), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap09() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17238), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap10() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17280), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap11() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17322), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap12() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17354), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap13() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17386), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap14() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17420), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap15() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17454), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap16() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17486), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap17() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17518), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap18() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17544), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap19() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17570), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap20() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17596), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap21() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17622), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap22() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17646), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap23() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17670), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap24() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17700), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap25() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17730), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap26() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17752), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap27() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17774), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap28() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17798), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap29() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17822), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap30() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17858), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap31() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17894), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17918), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap33() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17942), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap34() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17966), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap35() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(17990), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap36() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18020), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap37() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18050), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap38() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18076), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap39() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18102), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap40() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18128), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap41() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18154), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap42() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18192), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap43() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18230), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap44() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18260), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap45() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18290), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap46() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18322), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap47() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18354), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap48() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18378), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap49() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18402), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GetBitmap50() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(ResourceKeyHelpers.KeyResolver.GetString(18434), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
