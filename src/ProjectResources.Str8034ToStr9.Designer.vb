'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Friend Class ProjectResources

    Friend Shared ReadOnly Property str8034() As String
        Get
            Return ResourceManager.GetString("str8034", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8035() As String
        Get
            Return ResourceManager.GetString("str8035", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8050() As String
        Get
            Return ResourceManager.GetString("str8050", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8051() As String
        Get
            Return ResourceManager.GetString("str8051", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8052() As String
        Get
            Return ResourceManager.GetString("str8052", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8053() As String
        Get
            Return ResourceManager.GetString("str8053", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8054() As String
        Get
            Return ResourceManager.GetString("str8054", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8055() As String
        Get
            Return ResourceManager.GetString("str8055", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8056() As String
        Get
            Return ResourceManager.GetString("str8056", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8057() As String
        Get
            Return ResourceManager.GetString("str8057", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8058() As String
        Get
            Return ResourceManager.GetString("str8058", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8059() As String
        Get
            Return ResourceManager.GetString("str8059", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8060() As String
        Get
            Return ResourceManager.GetString("str8060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8061() As String
        Get
            Return ResourceManager.GetString("str8061", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8062() As String
        Get
            Return ResourceManager.GetString("str8062", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8070() As String
        Get
            Return ResourceManager.GetString("str8070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8071() As String
        Get
            Return ResourceManager.GetString("str8071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8072() As String
        Get
            Return ResourceManager.GetString("str8072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8073() As String
        Get
            Return ResourceManager.GetString("str8073", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8074() As String
        Get
            Return ResourceManager.GetString("str8074", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8075() As String
        Get
            Return ResourceManager.GetString("str8075", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8076() As String
        Get
            Return ResourceManager.GetString("str8076", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8077() As String
        Get
            Return ResourceManager.GetString("str8077", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8078() As String
        Get
            Return ResourceManager.GetString("str8078", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8079() As String
        Get
            Return ResourceManager.GetString("str8079", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8080() As String
        Get
            Return ResourceManager.GetString("str8080", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8081() As String
        Get
            Return ResourceManager.GetString("str8081", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8082() As String
        Get
            Return ResourceManager.GetString("str8082", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8083() As String
        Get
            Return ResourceManager.GetString("str8083", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8084() As String
        Get
            Return ResourceManager.GetString("str8084", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8085() As String
        Get
            Return ResourceManager.GetString("str8085", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8086() As String
        Get
            Return ResourceManager.GetString("str8086", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8087() As String
        Get
            Return ResourceManager.GetString("str8087", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8088() As String
        Get
            Return ResourceManager.GetString("str8088", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8089() As String
        Get
            Return ResourceManager.GetString("str8089", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str81() As String
        Get
            Return ResourceManager.GetString("str81", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8100() As String
        Get
            Return ResourceManager.GetString("str8100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8101() As String
        Get
            Return ResourceManager.GetString("str8101", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8102() As String
        Get
            Return ResourceManager.GetString("str8102", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8103() As String
        Get
            Return ResourceManager.GetString("str8103", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8104() As String
        Get
            Return ResourceManager.GetString("str8104", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8105() As String
        Get
            Return ResourceManager.GetString("str8105", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8106() As String
        Get
            Return ResourceManager.GetString("str8106", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8107() As String
        Get
            Return ResourceManager.GetString("str8107", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8108() As String
        Get
            Return ResourceManager.GetString("str8108", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8109() As String
        Get
            Return ResourceManager.GetString("str8109", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8110() As String
        Get
            Return ResourceManager.GetString("str8110", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8111() As String
        Get
            Return ResourceManager.GetString("str8111", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8112() As String
        Get
            Return ResourceManager.GetString("str8112", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8113() As String
        Get
            Return ResourceManager.GetString("str8113", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8114() As String
        Get
            Return ResourceManager.GetString("str8114", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8115() As String
        Get
            Return ResourceManager.GetString("str8115", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8116() As String
        Get
            Return ResourceManager.GetString("str8116", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8117() As String
        Get
            Return ResourceManager.GetString("str8117", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8118() As String
        Get
            Return ResourceManager.GetString("str8118", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8119() As String
        Get
            Return ResourceManager.GetString("str8119", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8120() As String
        Get
            Return ResourceManager.GetString("str8120", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8121() As String
        Get
            Return ResourceManager.GetString("str8121", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8122() As String
        Get
            Return ResourceManager.GetString("str8122", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8123() As String
        Get
            Return ResourceManager.GetString("str8123", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8124() As String
        Get
            Return ResourceManager.GetString("str8124", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8125() As String
        Get
            Return ResourceManager.GetString("str8125", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8126() As String
        Get
            Return ResourceManager.GetString("str8126", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8127() As String
        Get
            Return ResourceManager.GetString("str8127", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8128() As String
        Get
            Return ResourceManager.GetString("str8128", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8129() As String
        Get
            Return ResourceManager.GetString("str8129", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8130() As String
        Get
            Return ResourceManager.GetString("str8130", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8131() As String
        Get
            Return ResourceManager.GetString("str8131", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8132() As String
        Get
            Return ResourceManager.GetString("str8132", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8133() As String
        Get
            Return ResourceManager.GetString("str8133", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8134() As String
        Get
            Return ResourceManager.GetString("str8134", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8135() As String
        Get
            Return ResourceManager.GetString("str8135", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8136() As String
        Get
            Return ResourceManager.GetString("str8136", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8137() As String
        Get
            Return ResourceManager.GetString("str8137", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8138() As String
        Get
            Return ResourceManager.GetString("str8138", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8139() As String
        Get
            Return ResourceManager.GetString("str8139", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8140() As String
        Get
            Return ResourceManager.GetString("str8140", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8141() As String
        Get
            Return ResourceManager.GetString("str8141", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8142() As String
        Get
            Return ResourceManager.GetString("str8142", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8143() As String
        Get
            Return ResourceManager.GetString("str8143", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8144() As String
        Get
            Return ResourceManager.GetString("str8144", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8145() As String
        Get
            Return ResourceManager.GetString("str8145", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8146() As String
        Get
            Return ResourceManager.GetString("str8146", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8147() As String
        Get
            Return ResourceManager.GetString("str8147", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8148() As String
        Get
            Return ResourceManager.GetString("str8148", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8149() As String
        Get
            Return ResourceManager.GetString("str8149", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8150() As String
        Get
            Return ResourceManager.GetString("str8150", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8151() As String
        Get
            Return ResourceManager.GetString("str8151", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8152() As String
        Get
            Return ResourceManager.GetString("str8152", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8153() As String
        Get
            Return ResourceManager.GetString("str8153", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8154() As String
        Get
            Return ResourceManager.GetString("str8154", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8155() As String
        Get
            Return ResourceManager.GetString("str8155", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8156() As String
        Get
            Return ResourceManager.GetString("str8156", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8157() As String
        Get
            Return ResourceManager.GetString("str8157", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8158() As String
        Get
            Return ResourceManager.GetString("str8158", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8159() As String
        Get
            Return ResourceManager.GetString("str8159", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8160() As String
        Get
            Return ResourceManager.GetString("str8160", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8161() As String
        Get
            Return ResourceManager.GetString("str8161", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8162() As String
        Get
            Return ResourceManager.GetString("str8162", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8163() As String
        Get
            Return ResourceManager.GetString("str8163", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8164() As String
        Get
            Return ResourceManager.GetString("str8164", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8165() As String
        Get
            Return ResourceManager.GetString("str8165", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8166() As String
        Get
            Return ResourceManager.GetString("str8166", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8167() As String
        Get
            Return ResourceManager.GetString("str8167", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8168() As String
        Get
            Return ResourceManager.GetString("str8168", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8169() As String
        Get
            Return ResourceManager.GetString("str8169", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8170() As String
        Get
            Return ResourceManager.GetString("str8170", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8171() As String
        Get
            Return ResourceManager.GetString("str8171", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8172() As String
        Get
            Return ResourceManager.GetString("str8172", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8173() As String
        Get
            Return ResourceManager.GetString("str8173", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8174() As String
        Get
            Return ResourceManager.GetString("str8174", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8175() As String
        Get
            Return ResourceManager.GetString("str8175", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8176() As String
        Get
            Return ResourceManager.GetString("str8176", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8177() As String
        Get
            Return ResourceManager.GetString("str8177", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8178() As String
        Get
            Return ResourceManager.GetString("str8178", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8179() As String
        Get
            Return ResourceManager.GetString("str8179", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8180() As String
        Get
            Return ResourceManager.GetString("str8180", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8181() As String
        Get
            Return ResourceManager.GetString("str8181", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8182() As String
        Get
            Return ResourceManager.GetString("str8182", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8183() As String
        Get
            Return ResourceManager.GetString("str8183", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8184() As String
        Get
            Return ResourceManager.GetString("str8184", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str82() As String
        Get
            Return ResourceManager.GetString("str82", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8200() As String
        Get
            Return ResourceManager.GetString("str8200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8201() As String
        Get
            Return ResourceManager.GetString("str8201", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8202() As String
        Get
            Return ResourceManager.GetString("str8202", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8203() As String
        Get
            Return ResourceManager.GetString("str8203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8204() As String
        Get
            Return ResourceManager.GetString("str8204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8205() As String
        Get
            Return ResourceManager.GetString("str8205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8206() As String
        Get
            Return ResourceManager.GetString("str8206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8207() As String
        Get
            Return ResourceManager.GetString("str8207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8208() As String
        Get
            Return ResourceManager.GetString("str8208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8209() As String
        Get
            Return ResourceManager.GetString("str8209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8210() As String
        Get
            Return ResourceManager.GetString("str8210", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8211() As String
        Get
            Return ResourceManager.GetString("str8211", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8212() As String
        Get
            Return ResourceManager.GetString("str8212", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8213() As String
        Get
            Return ResourceManager.GetString("str8213", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8214() As String
        Get
            Return ResourceManager.GetString("str8214", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8215() As String
        Get
            Return ResourceManager.GetString("str8215", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8216() As String
        Get
            Return ResourceManager.GetString("str8216", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8217() As String
        Get
            Return ResourceManager.GetString("str8217", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8218() As String
        Get
            Return ResourceManager.GetString("str8218", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8219() As String
        Get
            Return ResourceManager.GetString("str8219", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8220() As String
        Get
            Return ResourceManager.GetString("str8220", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8221() As String
        Get
            Return ResourceManager.GetString("str8221", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8222() As String
        Get
            Return ResourceManager.GetString("str8222", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8223() As String
        Get
            Return ResourceManager.GetString("str8223", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8224() As String
        Get
            Return ResourceManager.GetString("str8224", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8225() As String
        Get
            Return ResourceManager.GetString("str8225", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8250() As String
        Get
            Return ResourceManager.GetString("str8250", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8251() As String
        Get
            Return ResourceManager.GetString("str8251", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8252() As String
        Get
            Return ResourceManager.GetString("str8252", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8253() As String
        Get
            Return ResourceManager.GetString("str8253", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8254() As String
        Get
            Return ResourceManager.GetString("str8254", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8255() As String
        Get
            Return ResourceManager.GetString("str8255", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8256() As String
        Get
            Return ResourceManager.GetString("str8256", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8257() As String
        Get
            Return ResourceManager.GetString("str8257", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8258() As String
        Get
            Return ResourceManager.GetString("str8258", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8259() As String
        Get
            Return ResourceManager.GetString("str8259", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8260() As String
        Get
            Return ResourceManager.GetString("str8260", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8261() As String
        Get
            Return ResourceManager.GetString("str8261", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8262() As String
        Get
            Return ResourceManager.GetString("str8262", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8263() As String
        Get
            Return ResourceManager.GetString("str8263", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8264() As String
        Get
            Return ResourceManager.GetString("str8264", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8265() As String
        Get
            Return ResourceManager.GetString("str8265", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8266() As String
        Get
            Return ResourceManager.GetString("str8266", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8267() As String
        Get
            Return ResourceManager.GetString("str8267", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8268() As String
        Get
            Return ResourceManager.GetString("str8268", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8269() As String
        Get
            Return ResourceManager.GetString("str8269", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8270() As String
        Get
            Return ResourceManager.GetString("str8270", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8271() As String
        Get
            Return ResourceManager.GetString("str8271", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8272() As String
        Get
            Return ResourceManager.GetString("str8272", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8273() As String
        Get
            Return ResourceManager.GetString("str8273", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8274() As String
        Get
            Return ResourceManager.GetString("str8274", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8275() As String
        Get
            Return ResourceManager.GetString("str8275", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8276() As String
        Get
            Return ResourceManager.GetString("str8276", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8277() As String
        Get
            Return ResourceManager.GetString("str8277", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8278() As String
        Get
            Return ResourceManager.GetString("str8278", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8279() As String
        Get
            Return ResourceManager.GetString("str8279", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8280() As String
        Get
            Return ResourceManager.GetString("str8280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8281() As String
        Get
            Return ResourceManager.GetString("str8281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8282() As String
        Get
            Return ResourceManager.GetString("str8282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8283() As String
        Get
            Return ResourceManager.GetString("str8283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8284() As String
        Get
            Return ResourceManager.GetString("str8284", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8285() As String
        Get
            Return ResourceManager.GetString("str8285", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8286() As String
        Get
            Return ResourceManager.GetString("str8286", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8287() As String
        Get
            Return ResourceManager.GetString("str8287", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8288() As String
        Get
            Return ResourceManager.GetString("str8288", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8289() As String
        Get
            Return ResourceManager.GetString("str8289", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8290() As String
        Get
            Return ResourceManager.GetString("str8290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8291() As String
        Get
            Return ResourceManager.GetString("str8291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8292() As String
        Get
            Return ResourceManager.GetString("str8292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8293() As String
        Get
            Return ResourceManager.GetString("str8293", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8294() As String
        Get
            Return ResourceManager.GetString("str8294", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8295() As String
        Get
            Return ResourceManager.GetString("str8295", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8296() As String
        Get
            Return ResourceManager.GetString("str8296", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8297() As String
        Get
            Return ResourceManager.GetString("str8297", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8298() As String
        Get
            Return ResourceManager.GetString("str8298", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8299() As String
        Get
            Return ResourceManager.GetString("str8299", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str83() As String
        Get
            Return ResourceManager.GetString("str83", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8300() As String
        Get
            Return ResourceManager.GetString("str8300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8301() As String
        Get
            Return ResourceManager.GetString("str8301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8302() As String
        Get
            Return ResourceManager.GetString("str8302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8303() As String
        Get
            Return ResourceManager.GetString("str8303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8304() As String
        Get
            Return ResourceManager.GetString("str8304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8305() As String
        Get
            Return ResourceManager.GetString("str8305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8306() As String
        Get
            Return ResourceManager.GetString("str8306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8307() As String
        Get
            Return ResourceManager.GetString("str8307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8308() As String
        Get
            Return ResourceManager.GetString("str8308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8309() As String
        Get
            Return ResourceManager.GetString("str8309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8310() As String
        Get
            Return ResourceManager.GetString("str8310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8311() As String
        Get
            Return ResourceManager.GetString("str8311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8312() As String
        Get
            Return ResourceManager.GetString("str8312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8313() As String
        Get
            Return ResourceManager.GetString("str8313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str84() As String
        Get
            Return ResourceManager.GetString("str84", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str85() As String
        Get
            Return ResourceManager.GetString("str85", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str86() As String
        Get
            Return ResourceManager.GetString("str86", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str87() As String
        Get
            Return ResourceManager.GetString("str87", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str88() As String
        Get
            Return ResourceManager.GetString("str88", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str89() As String
        Get
            Return ResourceManager.GetString("str89", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str9() As String
        Get
            Return ResourceManager.GetString("str9", resourceCulture)
        End Get
    End Property
End Class
