<Global.System.Diagnostics.DebuggerNonUserCode(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
Partial Friend Class ProjectResources
	
	Private Shared resourceMan As Global.System.Resources.ResourceManager
	
	Private Shared resourceCulture As Global.System.Globalization.CultureInfo
	
	Friend Sub New()
	End Sub
	
	<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
		Get
			If Object.ReferenceEquals(resourceMan, Nothing) Then
				Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WelriNex.ProjectResources", GetType(ProjectResources).Assembly)
				resourceMan = temp
			End If
			Return resourceMan
		End Get
	End Property
	
	<Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
		Get
			Return resourceCulture
		End Get
		Set(ByVal value As Global.System.Globalization.CultureInfo)
			resourceCulture = value
		End Set
	End Property
	
	Friend Shared ReadOnly Property str0() As String
		Get
			Return ResourceManager.GetString("str0", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str1() As String
		Get
			Return ResourceManager.GetString("str1", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str10() As String
		Get
			Return ResourceManager.GetString("str10", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str100() As String
		Get
			Return ResourceManager.GetString("str100", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str101() As String
		Get
			Return ResourceManager.GetString("str101", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str102() As String
		Get
			Return ResourceManager.GetString("str102", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str103() As String
		Get
			Return ResourceManager.GetString("str103", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str104() As String
		Get
			Return ResourceManager.GetString("str104", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str105() As String
		Get
			Return ResourceManager.GetString("str105", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str106() As String
		Get
			Return ResourceManager.GetString("str106", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str107() As String
		Get
			Return ResourceManager.GetString("str107", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str108() As String
		Get
			Return ResourceManager.GetString("str108", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str109() As String
		Get
			Return ResourceManager.GetString("str109", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str11() As String
		Get
			Return ResourceManager.GetString("str11", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str110() As String
		Get
			Return ResourceManager.GetString("str110", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str111() As String
		Get
			Return ResourceManager.GetString("str111", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str112() As String
		Get
			Return ResourceManager.GetString("str112", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str113() As String
		Get
			Return ResourceManager.GetString("str113", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str114() As String
		Get
			Return ResourceManager.GetString("str114", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str115() As String
		Get
			Return ResourceManager.GetString("str115", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str116() As String
		Get
			Return ResourceManager.GetString("str116", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str117() As String
		Get
			Return ResourceManager.GetString("str117", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str118() As String
		Get
			Return ResourceManager.GetString("str118", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str119() As String
		Get
			Return ResourceManager.GetString("str119", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str12() As String
		Get
			Return ResourceManager.GetString("str12", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str120() As String
		Get
			Return ResourceManager.GetString("str120", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str121() As String
		Get
			Return ResourceManager.GetString("str121", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str122() As String
		Get
			Return ResourceManager.GetString("str122", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str123() As String
		Get
			Return ResourceManager.GetString("str123", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str124() As String
		Get
			Return ResourceManager.GetString("str124", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str125() As String
		Get
			Return ResourceManager.GetString("str125", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str126() As String
		Get
			Return ResourceManager.GetString("str126", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str127() As String
		Get
			Return ResourceManager.GetString("str127", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str128() As String
		Get
			Return ResourceManager.GetString("str128", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str129() As String
		Get
			Return ResourceManager.GetString("str129", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13() As String
		Get
			Return ResourceManager.GetString("str13", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str130() As String
		Get
			Return ResourceManager.GetString("str130", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13000() As String
		Get
			Return ResourceManager.GetString("str13000", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13001() As String
		Get
			Return ResourceManager.GetString("str13001", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13002() As String
		Get
			Return ResourceManager.GetString("str13002", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13003() As String
		Get
			Return ResourceManager.GetString("str13003", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13004() As String
		Get
			Return ResourceManager.GetString("str13004", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13005() As String
		Get
			Return ResourceManager.GetString("str13005", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13006() As String
		Get
			Return ResourceManager.GetString("str13006", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13007() As String
		Get
			Return ResourceManager.GetString("str13007", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13008() As String
		Get
			Return ResourceManager.GetString("str13008", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13009() As String
		Get
			Return ResourceManager.GetString("str13009", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13010() As String
		Get
			Return ResourceManager.GetString("str13010", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13011() As String
		Get
			Return ResourceManager.GetString("str13011", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13012() As String
		Get
			Return ResourceManager.GetString("str13012", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13013() As String
		Get
			Return ResourceManager.GetString("str13013", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13014() As String
		Get
			Return ResourceManager.GetString("str13014", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13015() As String
		Get
			Return ResourceManager.GetString("str13015", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13016() As String
		Get
			Return ResourceManager.GetString("str13016", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13017() As String
		Get
			Return ResourceManager.GetString("str13017", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13018() As String
		Get
			Return ResourceManager.GetString("str13018", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13019() As String
		Get
			Return ResourceManager.GetString("str13019", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13020() As String
		Get
			Return ResourceManager.GetString("str13020", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13021() As String
		Get
			Return ResourceManager.GetString("str13021", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13022() As String
		Get
			Return ResourceManager.GetString("str13022", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13023() As String
		Get
			Return ResourceManager.GetString("str13023", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13024() As String
		Get
			Return ResourceManager.GetString("str13024", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13025() As String
		Get
			Return ResourceManager.GetString("str13025", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13026() As String
		Get
			Return ResourceManager.GetString("str13026", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13027() As String
		Get
			Return ResourceManager.GetString("str13027", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13028() As String
		Get
			Return ResourceManager.GetString("str13028", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13029() As String
		Get
			Return ResourceManager.GetString("str13029", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13030() As String
		Get
			Return ResourceManager.GetString("str13030", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13031() As String
		Get
			Return ResourceManager.GetString("str13031", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13032() As String
		Get
			Return ResourceManager.GetString("str13032", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13033() As String
		Get
			Return ResourceManager.GetString("str13033", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13034() As String
		Get
			Return ResourceManager.GetString("str13034", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13035() As String
		Get
			Return ResourceManager.GetString("str13035", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13050() As String
		Get
			Return ResourceManager.GetString("str13050", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13051() As String
		Get
			Return ResourceManager.GetString("str13051", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13052() As String
		Get
			Return ResourceManager.GetString("str13052", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13053() As String
		Get
			Return ResourceManager.GetString("str13053", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13054() As String
		Get
			Return ResourceManager.GetString("str13054", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13055() As String
		Get
			Return ResourceManager.GetString("str13055", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13056() As String
		Get
			Return ResourceManager.GetString("str13056", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13057() As String
		Get
			Return ResourceManager.GetString("str13057", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13058() As String
		Get
			Return ResourceManager.GetString("str13058", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13059() As String
		Get
			Return ResourceManager.GetString("str13059", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13060() As String
		Get
			Return ResourceManager.GetString("str13060", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13061() As String
		Get
			Return ResourceManager.GetString("str13061", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13062() As String
		Get
			Return ResourceManager.GetString("str13062", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13070() As String
		Get
			Return ResourceManager.GetString("str13070", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13071() As String
		Get
			Return ResourceManager.GetString("str13071", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13072() As String
		Get
			Return ResourceManager.GetString("str13072", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13073() As String
		Get
			Return ResourceManager.GetString("str13073", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13074() As String
		Get
			Return ResourceManager.GetString("str13074", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13075() As String
		Get
			Return ResourceManager.GetString("str13075", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13076() As String
		Get
			Return ResourceManager.GetString("str13076", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13077() As String
		Get
			Return ResourceManager.GetString("str13077", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13078() As String
		Get
			Return ResourceManager.GetString("str13078", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13079() As String
		Get
			Return ResourceManager.GetString("str13079", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13080() As String
		Get
			Return ResourceManager.GetString("str13080", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13081() As String
		Get
			Return ResourceManager.GetString("str13081", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13082() As String
		Get
			Return ResourceManager.GetString("str13082", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13083() As String
		Get
			Return ResourceManager.GetString("str13083", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13084() As String
		Get
			Return ResourceManager.GetString("str13084", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13085() As String
		Get
			Return ResourceManager.GetString("str13085", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13086() As String
		Get
			Return ResourceManager.GetString("str13086", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13087() As String
		Get
			Return ResourceManager.GetString("str13087", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13088() As String
		Get
			Return ResourceManager.GetString("str13088", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13089() As String
		Get
			Return ResourceManager.GetString("str13089", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str131() As String
		Get
			Return ResourceManager.GetString("str131", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13100() As String
		Get
			Return ResourceManager.GetString("str13100", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13101() As String
		Get
			Return ResourceManager.GetString("str13101", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13102() As String
		Get
			Return ResourceManager.GetString("str13102", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13103() As String
		Get
			Return ResourceManager.GetString("str13103", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13104() As String
		Get
			Return ResourceManager.GetString("str13104", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13105() As String
		Get
			Return ResourceManager.GetString("str13105", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13106() As String
		Get
			Return ResourceManager.GetString("str13106", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13107() As String
		Get
			Return ResourceManager.GetString("str13107", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13108() As String
		Get
			Return ResourceManager.GetString("str13108", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13109() As String
		Get
			Return ResourceManager.GetString("str13109", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13110() As String
		Get
			Return ResourceManager.GetString("str13110", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13111() As String
		Get
			Return ResourceManager.GetString("str13111", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13112() As String
		Get
			Return ResourceManager.GetString("str13112", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13113() As String
		Get
			Return ResourceManager.GetString("str13113", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13114() As String
		Get
			Return ResourceManager.GetString("str13114", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13115() As String
		Get
			Return ResourceManager.GetString("str13115", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13116() As String
		Get
			Return ResourceManager.GetString("str13116", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13117() As String
		Get
			Return ResourceManager.GetString("str13117", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13118() As String
		Get
			Return ResourceManager.GetString("str13118", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13119() As String
		Get
			Return ResourceManager.GetString("str13119", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13120() As String
		Get
			Return ResourceManager.GetString("str13120", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13121() As String
		Get
			Return ResourceManager.GetString("str13121", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13122() As String
		Get
			Return ResourceManager.GetString("str13122", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13123() As String
		Get
			Return ResourceManager.GetString("str13123", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13124() As String
		Get
			Return ResourceManager.GetString("str13124", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13125() As String
		Get
			Return ResourceManager.GetString("str13125", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13126() As String
		Get
			Return ResourceManager.GetString("str13126", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13127() As String
		Get
			Return ResourceManager.GetString("str13127", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13128() As String
		Get
			Return ResourceManager.GetString("str13128", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13129() As String
		Get
			Return ResourceManager.GetString("str13129", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13130() As String
		Get
			Return ResourceManager.GetString("str13130", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13131() As String
		Get
			Return ResourceManager.GetString("str13131", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13132() As String
		Get
			Return ResourceManager.GetString("str13132", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13133() As String
		Get
			Return ResourceManager.GetString("str13133", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13134() As String
		Get
			Return ResourceManager.GetString("str13134", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13135() As String
		Get
			Return ResourceManager.GetString("str13135", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13136() As String
		Get
			Return ResourceManager.GetString("str13136", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13137() As String
		Get
			Return ResourceManager.GetString("str13137", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13138() As String
		Get
			Return ResourceManager.GetString("str13138", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13139() As String
		Get
			Return ResourceManager.GetString("str13139", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13140() As String
		Get
			Return ResourceManager.GetString("str13140", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13141() As String
		Get
			Return ResourceManager.GetString("str13141", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13142() As String
		Get
			Return ResourceManager.GetString("str13142", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13143() As String
		Get
			Return ResourceManager.GetString("str13143", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13144() As String
		Get
			Return ResourceManager.GetString("str13144", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13145() As String
		Get
			Return ResourceManager.GetString("str13145", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13146() As String
		Get
			Return ResourceManager.GetString("str13146", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13147() As String
		Get
			Return ResourceManager.GetString("str13147", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13148() As String
		Get
			Return ResourceManager.GetString("str13148", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13149() As String
		Get
			Return ResourceManager.GetString("str13149", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13150() As String
		Get
			Return ResourceManager.GetString("str13150", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13151() As String
		Get
			Return ResourceManager.GetString("str13151", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13152() As String
		Get
			Return ResourceManager.GetString("str13152", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13153() As String
		Get
			Return ResourceManager.GetString("str13153", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13154() As String
		Get
			Return ResourceManager.GetString("str13154", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13155() As String
		Get
			Return ResourceManager.GetString("str13155", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13156() As String
		Get
			Return ResourceManager.GetString("str13156", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13157() As String
		Get
			Return ResourceManager.GetString("str13157", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13158() As String
		Get
			Return ResourceManager.GetString("str13158", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13159() As String
		Get
			Return ResourceManager.GetString("str13159", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13160() As String
		Get
			Return ResourceManager.GetString("str13160", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13161() As String
		Get
			Return ResourceManager.GetString("str13161", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13162() As String
		Get
			Return ResourceManager.GetString("str13162", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13163() As String
		Get
			Return ResourceManager.GetString("str13163", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13164() As String
		Get
			Return ResourceManager.GetString("str13164", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13165() As String
		Get
			Return ResourceManager.GetString("str13165", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13166() As String
		Get
			Return ResourceManager.GetString("str13166", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13167() As String
		Get
			Return ResourceManager.GetString("str13167", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13168() As String
		Get
			Return ResourceManager.GetString("str13168", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13169() As String
		Get
			Return ResourceManager.GetString("str13169", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13170() As String
		Get
			Return ResourceManager.GetString("str13170", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13171() As String
		Get
			Return ResourceManager.GetString("str13171", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13172() As String
		Get
			Return ResourceManager.GetString("str13172", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13173() As String
		Get
			Return ResourceManager.GetString("str13173", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13174() As String
		Get
			Return ResourceManager.GetString("str13174", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13175() As String
		Get
			Return ResourceManager.GetString("str13175", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13176() As String
		Get
			Return ResourceManager.GetString("str13176", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13177() As String
		Get
			Return ResourceManager.GetString("str13177", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13178() As String
		Get
			Return ResourceManager.GetString("str13178", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13179() As String
		Get
			Return ResourceManager.GetString("str13179", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13180() As String
		Get
			Return ResourceManager.GetString("str13180", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13181() As String
		Get
			Return ResourceManager.GetString("str13181", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13182() As String
		Get
			Return ResourceManager.GetString("str13182", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13183() As String
		Get
			Return ResourceManager.GetString("str13183", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13184() As String
		Get
			Return ResourceManager.GetString("str13184", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str132() As String
		Get
			Return ResourceManager.GetString("str132", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13200() As String
		Get
			Return ResourceManager.GetString("str13200", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13201() As String
		Get
			Return ResourceManager.GetString("str13201", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13202() As String
		Get
			Return ResourceManager.GetString("str13202", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13203() As String
		Get
			Return ResourceManager.GetString("str13203", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13204() As String
		Get
			Return ResourceManager.GetString("str13204", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13205() As String
		Get
			Return ResourceManager.GetString("str13205", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13206() As String
		Get
			Return ResourceManager.GetString("str13206", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13207() As String
		Get
			Return ResourceManager.GetString("str13207", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13208() As String
		Get
			Return ResourceManager.GetString("str13208", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13209() As String
		Get
			Return ResourceManager.GetString("str13209", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13210() As String
		Get
			Return ResourceManager.GetString("str13210", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13211() As String
		Get
			Return ResourceManager.GetString("str13211", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13212() As String
		Get
			Return ResourceManager.GetString("str13212", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13213() As String
		Get
			Return ResourceManager.GetString("str13213", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13214() As String
		Get
			Return ResourceManager.GetString("str13214", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13215() As String
		Get
			Return ResourceManager.GetString("str13215", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13216() As String
		Get
			Return ResourceManager.GetString("str13216", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13217() As String
		Get
			Return ResourceManager.GetString("str13217", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13218() As String
		Get
			Return ResourceManager.GetString("str13218", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13219() As String
		Get
			Return ResourceManager.GetString("str13219", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13220() As String
		Get
			Return ResourceManager.GetString("str13220", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13221() As String
		Get
			Return ResourceManager.GetString("str13221", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13222() As String
		Get
			Return ResourceManager.GetString("str13222", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13223() As String
		Get
			Return ResourceManager.GetString("str13223", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13224() As String
		Get
			Return ResourceManager.GetString("str13224", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13225() As String
		Get
			Return ResourceManager.GetString("str13225", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13250() As String
		Get
			Return ResourceManager.GetString("str13250", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13251() As String
		Get
			Return ResourceManager.GetString("str13251", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13252() As String
		Get
			Return ResourceManager.GetString("str13252", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13253() As String
		Get
			Return ResourceManager.GetString("str13253", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13254() As String
		Get
			Return ResourceManager.GetString("str13254", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13255() As String
		Get
			Return ResourceManager.GetString("str13255", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13256() As String
		Get
			Return ResourceManager.GetString("str13256", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13257() As String
		Get
			Return ResourceManager.GetString("str13257", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13258() As String
		Get
			Return ResourceManager.GetString("str13258", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13259() As String
		Get
			Return ResourceManager.GetString("str13259", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13260() As String
		Get
			Return ResourceManager.GetString("str13260", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13261() As String
		Get
			Return ResourceManager.GetString("str13261", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13262() As String
		Get
			Return ResourceManager.GetString("str13262", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13263() As String
		Get
			Return ResourceManager.GetString("str13263", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13264() As String
		Get
			Return ResourceManager.GetString("str13264", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13265() As String
		Get
			Return ResourceManager.GetString("str13265", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13266() As String
		Get
			Return ResourceManager.GetString("str13266", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13267() As String
		Get
			Return ResourceManager.GetString("str13267", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13268() As String
		Get
			Return ResourceManager.GetString("str13268", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13269() As String
		Get
			Return ResourceManager.GetString("str13269", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13270() As String
		Get
			Return ResourceManager.GetString("str13270", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13271() As String
		Get
			Return ResourceManager.GetString("str13271", resourceCulture)
		End Get
	End Property
	
	Friend Shared ReadOnly Property str13272() As String
		Get
			Return ResourceManager.GetString("str13272", resourceCulture)
		End Get
	End Property
	
End Class
