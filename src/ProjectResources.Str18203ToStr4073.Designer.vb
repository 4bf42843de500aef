Partial Friend Class ProjectResources

    Friend Shared ReadOnly Property str18203() As String
        Get
            Return ResourceManager.GetString("str18203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18204() As String
        Get
            Return ResourceManager.GetString("str18204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18205() As String
        Get
            Return ResourceManager.GetString("str18205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18206() As String
        Get
            Return ResourceManager.GetString("str18206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18207() As String
        Get
            Return ResourceManager.GetString("str18207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18208() As String
        Get
            Return ResourceManager.GetString("str18208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18209() As String
        Get
            Return ResourceManager.GetString("str18209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18210() As String
        Get
            Return ResourceManager.GetString("str18210", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18211() As String
        Get
            Return ResourceManager.GetString("str18211", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18212() As String
        Get
            Return ResourceManager.GetString("str18212", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18213() As String
        Get
            Return ResourceManager.GetString("str18213", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18214() As String
        Get
            Return ResourceManager.GetString("str18214", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18215() As String
        Get
            Return ResourceManager.GetString("str18215", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18216() As String
        Get
            Return ResourceManager.GetString("str18216", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18217() As String
        Get
            Return ResourceManager.GetString("str18217", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18218() As String
        Get
            Return ResourceManager.GetString("str18218", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18219() As String
        Get
            Return ResourceManager.GetString("str18219", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18220() As String
        Get
            Return ResourceManager.GetString("str18220", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18221() As String
        Get
            Return ResourceManager.GetString("str18221", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18222() As String
        Get
            Return ResourceManager.GetString("str18222", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18223() As String
        Get
            Return ResourceManager.GetString("str18223", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18224() As String
        Get
            Return ResourceManager.GetString("str18224", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18225() As String
        Get
            Return ResourceManager.GetString("str18225", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18250() As String
        Get
            Return ResourceManager.GetString("str18250", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18251() As String
        Get
            Return ResourceManager.GetString("str18251", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18252() As String
        Get
            Return ResourceManager.GetString("str18252", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18253() As String
        Get
            Return ResourceManager.GetString("str18253", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18254() As String
        Get
            Return ResourceManager.GetString("str18254", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18255() As String
        Get
            Return ResourceManager.GetString("str18255", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18256() As String
        Get
            Return ResourceManager.GetString("str18256", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18257() As String
        Get
            Return ResourceManager.GetString("str18257", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18258() As String
        Get
            Return ResourceManager.GetString("str18258", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18259() As String
        Get
            Return ResourceManager.GetString("str18259", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18260() As String
        Get
            Return ResourceManager.GetString("str18260", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18261() As String
        Get
            Return ResourceManager.GetString("str18261", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18262() As String
        Get
            Return ResourceManager.GetString("str18262", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18263() As String
        Get
            Return ResourceManager.GetString("str18263", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18264() As String
        Get
            Return ResourceManager.GetString("str18264", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18265() As String
        Get
            Return ResourceManager.GetString("str18265", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18266() As String
        Get
            Return ResourceManager.GetString("str18266", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18267() As String
        Get
            Return ResourceManager.GetString("str18267", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18268() As String
        Get
            Return ResourceManager.GetString("str18268", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18269() As String
        Get
            Return ResourceManager.GetString("str18269", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18270() As String
        Get
            Return ResourceManager.GetString("str18270", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18271() As String
        Get
            Return ResourceManager.GetString("str18271", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18272() As String
        Get
            Return ResourceManager.GetString("str18272", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18273() As String
        Get
            Return ResourceManager.GetString("str18273", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18274() As String
        Get
            Return ResourceManager.GetString("str18274", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18275() As String
        Get
            Return ResourceManager.GetString("str18275", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18276() As String
        Get
            Return ResourceManager.GetString("str18276", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18277() As String
        Get
            Return ResourceManager.GetString("str18277", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18278() As String
        Get
            Return ResourceManager.GetString("str18278", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18279() As String
        Get
            Return ResourceManager.GetString("str18279", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18280() As String
        Get
            Return ResourceManager.GetString("str18280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18281() As String
        Get
            Return ResourceManager.GetString("str18281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18282() As String
        Get
            Return ResourceManager.GetString("str18282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18283() As String
        Get
            Return ResourceManager.GetString("str18283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18284() As String
        Get
            Return ResourceManager.GetString("str18284", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18285() As String
        Get
            Return ResourceManager.GetString("str18285", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18286() As String
        Get
            Return ResourceManager.GetString("str18286", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18287() As String
        Get
            Return ResourceManager.GetString("str18287", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18288() As String
        Get
            Return ResourceManager.GetString("str18288", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18289() As String
        Get
            Return ResourceManager.GetString("str18289", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18290() As String
        Get
            Return ResourceManager.GetString("str18290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18291() As String
        Get
            Return ResourceManager.GetString("str18291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18292() As String
        Get
            Return ResourceManager.GetString("str18292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18293() As String
        Get
            Return ResourceManager.GetString("str18293", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18294() As String
        Get
            Return ResourceManager.GetString("str18294", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18295() As String
        Get
            Return ResourceManager.GetString("str18295", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18296() As String
        Get
            Return ResourceManager.GetString("str18296", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18297() As String
        Get
            Return ResourceManager.GetString("str18297", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18298() As String
        Get
            Return ResourceManager.GetString("str18298", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18299() As String
        Get
            Return ResourceManager.GetString("str18299", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str183() As String
        Get
            Return ResourceManager.GetString("str183", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18300() As String
        Get
            Return ResourceManager.GetString("str18300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18301() As String
        Get
            Return ResourceManager.GetString("str18301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18302() As String
        Get
            Return ResourceManager.GetString("str18302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18303() As String
        Get
            Return ResourceManager.GetString("str18303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18304() As String
        Get
            Return ResourceManager.GetString("str18304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18305() As String
        Get
            Return ResourceManager.GetString("str18305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18306() As String
        Get
            Return ResourceManager.GetString("str18306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18307() As String
        Get
            Return ResourceManager.GetString("str18307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18308() As String
        Get
            Return ResourceManager.GetString("str18308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18309() As String
        Get
            Return ResourceManager.GetString("str18309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18310() As String
        Get
            Return ResourceManager.GetString("str18310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18311() As String
        Get
            Return ResourceManager.GetString("str18311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18312() As String
        Get
            Return ResourceManager.GetString("str18312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str18313() As String
        Get
            Return ResourceManager.GetString("str18313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str184() As String
        Get
            Return ResourceManager.GetString("str184", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str19() As String
        Get
            Return ResourceManager.GetString("str19", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str2() As String
        Get
            Return ResourceManager.GetString("str2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str20() As String
        Get
            Return ResourceManager.GetString("str20", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str200() As String
        Get
            Return ResourceManager.GetString("str200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str201() As String
        Get
            Return ResourceManager.GetString("str201", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str202() As String
        Get
            Return ResourceManager.GetString("str202", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str203() As String
        Get
            Return ResourceManager.GetString("str203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str204() As String
        Get
            Return ResourceManager.GetString("str204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str205() As String
        Get
            Return ResourceManager.GetString("str205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str206() As String
        Get
            Return ResourceManager.GetString("str206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str207() As String
        Get
            Return ResourceManager.GetString("str207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str208() As String
        Get
            Return ResourceManager.GetString("str208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str209() As String
        Get
            Return ResourceManager.GetString("str209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str21() As String
        Get
            Return ResourceManager.GetString("str21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str210() As String
        Get
            Return ResourceManager.GetString("str210", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str211() As String
        Get
            Return ResourceManager.GetString("str211", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str212() As String
        Get
            Return ResourceManager.GetString("str212", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str213() As String
        Get
            Return ResourceManager.GetString("str213", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str214() As String
        Get
            Return ResourceManager.GetString("str214", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str215() As String
        Get
            Return ResourceManager.GetString("str215", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str216() As String
        Get
            Return ResourceManager.GetString("str216", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str217() As String
        Get
            Return ResourceManager.GetString("str217", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str218() As String
        Get
            Return ResourceManager.GetString("str218", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str219() As String
        Get
            Return ResourceManager.GetString("str219", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str22() As String
        Get
            Return ResourceManager.GetString("str22", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str220() As String
        Get
            Return ResourceManager.GetString("str220", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str221() As String
        Get
            Return ResourceManager.GetString("str221", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str222() As String
        Get
            Return ResourceManager.GetString("str222", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str223() As String
        Get
            Return ResourceManager.GetString("str223", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str224() As String
        Get
            Return ResourceManager.GetString("str224", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str225() As String
        Get
            Return ResourceManager.GetString("str225", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str23() As String
        Get
            Return ResourceManager.GetString("str23", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str24() As String
        Get
            Return ResourceManager.GetString("str24", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str25() As String
        Get
            Return ResourceManager.GetString("str25", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str250() As String
        Get
            Return ResourceManager.GetString("str250", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str251() As String
        Get
            Return ResourceManager.GetString("str251", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str252() As String
        Get
            Return ResourceManager.GetString("str252", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str253() As String
        Get
            Return ResourceManager.GetString("str253", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str254() As String
        Get
            Return ResourceManager.GetString("str254", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str255() As String
        Get
            Return ResourceManager.GetString("str255", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str256() As String
        Get
            Return ResourceManager.GetString("str256", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str257() As String
        Get
            Return ResourceManager.GetString("str257", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str258() As String
        Get
            Return ResourceManager.GetString("str258", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str259() As String
        Get
            Return ResourceManager.GetString("str259", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str26() As String
        Get
            Return ResourceManager.GetString("str26", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str260() As String
        Get
            Return ResourceManager.GetString("str260", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str261() As String
        Get
            Return ResourceManager.GetString("str261", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str262() As String
        Get
            Return ResourceManager.GetString("str262", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str263() As String
        Get
            Return ResourceManager.GetString("str263", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str264() As String
        Get
            Return ResourceManager.GetString("str264", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str265() As String
        Get
            Return ResourceManager.GetString("str265", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str266() As String
        Get
            Return ResourceManager.GetString("str266", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str267() As String
        Get
            Return ResourceManager.GetString("str267", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str268() As String
        Get
            Return ResourceManager.GetString("str268", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str269() As String
        Get
            Return ResourceManager.GetString("str269", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str27() As String
        Get
            Return ResourceManager.GetString("str27", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str270() As String
        Get
            Return ResourceManager.GetString("str270", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str271() As String
        Get
            Return ResourceManager.GetString("str271", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str272() As String
        Get
            Return ResourceManager.GetString("str272", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str273() As String
        Get
            Return ResourceManager.GetString("str273", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str274() As String
        Get
            Return ResourceManager.GetString("str274", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str275() As String
        Get
            Return ResourceManager.GetString("str275", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str276() As String
        Get
            Return ResourceManager.GetString("str276", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str277() As String
        Get
            Return ResourceManager.GetString("str277", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str278() As String
        Get
            Return ResourceManager.GetString("str278", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str279() As String
        Get
            Return ResourceManager.GetString("str279", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str28() As String
        Get
            Return ResourceManager.GetString("str28", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str280() As String
        Get
            Return ResourceManager.GetString("str280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str281() As String
        Get
            Return ResourceManager.GetString("str281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str282() As String
        Get
            Return ResourceManager.GetString("str282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str283() As String
        Get
            Return ResourceManager.GetString("str283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str284() As String
        Get
            Return ResourceManager.GetString("str284", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str285() As String
        Get
            Return ResourceManager.GetString("str285", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str286() As String
        Get
            Return ResourceManager.GetString("str286", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str287() As String
        Get
            Return ResourceManager.GetString("str287", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str288() As String
        Get
            Return ResourceManager.GetString("str288", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str289() As String
        Get
            Return ResourceManager.GetString("str289", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str29() As String
        Get
            Return ResourceManager.GetString("str29", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str290() As String
        Get
            Return ResourceManager.GetString("str290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str291() As String
        Get
            Return ResourceManager.GetString("str291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str292() As String
        Get
            Return ResourceManager.GetString("str292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str293() As String
        Get
            Return ResourceManager.GetString("str293", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str294() As String
        Get
            Return ResourceManager.GetString("str294", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str295() As String
        Get
            Return ResourceManager.GetString("str295", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str296() As String
        Get
            Return ResourceManager.GetString("str296", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str297() As String
        Get
            Return ResourceManager.GetString("str297", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str298() As String
        Get
            Return ResourceManager.GetString("str298", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str299() As String
        Get
            Return ResourceManager.GetString("str299", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str3() As String
        Get
            Return ResourceManager.GetString("str3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str30() As String
        Get
            Return ResourceManager.GetString("str30", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str300() As String
        Get
            Return ResourceManager.GetString("str300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str301() As String
        Get
            Return ResourceManager.GetString("str301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str302() As String
        Get
            Return ResourceManager.GetString("str302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str303() As String
        Get
            Return ResourceManager.GetString("str303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str304() As String
        Get
            Return ResourceManager.GetString("str304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str305() As String
        Get
            Return ResourceManager.GetString("str305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str306() As String
        Get
            Return ResourceManager.GetString("str306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str307() As String
        Get
            Return ResourceManager.GetString("str307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str308() As String
        Get
            Return ResourceManager.GetString("str308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str309() As String
        Get
            Return ResourceManager.GetString("str309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str31() As String
        Get
            Return ResourceManager.GetString("str31", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str310() As String
        Get
            Return ResourceManager.GetString("str310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str311() As String
        Get
            Return ResourceManager.GetString("str311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str312() As String
        Get
            Return ResourceManager.GetString("str312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str313() As String
        Get
            Return ResourceManager.GetString("str313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str32() As String
        Get
            Return ResourceManager.GetString("str32", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str33() As String
        Get
            Return ResourceManager.GetString("str33", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str34() As String
        Get
            Return ResourceManager.GetString("str34", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str35() As String
        Get
            Return ResourceManager.GetString("str35", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4() As String
        Get
            Return ResourceManager.GetString("str4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4000() As String
        Get
            Return ResourceManager.GetString("str4000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4001() As String
        Get
            Return ResourceManager.GetString("str4001", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4002() As String
        Get
            Return ResourceManager.GetString("str4002", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4003() As String
        Get
            Return ResourceManager.GetString("str4003", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4004() As String
        Get
            Return ResourceManager.GetString("str4004", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4005() As String
        Get
            Return ResourceManager.GetString("str4005", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4006() As String
        Get
            Return ResourceManager.GetString("str4006", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4007() As String
        Get
            Return ResourceManager.GetString("str4007", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4008() As String
        Get
            Return ResourceManager.GetString("str4008", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4009() As String
        Get
            Return ResourceManager.GetString("str4009", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4010() As String
        Get
            Return ResourceManager.GetString("str4010", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4011() As String
        Get
            Return ResourceManager.GetString("str4011", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4012() As String
        Get
            Return ResourceManager.GetString("str4012", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4013() As String
        Get
            Return ResourceManager.GetString("str4013", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4014() As String
        Get
            Return ResourceManager.GetString("str4014", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4015() As String
        Get
            Return ResourceManager.GetString("str4015", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4016() As String
        Get
            Return ResourceManager.GetString("str4016", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4017() As String
        Get
            Return ResourceManager.GetString("str4017", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4018() As String
        Get
            Return ResourceManager.GetString("str4018", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4019() As String
        Get
            Return ResourceManager.GetString("str4019", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4020() As String
        Get
            Return ResourceManager.GetString("str4020", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4021() As String
        Get
            Return ResourceManager.GetString("str4021", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4022() As String
        Get
            Return ResourceManager.GetString("str4022", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4023() As String
        Get
            Return ResourceManager.GetString("str4023", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4024() As String
        Get
            Return ResourceManager.GetString("str4024", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4025() As String
        Get
            Return ResourceManager.GetString("str4025", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4026() As String
        Get
            Return ResourceManager.GetString("str4026", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4027() As String
        Get
            Return ResourceManager.GetString("str4027", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4028() As String
        Get
            Return ResourceManager.GetString("str4028", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4029() As String
        Get
            Return ResourceManager.GetString("str4029", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4030() As String
        Get
            Return ResourceManager.GetString("str4030", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4031() As String
        Get
            Return ResourceManager.GetString("str4031", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4032() As String
        Get
            Return ResourceManager.GetString("str4032", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4033() As String
        Get
            Return ResourceManager.GetString("str4033", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4034() As String
        Get
            Return ResourceManager.GetString("str4034", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4035() As String
        Get
            Return ResourceManager.GetString("str4035", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4050() As String
        Get
            Return ResourceManager.GetString("str4050", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4051() As String
        Get
            Return ResourceManager.GetString("str4051", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4052() As String
        Get
            Return ResourceManager.GetString("str4052", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4053() As String
        Get
            Return ResourceManager.GetString("str4053", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4054() As String
        Get
            Return ResourceManager.GetString("str4054", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4055() As String
        Get
            Return ResourceManager.GetString("str4055", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4056() As String
        Get
            Return ResourceManager.GetString("str4056", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4057() As String
        Get
            Return ResourceManager.GetString("str4057", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4058() As String
        Get
            Return ResourceManager.GetString("str4058", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4059() As String
        Get
            Return ResourceManager.GetString("str4059", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4060() As String
        Get
            Return ResourceManager.GetString("str4060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4061() As String
        Get
            Return ResourceManager.GetString("str4061", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4062() As String
        Get
            Return ResourceManager.GetString("str4062", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4070() As String
        Get
            Return ResourceManager.GetString("str4070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4071() As String
        Get
            Return ResourceManager.GetString("str4071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4072() As String
        Get
            Return ResourceManager.GetString("str4072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str4073() As String
        Get
            Return ResourceManager.GetString("str4073", resourceCulture)
        End Get
    End Property

End Class
