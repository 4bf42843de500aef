Partial Friend Class ProjectResources

    Friend Shared ReadOnly Property str7055() As String
        Get
            Return ResourceManager.GetString("str7055", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7056() As String
        Get
            Return ResourceManager.GetString("str7056", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7057() As String
        Get
            Return ResourceManager.GetString("str7057", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7058() As String
        Get
            Return ResourceManager.GetString("str7058", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7059() As String
        Get
            Return ResourceManager.GetString("str7059", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7060() As String
        Get
            Return ResourceManager.GetString("str7060", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7061() As String
        Get
            Return ResourceManager.GetString("str7061", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7062() As String
        Get
            Return ResourceManager.GetString("str7062", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7070() As String
        Get
            Return ResourceManager.GetString("str7070", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7071() As String
        Get
            Return ResourceManager.GetString("str7071", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7072() As String
        Get
            Return ResourceManager.GetString("str7072", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7073() As String
        Get
            Return ResourceManager.GetString("str7073", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7074() As String
        Get
            Return ResourceManager.GetString("str7074", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7075() As String
        Get
            Return ResourceManager.GetString("str7075", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7076() As String
        Get
            Return ResourceManager.GetString("str7076", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7077() As String
        Get
            Return ResourceManager.GetString("str7077", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7078() As String
        Get
            Return ResourceManager.GetString("str7078", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7079() As String
        Get
            Return ResourceManager.GetString("str7079", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7080() As String
        Get
            Return ResourceManager.GetString("str7080", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7081() As String
        Get
            Return ResourceManager.GetString("str7081", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7082() As String
        Get
            Return ResourceManager.GetString("str7082", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7083() As String
        Get
            Return ResourceManager.GetString("str7083", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7084() As String
        Get
            Return ResourceManager.GetString("str7084", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7085() As String
        Get
            Return ResourceManager.GetString("str7085", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7086() As String
        Get
            Return ResourceManager.GetString("str7086", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7087() As String
        Get
            Return ResourceManager.GetString("str7087", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7088() As String
        Get
            Return ResourceManager.GetString("str7088", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7089() As String
        Get
            Return ResourceManager.GetString("str7089", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str71() As String
        Get
            Return ResourceManager.GetString("str71", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7100() As String
        Get
            Return ResourceManager.GetString("str7100", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7101() As String
        Get
            Return ResourceManager.GetString("str7101", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7102() As String
        Get
            Return ResourceManager.GetString("str7102", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7103() As String
        Get
            Return ResourceManager.GetString("str7103", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7104() As String
        Get
            Return ResourceManager.GetString("str7104", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7105() As String
        Get
            Return ResourceManager.GetString("str7105", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7106() As String
        Get
            Return ResourceManager.GetString("str7106", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7107() As String
        Get
            Return ResourceManager.GetString("str7107", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7108() As String
        Get
            Return ResourceManager.GetString("str7108", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7109() As String
        Get
            Return ResourceManager.GetString("str7109", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7110() As String
        Get
            Return ResourceManager.GetString("str7110", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7111() As String
        Get
            Return ResourceManager.GetString("str7111", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7112() As String
        Get
            Return ResourceManager.GetString("str7112", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7113() As String
        Get
            Return ResourceManager.GetString("str7113", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7114() As String
        Get
            Return ResourceManager.GetString("str7114", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7115() As String
        Get
            Return ResourceManager.GetString("str7115", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7116() As String
        Get
            Return ResourceManager.GetString("str7116", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7117() As String
        Get
            Return ResourceManager.GetString("str7117", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7118() As String
        Get
            Return ResourceManager.GetString("str7118", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7119() As String
        Get
            Return ResourceManager.GetString("str7119", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7120() As String
        Get
            Return ResourceManager.GetString("str7120", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7121() As String
        Get
            Return ResourceManager.GetString("str7121", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7122() As String
        Get
            Return ResourceManager.GetString("str7122", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7123() As String
        Get
            Return ResourceManager.GetString("str7123", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7124() As String
        Get
            Return ResourceManager.GetString("str7124", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7125() As String
        Get
            Return ResourceManager.GetString("str7125", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7126() As String
        Get
            Return ResourceManager.GetString("str7126", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7127() As String
        Get
            Return ResourceManager.GetString("str7127", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7128() As String
        Get
            Return ResourceManager.GetString("str7128", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7129() As String
        Get
            Return ResourceManager.GetString("str7129", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7130() As String
        Get
            Return ResourceManager.GetString("str7130", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7131() As String
        Get
            Return ResourceManager.GetString("str7131", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7132() As String
        Get
            Return ResourceManager.GetString("str7132", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7133() As String
        Get
            Return ResourceManager.GetString("str7133", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7134() As String
        Get
            Return ResourceManager.GetString("str7134", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7135() As String
        Get
            Return ResourceManager.GetString("str7135", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7136() As String
        Get
            Return ResourceManager.GetString("str7136", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7137() As String
        Get
            Return ResourceManager.GetString("str7137", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7138() As String
        Get
            Return ResourceManager.GetString("str7138", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7139() As String
        Get
            Return ResourceManager.GetString("str7139", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7140() As String
        Get
            Return ResourceManager.GetString("str7140", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7141() As String
        Get
            Return ResourceManager.GetString("str7141", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7142() As String
        Get
            Return ResourceManager.GetString("str7142", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7143() As String
        Get
            Return ResourceManager.GetString("str7143", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7144() As String
        Get
            Return ResourceManager.GetString("str7144", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7145() As String
        Get
            Return ResourceManager.GetString("str7145", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7146() As String
        Get
            Return ResourceManager.GetString("str7146", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7147() As String
        Get
            Return ResourceManager.GetString("str7147", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7148() As String
        Get
            Return ResourceManager.GetString("str7148", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7149() As String
        Get
            Return ResourceManager.GetString("str7149", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7150() As String
        Get
            Return ResourceManager.GetString("str7150", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7151() As String
        Get
            Return ResourceManager.GetString("str7151", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7152() As String
        Get
            Return ResourceManager.GetString("str7152", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7153() As String
        Get
            Return ResourceManager.GetString("str7153", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7154() As String
        Get
            Return ResourceManager.GetString("str7154", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7155() As String
        Get
            Return ResourceManager.GetString("str7155", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7156() As String
        Get
            Return ResourceManager.GetString("str7156", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7157() As String
        Get
            Return ResourceManager.GetString("str7157", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7158() As String
        Get
            Return ResourceManager.GetString("str7158", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7159() As String
        Get
            Return ResourceManager.GetString("str7159", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7160() As String
        Get
            Return ResourceManager.GetString("str7160", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7161() As String
        Get
            Return ResourceManager.GetString("str7161", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7162() As String
        Get
            Return ResourceManager.GetString("str7162", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7163() As String
        Get
            Return ResourceManager.GetString("str7163", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7164() As String
        Get
            Return ResourceManager.GetString("str7164", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7165() As String
        Get
            Return ResourceManager.GetString("str7165", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7166() As String
        Get
            Return ResourceManager.GetString("str7166", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7167() As String
        Get
            Return ResourceManager.GetString("str7167", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7168() As String
        Get
            Return ResourceManager.GetString("str7168", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7169() As String
        Get
            Return ResourceManager.GetString("str7169", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7170() As String
        Get
            Return ResourceManager.GetString("str7170", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7171() As String
        Get
            Return ResourceManager.GetString("str7171", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7172() As String
        Get
            Return ResourceManager.GetString("str7172", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7173() As String
        Get
            Return ResourceManager.GetString("str7173", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7174() As String
        Get
            Return ResourceManager.GetString("str7174", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7175() As String
        Get
            Return ResourceManager.GetString("str7175", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7176() As String
        Get
            Return ResourceManager.GetString("str7176", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7177() As String
        Get
            Return ResourceManager.GetString("str7177", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7178() As String
        Get
            Return ResourceManager.GetString("str7178", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7179() As String
        Get
            Return ResourceManager.GetString("str7179", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7180() As String
        Get
            Return ResourceManager.GetString("str7180", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7181() As String
        Get
            Return ResourceManager.GetString("str7181", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7182() As String
        Get
            Return ResourceManager.GetString("str7182", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7183() As String
        Get
            Return ResourceManager.GetString("str7183", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7184() As String
        Get
            Return ResourceManager.GetString("str7184", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str72() As String
        Get
            Return ResourceManager.GetString("str72", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7200() As String
        Get
            Return ResourceManager.GetString("str7200", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7201() As String
        Get
            Return ResourceManager.GetString("str7201", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7202() As String
        Get
            Return ResourceManager.GetString("str7202", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7203() As String
        Get
            Return ResourceManager.GetString("str7203", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7204() As String
        Get
            Return ResourceManager.GetString("str7204", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7205() As String
        Get
            Return ResourceManager.GetString("str7205", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7206() As String
        Get
            Return ResourceManager.GetString("str7206", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7207() As String
        Get
            Return ResourceManager.GetString("str7207", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7208() As String
        Get
            Return ResourceManager.GetString("str7208", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7209() As String
        Get
            Return ResourceManager.GetString("str7209", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7210() As String
        Get
            Return ResourceManager.GetString("str7210", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7211() As String
        Get
            Return ResourceManager.GetString("str7211", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7212() As String
        Get
            Return ResourceManager.GetString("str7212", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7213() As String
        Get
            Return ResourceManager.GetString("str7213", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7214() As String
        Get
            Return ResourceManager.GetString("str7214", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7215() As String
        Get
            Return ResourceManager.GetString("str7215", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7216() As String
        Get
            Return ResourceManager.GetString("str7216", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7217() As String
        Get
            Return ResourceManager.GetString("str7217", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7218() As String
        Get
            Return ResourceManager.GetString("str7218", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7219() As String
        Get
            Return ResourceManager.GetString("str7219", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7220() As String
        Get
            Return ResourceManager.GetString("str7220", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7221() As String
        Get
            Return ResourceManager.GetString("str7221", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7222() As String
        Get
            Return ResourceManager.GetString("str7222", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7223() As String
        Get
            Return ResourceManager.GetString("str7223", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7224() As String
        Get
            Return ResourceManager.GetString("str7224", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7225() As String
        Get
            Return ResourceManager.GetString("str7225", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7250() As String
        Get
            Return ResourceManager.GetString("str7250", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7251() As String
        Get
            Return ResourceManager.GetString("str7251", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7252() As String
        Get
            Return ResourceManager.GetString("str7252", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7253() As String
        Get
            Return ResourceManager.GetString("str7253", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7254() As String
        Get
            Return ResourceManager.GetString("str7254", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7255() As String
        Get
            Return ResourceManager.GetString("str7255", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7256() As String
        Get
            Return ResourceManager.GetString("str7256", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7257() As String
        Get
            Return ResourceManager.GetString("str7257", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7258() As String
        Get
            Return ResourceManager.GetString("str7258", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7259() As String
        Get
            Return ResourceManager.GetString("str7259", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7260() As String
        Get
            Return ResourceManager.GetString("str7260", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7261() As String
        Get
            Return ResourceManager.GetString("str7261", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7262() As String
        Get
            Return ResourceManager.GetString("str7262", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7263() As String
        Get
            Return ResourceManager.GetString("str7263", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7264() As String
        Get
            Return ResourceManager.GetString("str7264", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7265() As String
        Get
            Return ResourceManager.GetString("str7265", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7266() As String
        Get
            Return ResourceManager.GetString("str7266", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7267() As String
        Get
            Return ResourceManager.GetString("str7267", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7268() As String
        Get
            Return ResourceManager.GetString("str7268", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7269() As String
        Get
            Return ResourceManager.GetString("str7269", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7270() As String
        Get
            Return ResourceManager.GetString("str7270", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7271() As String
        Get
            Return ResourceManager.GetString("str7271", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7272() As String
        Get
            Return ResourceManager.GetString("str7272", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7273() As String
        Get
            Return ResourceManager.GetString("str7273", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7274() As String
        Get
            Return ResourceManager.GetString("str7274", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7275() As String
        Get
            Return ResourceManager.GetString("str7275", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7276() As String
        Get
            Return ResourceManager.GetString("str7276", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7277() As String
        Get
            Return ResourceManager.GetString("str7277", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7278() As String
        Get
            Return ResourceManager.GetString("str7278", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7279() As String
        Get
            Return ResourceManager.GetString("str7279", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7280() As String
        Get
            Return ResourceManager.GetString("str7280", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7281() As String
        Get
            Return ResourceManager.GetString("str7281", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7282() As String
        Get
            Return ResourceManager.GetString("str7282", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7283() As String
        Get
            Return ResourceManager.GetString("str7283", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7284() As String
        Get
            Return ResourceManager.GetString("str7284", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7285() As String
        Get
            Return ResourceManager.GetString("str7285", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7286() As String
        Get
            Return ResourceManager.GetString("str7286", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7287() As String
        Get
            Return ResourceManager.GetString("str7287", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7288() As String
        Get
            Return ResourceManager.GetString("str7288", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7289() As String
        Get
            Return ResourceManager.GetString("str7289", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7290() As String
        Get
            Return ResourceManager.GetString("str7290", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7291() As String
        Get
            Return ResourceManager.GetString("str7291", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7292() As String
        Get
            Return ResourceManager.GetString("str7292", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7293() As String
        Get
            Return ResourceManager.GetString("str7293", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7294() As String
        Get
            Return ResourceManager.GetString("str7294", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7295() As String
        Get
            Return ResourceManager.GetString("str7295", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7296() As String
        Get
            Return ResourceManager.GetString("str7296", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7297() As String
        Get
            Return ResourceManager.GetString("str7297", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7298() As String
        Get
            Return ResourceManager.GetString("str7298", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7299() As String
        Get
            Return ResourceManager.GetString("str7299", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str73() As String
        Get
            Return ResourceManager.GetString("str73", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7300() As String
        Get
            Return ResourceManager.GetString("str7300", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7301() As String
        Get
            Return ResourceManager.GetString("str7301", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7302() As String
        Get
            Return ResourceManager.GetString("str7302", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7303() As String
        Get
            Return ResourceManager.GetString("str7303", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7304() As String
        Get
            Return ResourceManager.GetString("str7304", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7305() As String
        Get
            Return ResourceManager.GetString("str7305", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7306() As String
        Get
            Return ResourceManager.GetString("str7306", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7307() As String
        Get
            Return ResourceManager.GetString("str7307", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7308() As String
        Get
            Return ResourceManager.GetString("str7308", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7309() As String
        Get
            Return ResourceManager.GetString("str7309", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7310() As String
        Get
            Return ResourceManager.GetString("str7310", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7311() As String
        Get
            Return ResourceManager.GetString("str7311", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7312() As String
        Get
            Return ResourceManager.GetString("str7312", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str7313() As String
        Get
            Return ResourceManager.GetString("str7313", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str74() As String
        Get
            Return ResourceManager.GetString("str74", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str75() As String
        Get
            Return ResourceManager.GetString("str75", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str76() As String
        Get
            Return ResourceManager.GetString("str76", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str77() As String
        Get
            Return ResourceManager.GetString("str77", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str78() As String
        Get
            Return ResourceManager.GetString("str78", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str79() As String
        Get
            Return ResourceManager.GetString("str79", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8() As String
        Get
            Return ResourceManager.GetString("str8", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str80() As String
        Get
            Return ResourceManager.GetString("str80", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8000() As String
        Get
            Return ResourceManager.GetString("str8000", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8001() As String
        Get
            Return ResourceManager.GetString("str8001", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8002() As String
        Get
            Return ResourceManager.GetString("str8002", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8003() As String
        Get
            Return ResourceManager.GetString("str8003", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8004() As String
        Get
            Return ResourceManager.GetString("str8004", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8005() As String
        Get
            Return ResourceManager.GetString("str8005", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8006() As String
        Get
            Return ResourceManager.GetString("str8006", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8007() As String
        Get
            Return ResourceManager.GetString("str8007", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8008() As String
        Get
            Return ResourceManager.GetString("str8008", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8009() As String
        Get
            Return ResourceManager.GetString("str8009", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8010() As String
        Get
            Return ResourceManager.GetString("str8010", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8011() As String
        Get
            Return ResourceManager.GetString("str8011", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8012() As String
        Get
            Return ResourceManager.GetString("str8012", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8013() As String
        Get
            Return ResourceManager.GetString("str8013", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8014() As String
        Get
            Return ResourceManager.GetString("str8014", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8015() As String
        Get
            Return ResourceManager.GetString("str8015", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8016() As String
        Get
            Return ResourceManager.GetString("str8016", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8017() As String
        Get
            Return ResourceManager.GetString("str8017", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8018() As String
        Get
            Return ResourceManager.GetString("str8018", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8019() As String
        Get
            Return ResourceManager.GetString("str8019", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8020() As String
        Get
            Return ResourceManager.GetString("str8020", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8021() As String
        Get
            Return ResourceManager.GetString("str8021", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8022() As String
        Get
            Return ResourceManager.GetString("str8022", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8023() As String
        Get
            Return ResourceManager.GetString("str8023", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8024() As String
        Get
            Return ResourceManager.GetString("str8024", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8025() As String
        Get
            Return ResourceManager.GetString("str8025", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8026() As String
        Get
            Return ResourceManager.GetString("str8026", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8027() As String
        Get
            Return ResourceManager.GetString("str8027", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8028() As String
        Get
            Return ResourceManager.GetString("str8028", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8029() As String
        Get
            Return ResourceManager.GetString("str8029", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8030() As String
        Get
            Return ResourceManager.GetString("str8030", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8031() As String
        Get
            Return ResourceManager.GetString("str8031", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8032() As String
        Get
            Return ResourceManager.GetString("str8032", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property str8033() As String
        Get
            Return ResourceManager.GetString("str8033", resourceCulture)
        End Get
    End Property

End Class
