Option Strict On
Option Explicit On


Namespace PaintIconResources
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module IconResources

	Private resourceMan As Global.System.Resources.ResourceManager

	Private resourceCulture As Global.System.Globalization.CultureInfo

	'''<summary>
	'''  Returns the cached ResourceManager instance used by this class.
	'''</summary>
	<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
		Get
			If Object.ReferenceEquals(resourceMan, Nothing) Then
				Dim temp As New Global.System.Resources.ResourceManager(StringResources.GetString(0), GetType(IconResources).Assembly)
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
	Friend ReadOnly Property _0_percent_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(48), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _0_Rectangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(82), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _1_CurvedRectangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(110), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _10_Pentagon() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(150), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _11_Triangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(178), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _12_Ellipse() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(206), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _13_Ellipse() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(232), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _2_Hexagon() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(258), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _3_Pentagon() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(282), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _4_Triangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(308), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _5_Eclipse() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(334), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _6_Circle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(358), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _7_Rectangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(380), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _8_CurvedRectangle() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(408), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property _9_Hexagon() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(448), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Arrow_0() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(472), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Arrow_1() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(490), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property broom_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(508), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property cancel_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(532), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property CancelRight() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(558), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property centre_of_gravity_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(584), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property checked() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(632), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property checked_checkbox_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(650), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property circled_chevron_down_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(696), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property circled_chevron_left_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(750), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property circled_chevron_right_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(804), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property circled_chevron_up_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(860), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Cloud_0() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(910), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Cloud_1() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(928), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Cloud_2() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(946), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized string.
	'''</summary>
	Friend ReadOnly Property Cloud_3() As String
		Get
			Return ResourceManager.GetString(StringResources.GetString(964), resourceCulture)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property Collapse() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(982), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property crop_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1002), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
	'''</summary>
	Friend ReadOnly Property CropIcon() As System.Drawing.Icon
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1024), resourceCulture)
			Return CType(obj, System.Drawing.Icon)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property ellipse_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1044), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property Expand() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1072), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property eye_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1088), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property eye_30px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1108), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property invisible_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1128), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property invisible_30px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1160), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property Layer() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1192), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property line_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1206), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property magazine_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1228), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property NoMask() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1258), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property ok_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1274), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property opacity_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1292), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property padlock_open_small() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1320), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property padlock_small() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1360), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property Picture() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1390), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property picture_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1408), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property rectangle_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1436), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property refresh_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1468), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property rename_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1496), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property rotate_left_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1522), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property rotate_right_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1558), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property RotateLess_16px___Copy() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1596), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property RotateMore_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1644), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property Text() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1678), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property triangle_16px() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1690), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property

	'''<summary>
	'''  Looks up a localized resource of type System.Drawing.Bitmap.
	'''</summary>
	Friend ReadOnly Property unchecked() As System.Drawing.Bitmap
		Get
			Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(1720), resourceCulture)
			Return CType(obj, System.Drawing.Bitmap)
		End Get
	End Property
End Module
End Namespace
