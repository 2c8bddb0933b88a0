Namespace Localization
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
	Friend Module LocalizedResources
		
		Private resourceMan As Global.System.Resources.ResourceManager
		
		Private resourceCulture As Global.System.Globalization.CultureInfo
		
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
			Get
				If Object.ReferenceEquals(resourceMan, Nothing) Then
					Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceStrings.ResourceStrings.GetString(4394), GetType(LocalizedResources).Assembly)
					
					resourceMan = temp
				End If
				Return resourceMan
			End Get
		End Property
		
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Friend Property Culture() As Global.System.Globalization.CultureInfo
			Get
				Return resourceCulture
			End Get
			Set
				resourceCulture = value
			End Set
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property ProgramZip As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4454), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property UtilityZip As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4474), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
		''' </summary>
		Friend ReadOnly Property BannerImage As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4494), resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
		''' </summary>
		Friend ReadOnly Property LanguageIcon As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4510), resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.String.
		''' </summary>
		Friend ReadOnly Property GetStringResource1() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(4530), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.String.
		''' </summary>
		Friend ReadOnly Property GetStringResource2() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(4554), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property GetBinaryResource3() As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4578), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property DllZip As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4590), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property HidePrgZip As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4614), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_cs() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3826), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_de() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3612), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_en() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3562), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_fr() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3664), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_ja() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3974), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_nl() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3882), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_pt_PT() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(4034), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_ru() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3932), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_uk() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(4096), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_zh_CN() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3714), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Zeichenfolge.
		''' </summary>
		Friend ReadOnly Property Strings_zh_TW() As String
			Get
				Return ResourceManager.GetString(ResourceStrings.ResourceStrings.GetString(3770), resourceCulture)
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Byte[].
		''' </summary>
		Friend ReadOnly Property UninstallBat As Byte()
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4640), resourceCulture)
				Return CType(obj,Byte())
			End Get
		End Property
		
		''' <summary>
		'''   Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
		''' </summary>
		Friend ReadOnly Property SettingsIcon As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject(ResourceStrings.ResourceStrings.GetString(4662), resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
	End Module
End Namespace
