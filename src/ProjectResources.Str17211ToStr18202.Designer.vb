Option Strict Off
Option Explicit On

Partial Class ProjectResources
    
    Friend Shared ReadOnly Property str17211() As String
        Get
            Return ResourceManager.GetString("str17211", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17212() As String
        Get
            Return ResourceManager.GetString("str17212", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17213() As String
        Get
            Return ResourceManager.GetString("str17213", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17214() As String
        Get
            Return ResourceManager.GetString("str17214", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17215() As String
        Get
            Return ResourceManager.GetString("str17215", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17216() As String
        Get
            Return ResourceManager.GetString("str17216", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17217() As String
        Get
            Return ResourceManager.GetString("str17217", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17218() As String
        Get
            Return ResourceManager.GetString("str17218", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17219() As String
        Get
            Return ResourceManager.GetString("str17219", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17220() As String
        Get
            Return ResourceManager.GetString("str17220", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17221() As String
        Get
            Return ResourceManager.GetString("str17221", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17222() As String
        Get
            Return ResourceManager.GetString("str17222", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17223() As String
        Get
            Return ResourceManager.GetString("str17223", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17224() As String
        Get
            Return ResourceManager.GetString("str17224", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17225() As String
        Get
            Return ResourceManager.GetString("str17225", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17250() As String
        Get
            Return ResourceManager.GetString("str17250", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17251() As String
        Get
            Return ResourceManager.GetString("str17251", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17252() As String
        Get
            Return ResourceManager.GetString("str17252", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17253() As String
        Get
            Return ResourceManager.GetString("str17253", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17254() As String
        Get
            Return ResourceManager.GetString("str17254", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17255() As String
        Get
            Return ResourceManager.GetString("str17255", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17256() As String
        Get
            Return ResourceManager.GetString("str17256", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17257() As String
        Get
            Return ResourceManager.GetString("str17257", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17258() As String
        Get
            Return ResourceManager.GetString("str17258", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17259() As String
        Get
            Return ResourceManager.GetString("str17259", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17260() As String
        Get
            Return ResourceManager.GetString("str17260", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17261() As String
        Get
            Return ResourceManager.GetString("str17261", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17262() As String
        Get
            Return ResourceManager.GetString("str17262", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17263() As String
        Get
            Return ResourceManager.GetString("str17263", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17264() As String
        Get
            Return ResourceManager.GetString("str17264", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17265() As String
        Get
            Return ResourceManager.GetString("str17265", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17266() As String
        Get
            Return ResourceManager.GetString("str17266", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17267() As String
        Get
            Return ResourceManager.GetString("str17267", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17268() As String
        Get
            Return ResourceManager.GetString("str17268", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17269() As String
        Get
            Return ResourceManager.GetString("str17269", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17270() As String
        Get
            Return ResourceManager.GetString("str17270", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17271() As String
        Get
            Return ResourceManager.GetString("str17271", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17272() As String
        Get
            Return ResourceManager.GetString("str17272", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17273() As String
        Get
            Return ResourceManager.GetString("str17273", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17274() As String
        Get
            Return ResourceManager.GetString("str17274", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17275() As String
        Get
            Return ResourceManager.GetString("str17275", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17276() As String
        Get
            Return ResourceManager.GetString("str17276", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17277() As String
        Get
            Return ResourceManager.GetString("str17277", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17278() As String
        Get
            Return ResourceManager.GetString("str17278", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17279() As String
        Get
            Return ResourceManager.GetString("str17279", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17280() As String
        Get
            Return ResourceManager.GetString("str17280", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17281() As String
        Get
            Return ResourceManager.GetString("str17281", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17282() As String
        Get
            Return ResourceManager.GetString("str17282", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17283() As String
        Get
            Return ResourceManager.GetString("str17283", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17284() As String
        Get
            Return ResourceManager.GetString("str17284", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17285() As String
        Get
            Return ResourceManager.GetString("str17285", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17286() As String
        Get
            Return ResourceManager.GetString("str17286", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17287() As String
        Get
            Return ResourceManager.GetString("str17287", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17288() As String
        Get
            Return ResourceManager.GetString("str17288", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17289() As String
        Get
            Return ResourceManager.GetString("str17289", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17290() As String
        Get
            Return ResourceManager.GetString("str17290", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17291() As String
        Get
            Return ResourceManager.GetString("str17291", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17292() As String
        Get
            Return ResourceManager.GetString("str17292", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17293() As String
        Get
            Return ResourceManager.GetString("str17293", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17294() As String
        Get
            Return ResourceManager.GetString("str17294", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17295() As String
        Get
            Return ResourceManager.GetString("str17295", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17296() As String
        Get
            Return ResourceManager.GetString("str17296", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17297() As String
        Get
            Return ResourceManager.GetString("str17297", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17298() As String
        Get
            Return ResourceManager.GetString("str17298", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17299() As String
        Get
            Return ResourceManager.GetString("str17299", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str173() As String
        Get
            Return ResourceManager.GetString("str173", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17300() As String
        Get
            Return ResourceManager.GetString("str17300", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17301() As String
        Get
            Return ResourceManager.GetString("str17301", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17302() As String
        Get
            Return ResourceManager.GetString("str17302", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17303() As String
        Get
            Return ResourceManager.GetString("str17303", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17304() As String
        Get
            Return ResourceManager.GetString("str17304", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17305() As String
        Get
            Return ResourceManager.GetString("str17305", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17306() As String
        Get
            Return ResourceManager.GetString("str17306", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17307() As String
        Get
            Return ResourceManager.GetString("str17307", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17308() As String
        Get
            Return ResourceManager.GetString("str17308", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17309() As String
        Get
            Return ResourceManager.GetString("str17309", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17310() As String
        Get
            Return ResourceManager.GetString("str17310", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17311() As String
        Get
            Return ResourceManager.GetString("str17311", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17312() As String
        Get
            Return ResourceManager.GetString("str17312", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str17313() As String
        Get
            Return ResourceManager.GetString("str17313", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str174() As String
        Get
            Return ResourceManager.GetString("str174", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str175() As String
        Get
            Return ResourceManager.GetString("str175", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str176() As String
        Get
            Return ResourceManager.GetString("str176", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str177() As String
        Get
            Return ResourceManager.GetString("str177", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str178() As String
        Get
            Return ResourceManager.GetString("str178", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str179() As String
        Get
            Return ResourceManager.GetString("str179", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18() As String
        Get
            Return ResourceManager.GetString("str18", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str180() As String
        Get
            Return ResourceManager.GetString("str180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18000() As String
        Get
            Return ResourceManager.GetString("str18000", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18001() As String
        Get
            Return ResourceManager.GetString("str18001", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18002() As String
        Get
            Return ResourceManager.GetString("str18002", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18003() As String
        Get
            Return ResourceManager.GetString("str18003", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18004() As String
        Get
            Return ResourceManager.GetString("str18004", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18005() As String
        Get
            Return ResourceManager.GetString("str18005", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18006() As String
        Get
            Return ResourceManager.GetString("str18006", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18007() As String
        Get
            Return ResourceManager.GetString("str18007", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18008() As String
        Get
            Return ResourceManager.GetString("str18008", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18009() As String
        Get
            Return ResourceManager.GetString("str18009", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18010() As String
        Get
            Return ResourceManager.GetString("str18010", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18011() As String
        Get
            Return ResourceManager.GetString("str18011", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18012() As String
        Get
            Return ResourceManager.GetString("str18012", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18013() As String
        Get
            Return ResourceManager.GetString("str18013", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18014() As String
        Get
            Return ResourceManager.GetString("str18014", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18015() As String
        Get
            Return ResourceManager.GetString("str18015", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18016() As String
        Get
            Return ResourceManager.GetString("str18016", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18017() As String
        Get
            Return ResourceManager.GetString("str18017", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18018() As String
        Get
            Return ResourceManager.GetString("str18018", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18019() As String
        Get
            Return ResourceManager.GetString("str18019", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18020() As String
        Get
            Return ResourceManager.GetString("str18020", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18021() As String
        Get
            Return ResourceManager.GetString("str18021", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18022() As String
        Get
            Return ResourceManager.GetString("str18022", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18023() As String
        Get
            Return ResourceManager.GetString("str18023", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18024() As String
        Get
            Return ResourceManager.GetString("str18024", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18025() As String
        Get
            Return ResourceManager.GetString("str18025", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18026() As String
        Get
            Return ResourceManager.GetString("str18026", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18027() As String
        Get
            Return ResourceManager.GetString("str18027", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18028() As String
        Get
            Return ResourceManager.GetString("str18028", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18029() As String
        Get
            Return ResourceManager.GetString("str18029", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18030() As String
        Get
            Return ResourceManager.GetString("str18030", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18031() As String
        Get
            Return ResourceManager.GetString("str18031", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18032() As String
        Get
            Return ResourceManager.GetString("str18032", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18033() As String
        Get
            Return ResourceManager.GetString("str18033", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18034() As String
        Get
            Return ResourceManager.GetString("str18034", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18035() As String
        Get
            Return ResourceManager.GetString("str18035", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18050() As String
        Get
            Return ResourceManager.GetString("str18050", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18051() As String
        Get
            Return ResourceManager.GetString("str18051", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18052() As String
        Get
            Return ResourceManager.GetString("str18052", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18053() As String
        Get
            Return ResourceManager.GetString("str18053", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18054() As String
        Get
            Return ResourceManager.GetString("str18054", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18055() As String
        Get
            Return ResourceManager.GetString("str18055", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18056() As String
        Get
            Return ResourceManager.GetString("str18056", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18057() As String
        Get
            Return ResourceManager.GetString("str18057", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18058() As String
        Get
            Return ResourceManager.GetString("str18058", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18059() As String
        Get
            Return ResourceManager.GetString("str18059", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18060() As String
        Get
            Return ResourceManager.GetString("str18060", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18061() As String
        Get
            Return ResourceManager.GetString("str18061", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18062() As String
        Get
            Return ResourceManager.GetString("str18062", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18070() As String
        Get
            Return ResourceManager.GetString("str18070", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18071() As String
        Get
            Return ResourceManager.GetString("str18071", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18072() As String
        Get
            Return ResourceManager.GetString("str18072", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18073() As String
        Get
            Return ResourceManager.GetString("str18073", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18074() As String
        Get
            Return ResourceManager.GetString("str18074", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18075() As String
        Get
            Return ResourceManager.GetString("str18075", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18076() As String
        Get
            Return ResourceManager.GetString("str18076", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18077() As String
        Get
            Return ResourceManager.GetString("str18077", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18078() As String
        Get
            Return ResourceManager.GetString("str18078", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18079() As String
        Get
            Return ResourceManager.GetString("str18079", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18080() As String
        Get
            Return ResourceManager.GetString("str18080", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18081() As String
        Get
            Return ResourceManager.GetString("str18081", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18082() As String
        Get
            Return ResourceManager.GetString("str18082", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18083() As String
        Get
            Return ResourceManager.GetString("str18083", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18084() As String
        Get
            Return ResourceManager.GetString("str18084", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18085() As String
        Get
            Return ResourceManager.GetString("str18085", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18086() As String
        Get
            Return ResourceManager.GetString("str18086", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18087() As String
        Get
            Return ResourceManager.GetString("str18087", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18088() As String
        Get
            Return ResourceManager.GetString("str18088", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18089() As String
        Get
            Return ResourceManager.GetString("str18089", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str181() As String
        Get
            Return ResourceManager.GetString("str181", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18100() As String
        Get
            Return ResourceManager.GetString("str18100", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18101() As String
        Get
            Return ResourceManager.GetString("str18101", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18102() As String
        Get
            Return ResourceManager.GetString("str18102", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18103() As String
        Get
            Return ResourceManager.GetString("str18103", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18104() As String
        Get
            Return ResourceManager.GetString("str18104", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18105() As String
        Get
            Return ResourceManager.GetString("str18105", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18106() As String
        Get
            Return ResourceManager.GetString("str18106", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18107() As String
        Get
            Return ResourceManager.GetString("str18107", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18108() As String
        Get
            Return ResourceManager.GetString("str18108", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18109() As String
        Get
            Return ResourceManager.GetString("str18109", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18110() As String
        Get
            Return ResourceManager.GetString("str18110", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18111() As String
        Get
            Return ResourceManager.GetString("str18111", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18112() As String
        Get
            Return ResourceManager.GetString("str18112", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18113() As String
        Get
            Return ResourceManager.GetString("str18113", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18114() As String
        Get
            Return ResourceManager.GetString("str18114", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18115() As String
        Get
            Return ResourceManager.GetString("str18115", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18116() As String
        Get
            Return ResourceManager.GetString("str18116", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18117() As String
        Get
            Return ResourceManager.GetString("str18117", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18118() As String
        Get
            Return ResourceManager.GetString("str18118", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18119() As String
        Get
            Return ResourceManager.GetString("str18119", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18120() As String
        Get
            Return ResourceManager.GetString("str18120", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18121() As String
        Get
            Return ResourceManager.GetString("str18121", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18122() As String
        Get
            Return ResourceManager.GetString("str18122", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18123() As String
        Get
            Return ResourceManager.GetString("str18123", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18124() As String
        Get
            Return ResourceManager.GetString("str18124", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18125() As String
        Get
            Return ResourceManager.GetString("str18125", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18126() As String
        Get
            Return ResourceManager.GetString("str18126", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18127() As String
        Get
            Return ResourceManager.GetString("str18127", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18128() As String
        Get
            Return ResourceManager.GetString("str18128", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18129() As String
        Get
            Return ResourceManager.GetString("str18129", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18130() As String
        Get
            Return ResourceManager.GetString("str18130", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18131() As String
        Get
            Return ResourceManager.GetString("str18131", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18132() As String
        Get
            Return ResourceManager.GetString("str18132", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18133() As String
        Get
            Return ResourceManager.GetString("str18133", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18134() As String
        Get
            Return ResourceManager.GetString("str18134", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18135() As String
        Get
            Return ResourceManager.GetString("str18135", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18136() As String
        Get
            Return ResourceManager.GetString("str18136", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18137() As String
        Get
            Return ResourceManager.GetString("str18137", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18138() As String
        Get
            Return ResourceManager.GetString("str18138", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18139() As String
        Get
            Return ResourceManager.GetString("str18139", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18140() As String
        Get
            Return ResourceManager.GetString("str18140", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18141() As String
        Get
            Return ResourceManager.GetString("str18141", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18142() As String
        Get
            Return ResourceManager.GetString("str18142", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18143() As String
        Get
            Return ResourceManager.GetString("str18143", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18144() As String
        Get
            Return ResourceManager.GetString("str18144", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18145() As String
        Get
            Return ResourceManager.GetString("str18145", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18146() As String
        Get
            Return ResourceManager.GetString("str18146", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18147() As String
        Get
            Return ResourceManager.GetString("str18147", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18148() As String
        Get
            Return ResourceManager.GetString("str18148", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18149() As String
        Get
            Return ResourceManager.GetString("str18149", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18150() As String
        Get
            Return ResourceManager.GetString("str18150", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18151() As String
        Get
            Return ResourceManager.GetString("str18151", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18152() As String
        Get
            Return ResourceManager.GetString("str18152", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18153() As String
        Get
            Return ResourceManager.GetString("str18153", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18154() As String
        Get
            Return ResourceManager.GetString("str18154", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18155() As String
        Get
            Return ResourceManager.GetString("str18155", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18156() As String
        Get
            Return ResourceManager.GetString("str18156", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18157() As String
        Get
            Return ResourceManager.GetString("str18157", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18158() As String
        Get
            Return ResourceManager.GetString("str18158", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18159() As String
        Get
            Return ResourceManager.GetString("str18159", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18160() As String
        Get
            Return ResourceManager.GetString("str18160", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18161() As String
        Get
            Return ResourceManager.GetString("str18161", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18162() As String
        Get
            Return ResourceManager.GetString("str18162", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18163() As String
        Get
            Return ResourceManager.GetString("str18163", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18164() As String
        Get
            Return ResourceManager.GetString("str18164", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18165() As String
        Get
            Return ResourceManager.GetString("str18165", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18166() As String
        Get
            Return ResourceManager.GetString("str18166", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18167() As String
        Get
            Return ResourceManager.GetString("str18167", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18168() As String
        Get
            Return ResourceManager.GetString("str18168", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18169() As String
        Get
            Return ResourceManager.GetString("str18169", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18170() As String
        Get
            Return ResourceManager.GetString("str18170", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18171() As String
        Get
            Return ResourceManager.GetString("str18171", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18172() As String
        Get
            Return ResourceManager.GetString("str18172", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18173() As String
        Get
            Return ResourceManager.GetString("str18173", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18174() As String
        Get
            Return ResourceManager.GetString("str18174", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18175() As String
        Get
            Return ResourceManager.GetString("str18175", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18176() As String
        Get
            Return ResourceManager.GetString("str18176", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18177() As String
        Get
            Return ResourceManager.GetString("str18177", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18178() As String
        Get
            Return ResourceManager.GetString("str18178", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18179() As String
        Get
            Return ResourceManager.GetString("str18179", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18180() As String
        Get
            Return ResourceManager.GetString("str18180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18181() As String
        Get
            Return ResourceManager.GetString("str18181", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18182() As String
        Get
            Return ResourceManager.GetString("str18182", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18183() As String
        Get
            Return ResourceManager.GetString("str18183", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18184() As String
        Get
            Return ResourceManager.GetString("str18184", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18185() As String
        Get
            Return ResourceManager.GetString("str18185", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str182() As String
        Get
            Return ResourceManager.GetString("str182", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18200() As String
        Get
            Return ResourceManager.GetString("str18200", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18201() As String
        Get
            Return ResourceManager.GetString("str18201", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str18202() As String
        Get
            Return ResourceManager.GetString("str18202", resourceCulture)
        End Get
    End Property
End Class
