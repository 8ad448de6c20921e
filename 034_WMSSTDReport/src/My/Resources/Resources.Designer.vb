Option Strict On
Option Explicit On


Namespace My.Resources
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
	 Microsoft.VisualBasic.HideModuleNameAttribute()>  _
	Friend Module Resources
		
		Private resourceMan As Global.System.Resources.ResourceManager
		
		Private resourceCulture As Global.System.Globalization.CultureInfo
		
		'<summary>
		'  Returns the cached ResourceManager instance used by this class.
		'</summary>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
			Get
				If Object.ReferenceEquals(resourceMan, Nothing) Then
					Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WMS_STD_Report.Resources", GetType(Resources).Assembly)
					resourceMan = temp
				End If
				Return resourceMan
			End Get
		End Property
		
		'<summary>
		'  Overrides the current thread's CurrentUICulture property for all
		'  resource lookups using this strongly typed resource class.
		'</summary>
		<Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Friend Property Culture() As Global.System.Globalization.CultureInfo
			Get
				Return resourceCulture
			End Get
			Set
				resourceCulture = value
			End Set
		End Property
		
		Friend ReadOnly Property _100_default() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_100_default", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _100_default1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_100_default1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _100_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_100_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _100_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_100_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _25_default() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_25_default", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _25_default1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_25_default1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _25_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_25_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _25_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_25_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_100() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_100", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_100_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_100_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_100_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_100_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_1001() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_1001", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_25() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_25", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_25_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_25_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_25_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_25_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_251() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_251", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_50() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_50", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_50_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_50_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_50_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_50_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_501() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_501", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_75() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_75", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_75_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_75_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_75_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_75_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_751() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_751", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blocked() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blocked", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blocked1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blocked1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blue() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blue", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blue_top() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blue_top", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blue_top1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blue_top1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_blue1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_blue1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_empty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_empty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_empty1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_empty1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_found() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_found", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_found1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_found1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_resv() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_resv", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_resv1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_resv1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_shutdown() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_shutdown", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2d_shutdown1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2d_shutdown1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_100() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_100", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_100_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_100_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_100_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_100_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_1001() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_1001", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_25() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_25", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_25_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_25_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_25_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_25_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_251() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_251", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_50() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_50", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_50_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_50_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_50_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_50_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_501() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_501", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_75() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_75", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_75_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_75_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_75_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_75_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_751() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_751", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_blocked() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_blocked", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_blocked1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_blocked1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_empty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_empty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_empty1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_empty1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_found() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_found", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_found1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_found1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_resv() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_resv", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_resv1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_resv1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_shutdown() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_shutdown", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _2dbt_shutdown1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_2dbt_shutdown1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _50_default() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_50_default", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _50_default1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_50_default1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _50_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_50_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _50_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_50_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _75_default() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_75_default", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _75_default1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_75_default1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _75_roll() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_75_roll", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property _75_roll1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("_75_roll1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignbottoms1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignbottoms1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignbottoms11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignbottoms11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignlefts1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignlefts1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignlefts11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignlefts11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignrights1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignrights1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property alignrights11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("alignrights11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property aligntops1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("aligntops1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property aligntops11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("aligntops11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property area() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("area", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property area1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("area1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property bar_graph() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bar_graph", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property bar_graph1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bar_graph1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property blocked() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("blocked", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property blocked1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("blocked1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property bomb() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bomb", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property bomb1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("bomb1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Box() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Box", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Box1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Box1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box5() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box5", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box51() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box51", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box5edit() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box5edit", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box5edit1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box5edit1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box5temp() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box5temp", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property box5temp1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("box5temp1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property calculator() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("calculator", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property calculator1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("calculator1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property calculator11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("calculator11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property calculator2() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("calculator2", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property circle() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("circle", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property circle1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("circle1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Copy() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Copy", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Copy1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Copy1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Empty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Empty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Empty1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Empty1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Emptys() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Emptys", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Emptys1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Emptys1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Matrix() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Matrix", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Matrix1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Matrix1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property print() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property print1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("print1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property rack1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("rack1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property rack11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("rack11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE2() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE2", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE21() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE21", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE3() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE3", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE31() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE31", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE4() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE4", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE41() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE41", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE5() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE5", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property RACKTYPE51() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("RACKTYPE51", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property reserved() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("reserved", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property reserved1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("reserved1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property rhs1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("rhs1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property rhs11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("rhs11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_height() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_height", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_height1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_height1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_size() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_size", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_size1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_size1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_width() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_width", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property same_width1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("same_width1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Save() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Save", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property Save1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("Save1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property shutdown() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("shutdown", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property shutdown1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("shutdown1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property sidebox() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("sidebox", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property sidebox1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("sidebox1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property single_cube() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("single_cube", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property single_cube1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("single_cube1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property text() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("text", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property text1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("text1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blocked() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blocked", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blocked1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blocked1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue_v() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue_v", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue_v1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue_v1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_blue12() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_blue12", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty_v() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty_v", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty_v1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty_v1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_empty12() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_empty12", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_found() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_found", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_found1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_found1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_resv() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_resv", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_resv1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_resv1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_shutdown() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_shutdown", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_shutdown1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_shutdown1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_10() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_10", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_101() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_101", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_2() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_2", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_21() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_21", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_3() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_3", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_31() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_31", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_4() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_4", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_41() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_41", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_5() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_5", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_51() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_51", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_6() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_6", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_61() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_61", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_7() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_7", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_71() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_71", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_8() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_8", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_81() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_81", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_9() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_9", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_91() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_91", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_blank() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_blank", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_blank1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_blank1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_full() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_full", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property top_used_full1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("top_used_full1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topfullbox() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topfullbox", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topfullbox1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topfullbox1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_blocked() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_blocked", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_blocked1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_blocked1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_blue() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_blue", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_blue1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_blue1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_empty() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_empty", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_empty1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_empty1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_found() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_found", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_found1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_found1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_resv() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_resv", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_resv1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_resv1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_shutdown() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_shutdown", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_shutdown1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_shutdown1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_10() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_10", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_101() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_101", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_2() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_2", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_21() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_21", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_3() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_3", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_31() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_31", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_4() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_4", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_41() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_41", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_5() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_5", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_51() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_51", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_6() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_6", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_61() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_61", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_7() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_7", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_71() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_71", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_8() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_8", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_81() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_81", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_9() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_9", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_91() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_91", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_blank() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_blank", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_blank1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_blank1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_full() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_full", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property topv_used_full1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("topv_used_full1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property เพิ่มรายการ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("เพิ่มรายการ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property เพิ่มรายการ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("เพิ่มรายการ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property เลือกรายการเลือก() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("เลือกรายการเลือก", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property แก้ไขรายการ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("แก้ไขรายการ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property แก้ไขรายการ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("แก้ไขรายการ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property แนะนำตำแหน่งจัดเก็บ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("แนะนำตำแหน่งจัดเก็บ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property แนะนำตำแหน่งจัดเก็บ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("แนะนำตำแหน่งจัดเก็บ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ค้นหา() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ค้นหา", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ค้นหา1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ค้นหา1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ดึงข้อมูล() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ดึงข้อมูล", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ดึงข้อมูล1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ดึงข้อมูล1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ยกเลิกรายการ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ยกเลิกรายการ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ยกเลิกรายการ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ยกเลิกรายการ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ยืนยันรายการ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ยืนยันรายการ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property รายงาน_แสดงรายงาน() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("รายงาน_แสดงรายงาน", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property รายงาน_แสดงรายงาน1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("รายงาน_แสดงรายงาน1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ลบรายการ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ลบรายการ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ลบรายการ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ลบรายการ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ล้างหน้าจอ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ล้างหน้าจอ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ล้างหน้าจอ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ล้างหน้าจอ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ล้างหน้าจอ11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ล้างหน้าจอ11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ล้างหน้าจอ2() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ล้างหน้าจอ2", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ส่งข้อมูล() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ส่งข้อมูล", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ส่งข้อมูล1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ส่งข้อมูล1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ออกจากระบบ() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ออกจากระบบ", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ออกจากระบบ1() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ออกจากระบบ1", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
		
		Friend ReadOnly Property ออกจากระบบ11() As System.Drawing.Bitmap
			Get
				Dim obj As Object = ResourceManager.GetObject("ออกจากระบบ11", resourceCulture)
				Return CType(obj,System.Drawing.Bitmap)
			End Get
		End Property
	End Module
End Namespace
