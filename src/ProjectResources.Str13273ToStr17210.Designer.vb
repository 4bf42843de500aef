Partial Friend Class ProjectResources

    Friend Shared ReadOnly Property str13273() As String
        Get
            Return ResourceManager.GetString("str13273", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13274() As String
        Get
            Return ResourceManager.GetString("str13274", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13275() As String
        Get
            Return ResourceManager.GetString("str13275", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13276() As String
        Get
            Return ResourceManager.GetString("str13276", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13277() As String
        Get
            Return ResourceManager.GetString("str13277", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13278() As String
        Get
            Return ResourceManager.GetString("str13278", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13279() As String
        Get
            Return ResourceManager.GetString("str13279", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13280() As String
        Get
            Return ResourceManager.GetString("str13280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13281() As String
        Get
            Return ResourceManager.GetString("str13281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13282() As String
        Get
            Return ResourceManager.GetString("str13282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13283() As String
        Get
            Return ResourceManager.GetString("str13283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13284() As String
        Get
            Return ResourceManager.GetString("str13284", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13285() As String
        Get
            Return ResourceManager.GetString("str13285", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13286() As String
        Get
            Return ResourceManager.GetString("str13286", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13287() As String
        Get
            Return ResourceManager.GetString("str13287", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13288() As String
        Get
            Return ResourceManager.GetString("str13288", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13289() As String
        Get
            Return ResourceManager.GetString("str13289", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13290() As String
        Get
            Return ResourceManager.GetString("str13290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13291() As String
        Get
            Return ResourceManager.GetString("str13291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13292() As String
        Get
            Return ResourceManager.GetString("str13292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13293() As String
        Get
            Return ResourceManager.GetString("str13293", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13294() As String
        Get
            Return ResourceManager.GetString("str13294", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13295() As String
        Get
            Return ResourceManager.GetString("str13295", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13296() As String
        Get
            Return ResourceManager.GetString("str13296", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13297() As String
        Get
            Return ResourceManager.GetString("str13297", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13298() As String
        Get
            Return ResourceManager.GetString("str13298", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13299() As String
        Get
            Return ResourceManager.GetString("str13299", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str133() As String
        Get
            Return ResourceManager.GetString("str133", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13300() As String
        Get
            Return ResourceManager.GetString("str13300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13301() As String
        Get
            Return ResourceManager.GetString("str13301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13302() As String
        Get
            Return ResourceManager.GetString("str13302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13303() As String
        Get
            Return ResourceManager.GetString("str13303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13304() As String
        Get
            Return ResourceManager.GetString("str13304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13305() As String
        Get
            Return ResourceManager.GetString("str13305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13306() As String
        Get
            Return ResourceManager.GetString("str13306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13307() As String
        Get
            Return ResourceManager.GetString("str13307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13308() As String
        Get
            Return ResourceManager.GetString("str13308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13309() As String
        Get
            Return ResourceManager.GetString("str13309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13310() As String
        Get
            Return ResourceManager.GetString("str13310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13311() As String
        Get
            Return ResourceManager.GetString("str13311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13312() As String
        Get
            Return ResourceManager.GetString("str13312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str13313() As String
        Get
            Return ResourceManager.GetString("str13313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str134() As String
        Get
            Return ResourceManager.GetString("str134", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str135() As String
        Get
            Return ResourceManager.GetString("str135", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str136() As String
        Get
            Return ResourceManager.GetString("str136", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str137() As String
        Get
            Return ResourceManager.GetString("str137", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str138() As String
        Get
            Return ResourceManager.GetString("str138", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str139() As String
        Get
            Return ResourceManager.GetString("str139", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str14() As String
        Get
            Return ResourceManager.GetString("str14", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str140() As String
        Get
            Return ResourceManager.GetString("str140", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str141() As String
        Get
            Return ResourceManager.GetString("str141", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str142() As String
        Get
            Return ResourceManager.GetString("str142", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str143() As String
        Get
            Return ResourceManager.GetString("str143", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str144() As String
        Get
            Return ResourceManager.GetString("str144", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str145() As String
        Get
            Return ResourceManager.GetString("str145", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str146() As String
        Get
            Return ResourceManager.GetString("str146", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str147() As String
        Get
            Return ResourceManager.GetString("str147", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str148() As String
        Get
            Return ResourceManager.GetString("str148", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str149() As String
        Get
            Return ResourceManager.GetString("str149", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str15() As String
        Get
            Return ResourceManager.GetString("str15", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str150() As String
        Get
            Return ResourceManager.GetString("str150", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str151() As String
        Get
            Return ResourceManager.GetString("str151", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str152() As String
        Get
            Return ResourceManager.GetString("str152", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str153() As String
        Get
            Return ResourceManager.GetString("str153", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str154() As String
        Get
            Return ResourceManager.GetString("str154", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str155() As String
        Get
            Return ResourceManager.GetString("str155", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str156() As String
        Get
            Return ResourceManager.GetString("str156", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str157() As String
        Get
            Return ResourceManager.GetString("str157", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str158() As String
        Get
            Return ResourceManager.GetString("str158", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str159() As String
        Get
            Return ResourceManager.GetString("str159", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str16() As String
        Get
            Return ResourceManager.GetString("str16", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str160() As String
        Get
            Return ResourceManager.GetString("str160", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str161() As String
        Get
            Return ResourceManager.GetString("str161", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str162() As String
        Get
            Return ResourceManager.GetString("str162", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str163() As String
        Get
            Return ResourceManager.GetString("str163", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str164() As String
        Get
            Return ResourceManager.GetString("str164", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str165() As String
        Get
            Return ResourceManager.GetString("str165", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str166() As String
        Get
            Return ResourceManager.GetString("str166", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str167() As String
        Get
            Return ResourceManager.GetString("str167", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str168() As String
        Get
            Return ResourceManager.GetString("str168", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str169() As String
        Get
            Return ResourceManager.GetString("str169", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17() As String
        Get
            Return ResourceManager.GetString("str17", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str170() As String
        Get
            Return ResourceManager.GetString("str170", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17000() As String
        Get
            Return ResourceManager.GetString("str17000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17001() As String
        Get
            Return ResourceManager.GetString("str17001", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17002() As String
        Get
            Return ResourceManager.GetString("str17002", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17003() As String
        Get
            Return ResourceManager.GetString("str17003", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17004() As String
        Get
            Return ResourceManager.GetString("str17004", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17005() As String
        Get
            Return ResourceManager.GetString("str17005", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17006() As String
        Get
            Return ResourceManager.GetString("str17006", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17007() As String
        Get
            Return ResourceManager.GetString("str17007", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17008() As String
        Get
            Return ResourceManager.GetString("str17008", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17009() As String
        Get
            Return ResourceManager.GetString("str17009", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17010() As String
        Get
            Return ResourceManager.GetString("str17010", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17011() As String
        Get
            Return ResourceManager.GetString("str17011", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17012() As String
        Get
            Return ResourceManager.GetString("str17012", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17013() As String
        Get
            Return ResourceManager.GetString("str17013", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17014() As String
        Get
            Return ResourceManager.GetString("str17014", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17015() As String
        Get
            Return ResourceManager.GetString("str17015", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17016() As String
        Get
            Return ResourceManager.GetString("str17016", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17017() As String
        Get
            Return ResourceManager.GetString("str17017", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17018() As String
        Get
            Return ResourceManager.GetString("str17018", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17019() As String
        Get
            Return ResourceManager.GetString("str17019", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17020() As String
        Get
            Return ResourceManager.GetString("str17020", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17021() As String
        Get
            Return ResourceManager.GetString("str17021", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17022() As String
        Get
            Return ResourceManager.GetString("str17022", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17023() As String
        Get
            Return ResourceManager.GetString("str17023", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17024() As String
        Get
            Return ResourceManager.GetString("str17024", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17025() As String
        Get
            Return ResourceManager.GetString("str17025", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17026() As String
        Get
            Return ResourceManager.GetString("str17026", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17027() As String
        Get
            Return ResourceManager.GetString("str17027", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17028() As String
        Get
            Return ResourceManager.GetString("str17028", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17029() As String
        Get
            Return ResourceManager.GetString("str17029", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17030() As String
        Get
            Return ResourceManager.GetString("str17030", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17031() As String
        Get
            Return ResourceManager.GetString("str17031", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17032() As String
        Get
            Return ResourceManager.GetString("str17032", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17033() As String
        Get
            Return ResourceManager.GetString("str17033", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17034() As String
        Get
            Return ResourceManager.GetString("str17034", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17035() As String
        Get
            Return ResourceManager.GetString("str17035", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17050() As String
        Get
            Return ResourceManager.GetString("str17050", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17051() As String
        Get
            Return ResourceManager.GetString("str17051", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17052() As String
        Get
            Return ResourceManager.GetString("str17052", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17053() As String
        Get
            Return ResourceManager.GetString("str17053", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17054() As String
        Get
            Return ResourceManager.GetString("str17054", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17055() As String
        Get
            Return ResourceManager.GetString("str17055", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17056() As String
        Get
            Return ResourceManager.GetString("str17056", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17057() As String
        Get
            Return ResourceManager.GetString("str17057", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17058() As String
        Get
            Return ResourceManager.GetString("str17058", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17059() As String
        Get
            Return ResourceManager.GetString("str17059", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17060() As String
        Get
            Return ResourceManager.GetString("str17060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17061() As String
        Get
            Return ResourceManager.GetString("str17061", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17062() As String
        Get
            Return ResourceManager.GetString("str17062", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17070() As String
        Get
            Return ResourceManager.GetString("str17070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17071() As String
        Get
            Return ResourceManager.GetString("str17071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17072() As String
        Get
            Return ResourceManager.GetString("str17072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17073() As String
        Get
            Return ResourceManager.GetString("str17073", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17074() As String
        Get
            Return ResourceManager.GetString("str17074", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17075() As String
        Get
            Return ResourceManager.GetString("str17075", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17076() As String
        Get
            Return ResourceManager.GetString("str17076", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17077() As String
        Get
            Return ResourceManager.GetString("str17077", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17078() As String
        Get
            Return ResourceManager.GetString("str17078", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17079() As String
        Get
            Return ResourceManager.GetString("str17079", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17080() As String
        Get
            Return ResourceManager.GetString("str17080", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17081() As String
        Get
            Return ResourceManager.GetString("str17081", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17082() As String
        Get
            Return ResourceManager.GetString("str17082", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17083() As String
        Get
            Return ResourceManager.GetString("str17083", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17084() As String
        Get
            Return ResourceManager.GetString("str17084", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17085() As String
        Get
            Return ResourceManager.GetString("str17085", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17086() As String
        Get
            Return ResourceManager.GetString("str17086", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17087() As String
        Get
            Return ResourceManager.GetString("str17087", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17088() As String
        Get
            Return ResourceManager.GetString("str17088", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17089() As String
        Get
            Return ResourceManager.GetString("str17089", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str171() As String
        Get
            Return ResourceManager.GetString("str171", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17100() As String
        Get
            Return ResourceManager.GetString("str17100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17101() As String
        Get
            Return ResourceManager.GetString("str17101", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17102() As String
        Get
            Return ResourceManager.GetString("str17102", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17103() As String
        Get
            Return ResourceManager.GetString("str17103", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17104() As String
        Get
            Return ResourceManager.GetString("str17104", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17105() As String
        Get
            Return ResourceManager.GetString("str17105", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17106() As String
        Get
            Return ResourceManager.GetString("str17106", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17107() As String
        Get
            Return ResourceManager.GetString("str17107", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17108() As String
        Get
            Return ResourceManager.GetString("str17108", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17109() As String
        Get
            Return ResourceManager.GetString("str17109", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17110() As String
        Get
            Return ResourceManager.GetString("str17110", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17111() As String
        Get
            Return ResourceManager.GetString("str17111", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17112() As String
        Get
            Return ResourceManager.GetString("str17112", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17113() As String
        Get
            Return ResourceManager.GetString("str17113", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17114() As String
        Get
            Return ResourceManager.GetString("str17114", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17115() As String
        Get
            Return ResourceManager.GetString("str17115", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17116() As String
        Get
            Return ResourceManager.GetString("str17116", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17117() As String
        Get
            Return ResourceManager.GetString("str17117", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17118() As String
        Get
            Return ResourceManager.GetString("str17118", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17119() As String
        Get
            Return ResourceManager.GetString("str17119", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17120() As String
        Get
            Return ResourceManager.GetString("str17120", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17121() As String
        Get
            Return ResourceManager.GetString("str17121", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17122() As String
        Get
            Return ResourceManager.GetString("str17122", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17123() As String
        Get
            Return ResourceManager.GetString("str17123", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17124() As String
        Get
            Return ResourceManager.GetString("str17124", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17125() As String
        Get
            Return ResourceManager.GetString("str17125", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17126() As String
        Get
            Return ResourceManager.GetString("str17126", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17127() As String
        Get
            Return ResourceManager.GetString("str17127", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17128() As String
        Get
            Return ResourceManager.GetString("str17128", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17129() As String
        Get
            Return ResourceManager.GetString("str17129", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17130() As String
        Get
            Return ResourceManager.GetString("str17130", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17131() As String
        Get
            Return ResourceManager.GetString("str17131", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17132() As String
        Get
            Return ResourceManager.GetString("str17132", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17133() As String
        Get
            Return ResourceManager.GetString("str17133", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17134() As String
        Get
            Return ResourceManager.GetString("str17134", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17135() As String
        Get
            Return ResourceManager.GetString("str17135", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17136() As String
        Get
            Return ResourceManager.GetString("str17136", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17137() As String
        Get
            Return ResourceManager.GetString("str17137", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17138() As String
        Get
            Return ResourceManager.GetString("str17138", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17139() As String
        Get
            Return ResourceManager.GetString("str17139", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17140() As String
        Get
            Return ResourceManager.GetString("str17140", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17141() As String
        Get
            Return ResourceManager.GetString("str17141", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17142() As String
        Get
            Return ResourceManager.GetString("str17142", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17143() As String
        Get
            Return ResourceManager.GetString("str17143", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17144() As String
        Get
            Return ResourceManager.GetString("str17144", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17145() As String
        Get
            Return ResourceManager.GetString("str17145", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17146() As String
        Get
            Return ResourceManager.GetString("str17146", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17147() As String
        Get
            Return ResourceManager.GetString("str17147", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17148() As String
        Get
            Return ResourceManager.GetString("str17148", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17149() As String
        Get
            Return ResourceManager.GetString("str17149", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17150() As String
        Get
            Return ResourceManager.GetString("str17150", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17151() As String
        Get
            Return ResourceManager.GetString("str17151", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17152() As String
        Get
            Return ResourceManager.GetString("str17152", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17153() As String
        Get
            Return ResourceManager.GetString("str17153", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17154() As String
        Get
            Return ResourceManager.GetString("str17154", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17155() As String
        Get
            Return ResourceManager.GetString("str17155", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17156() As String
        Get
            Return ResourceManager.GetString("str17156", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17157() As String
        Get
            Return ResourceManager.GetString("str17157", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17158() As String
        Get
            Return ResourceManager.GetString("str17158", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17159() As String
        Get
            Return ResourceManager.GetString("str17159", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17160() As String
        Get
            Return ResourceManager.GetString("str17160", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17161() As String
        Get
            Return ResourceManager.GetString("str17161", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17162() As String
        Get
            Return ResourceManager.GetString("str17162", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17163() As String
        Get
            Return ResourceManager.GetString("str17163", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17164() As String
        Get
            Return ResourceManager.GetString("str17164", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17165() As String
        Get
            Return ResourceManager.GetString("str17165", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17166() As String
        Get
            Return ResourceManager.GetString("str17166", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17167() As String
        Get
            Return ResourceManager.GetString("str17167", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17168() As String
        Get
            Return ResourceManager.GetString("str17168", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17169() As String
        Get
            Return ResourceManager.GetString("str17169", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17170() As String
        Get
            Return ResourceManager.GetString("str17170", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17171() As String
        Get
            Return ResourceManager.GetString("str17171", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17172() As String
        Get
            Return ResourceManager.GetString("str17172", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17173() As String
        Get
            Return ResourceManager.GetString("str17173", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17174() As String
        Get
            Return ResourceManager.GetString("str17174", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17175() As String
        Get
            Return ResourceManager.GetString("str17175", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17176() As String
        Get
            Return ResourceManager.GetString("str17176", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17177() As String
        Get
            Return ResourceManager.GetString("str17177", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17178() As String
        Get
            Return ResourceManager.GetString("str17178", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17179() As String
        Get
            Return ResourceManager.GetString("str17179", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17180() As String
        Get
            Return ResourceManager.GetString("str17180", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17181() As String
        Get
            Return ResourceManager.GetString("str17181", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17182() As String
        Get
            Return ResourceManager.GetString("str17182", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17183() As String
        Get
            Return ResourceManager.GetString("str17183", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17184() As String
        Get
            Return ResourceManager.GetString("str17184", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str172() As String
        Get
            Return ResourceManager.GetString("str172", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17200() As String
        Get
            Return ResourceManager.GetString("str17200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17201() As String
        Get
            Return ResourceManager.GetString("str17201", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17202() As String
        Get
            Return ResourceManager.GetString("str17202", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17203() As String
        Get
            Return ResourceManager.GetString("str17203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17204() As String
        Get
            Return ResourceManager.GetString("str17204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17205() As String
        Get
            Return ResourceManager.GetString("str17205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17206() As String
        Get
            Return ResourceManager.GetString("str17206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17207() As String
        Get
            Return ResourceManager.GetString("str17207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17208() As String
        Get
            Return ResourceManager.GetString("str17208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17209() As String
        Get
            Return ResourceManager.GetString("str17209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str17210() As String
        Get
            Return ResourceManager.GetString("str17210", resourceCulture)
        End Get
    End Property

End Class
