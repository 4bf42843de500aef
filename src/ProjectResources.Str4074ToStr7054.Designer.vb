Option Strict Off
Option Explicit On

Partial Friend Class ProjectResources
    
    Friend Shared ReadOnly Property str4074() As String
        Get
            Return ResourceManager.GetString("str4074", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4075() As String
        Get
            Return ResourceManager.GetString("str4075", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4076() As String
        Get
            Return ResourceManager.GetString("str4076", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4077() As String
        Get
            Return ResourceManager.GetString("str4077", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4078() As String
        Get
            Return ResourceManager.GetString("str4078", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4079() As String
        Get
            Return ResourceManager.GetString("str4079", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4080() As String
        Get
            Return ResourceManager.GetString("str4080", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4081() As String
        Get
            Return ResourceManager.GetString("str4081", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4082() As String
        Get
            Return ResourceManager.GetString("str4082", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4083() As String
        Get
            Return ResourceManager.GetString("str4083", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4084() As String
        Get
            Return ResourceManager.GetString("str4084", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4085() As String
        Get
            Return ResourceManager.GetString("str4085", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4086() As String
        Get
            Return ResourceManager.GetString("str4086", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4087() As String
        Get
            Return ResourceManager.GetString("str4087", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4088() As String
        Get
            Return ResourceManager.GetString("str4088", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4089() As String
        Get
            Return ResourceManager.GetString("str4089", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4100() As String
        Get
            Return ResourceManager.GetString("str4100", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4101() As String
        Get
            Return ResourceManager.GetString("str4101", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4102() As String
        Get
            Return ResourceManager.GetString("str4102", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4103() As String
        Get
            Return ResourceManager.GetString("str4103", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4104() As String
        Get
            Return ResourceManager.GetString("str4104", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4105() As String
        Get
            Return ResourceManager.GetString("str4105", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4106() As String
        Get
            Return ResourceManager.GetString("str4106", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4107() As String
        Get
            Return ResourceManager.GetString("str4107", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4108() As String
        Get
            Return ResourceManager.GetString("str4108", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4109() As String
        Get
            Return ResourceManager.GetString("str4109", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4110() As String
        Get
            Return ResourceManager.GetString("str4110", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4111() As String
        Get
            Return ResourceManager.GetString("str4111", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4112() As String
        Get
            Return ResourceManager.GetString("str4112", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4113() As String
        Get
            Return ResourceManager.GetString("str4113", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4114() As String
        Get
            Return ResourceManager.GetString("str4114", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4115() As String
        Get
            Return ResourceManager.GetString("str4115", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4116() As String
        Get
            Return ResourceManager.GetString("str4116", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4117() As String
        Get
            Return ResourceManager.GetString("str4117", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4118() As String
        Get
            Return ResourceManager.GetString("str4118", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4119() As String
        Get
            Return ResourceManager.GetString("str4119", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4120() As String
        Get
            Return ResourceManager.GetString("str4120", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4121() As String
        Get
            Return ResourceManager.GetString("str4121", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4122() As String
        Get
            Return ResourceManager.GetString("str4122", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4123() As String
        Get
            Return ResourceManager.GetString("str4123", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4124() As String
        Get
            Return ResourceManager.GetString("str4124", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4125() As String
        Get
            Return ResourceManager.GetString("str4125", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4126() As String
        Get
            Return ResourceManager.GetString("str4126", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4127() As String
        Get
            Return ResourceManager.GetString("str4127", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4128() As String
        Get
            Return ResourceManager.GetString("str4128", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4129() As String
        Get
            Return ResourceManager.GetString("str4129", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4130() As String
        Get
            Return ResourceManager.GetString("str4130", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4131() As String
        Get
            Return ResourceManager.GetString("str4131", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4132() As String
        Get
            Return ResourceManager.GetString("str4132", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4133() As String
        Get
            Return ResourceManager.GetString("str4133", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4134() As String
        Get
            Return ResourceManager.GetString("str4134", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4135() As String
        Get
            Return ResourceManager.GetString("str4135", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4136() As String
        Get
            Return ResourceManager.GetString("str4136", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4137() As String
        Get
            Return ResourceManager.GetString("str4137", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4138() As String
        Get
            Return ResourceManager.GetString("str4138", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4139() As String
        Get
            Return ResourceManager.GetString("str4139", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4140() As String
        Get
            Return ResourceManager.GetString("str4140", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4141() As String
        Get
            Return ResourceManager.GetString("str4141", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4142() As String
        Get
            Return ResourceManager.GetString("str4142", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4143() As String
        Get
            Return ResourceManager.GetString("str4143", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4144() As String
        Get
            Return ResourceManager.GetString("str4144", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4145() As String
        Get
            Return ResourceManager.GetString("str4145", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4146() As String
        Get
            Return ResourceManager.GetString("str4146", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4147() As String
        Get
            Return ResourceManager.GetString("str4147", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4148() As String
        Get
            Return ResourceManager.GetString("str4148", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4149() As String
        Get
            Return ResourceManager.GetString("str4149", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4150() As String
        Get
            Return ResourceManager.GetString("str4150", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4151() As String
        Get
            Return ResourceManager.GetString("str4151", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4152() As String
        Get
            Return ResourceManager.GetString("str4152", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4153() As String
        Get
            Return ResourceManager.GetString("str4153", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4154() As String
        Get
            Return ResourceManager.GetString("str4154", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4155() As String
        Get
            Return ResourceManager.GetString("str4155", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4156() As String
        Get
            Return ResourceManager.GetString("str4156", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4157() As String
        Get
            Return ResourceManager.GetString("str4157", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4158() As String
        Get
            Return ResourceManager.GetString("str4158", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4159() As String
        Get
            Return ResourceManager.GetString("str4159", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4160() As String
        Get
            Return ResourceManager.GetString("str4160", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4161() As String
        Get
            Return ResourceManager.GetString("str4161", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4162() As String
        Get
            Return ResourceManager.GetString("str4162", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4163() As String
        Get
            Return ResourceManager.GetString("str4163", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4164() As String
        Get
            Return ResourceManager.GetString("str4164", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4165() As String
        Get
            Return ResourceManager.GetString("str4165", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4166() As String
        Get
            Return ResourceManager.GetString("str4166", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4167() As String
        Get
            Return ResourceManager.GetString("str4167", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4168() As String
        Get
            Return ResourceManager.GetString("str4168", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4169() As String
        Get
            Return ResourceManager.GetString("str4169", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4170() As String
        Get
            Return ResourceManager.GetString("str4170", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4171() As String
        Get
            Return ResourceManager.GetString("str4171", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4172() As String
        Get
            Return ResourceManager.GetString("str4172", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4173() As String
        Get
            Return ResourceManager.GetString("str4173", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4174() As String
        Get
            Return ResourceManager.GetString("str4174", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4175() As String
        Get
            Return ResourceManager.GetString("str4175", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4176() As String
        Get
            Return ResourceManager.GetString("str4176", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4177() As String
        Get
            Return ResourceManager.GetString("str4177", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4178() As String
        Get
            Return ResourceManager.GetString("str4178", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4179() As String
        Get
            Return ResourceManager.GetString("str4179", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4180() As String
        Get
            Return ResourceManager.GetString("str4180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4181() As String
        Get
            Return ResourceManager.GetString("str4181", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4182() As String
        Get
            Return ResourceManager.GetString("str4182", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4183() As String
        Get
            Return ResourceManager.GetString("str4183", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4184() As String
        Get
            Return ResourceManager.GetString("str4184", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4200() As String
        Get
            Return ResourceManager.GetString("str4200", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4201() As String
        Get
            Return ResourceManager.GetString("str4201", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4202() As String
        Get
            Return ResourceManager.GetString("str4202", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4203() As String
        Get
            Return ResourceManager.GetString("str4203", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4204() As String
        Get
            Return ResourceManager.GetString("str4204", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4205() As String
        Get
            Return ResourceManager.GetString("str4205", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4206() As String
        Get
            Return ResourceManager.GetString("str4206", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4207() As String
        Get
            Return ResourceManager.GetString("str4207", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4208() As String
        Get
            Return ResourceManager.GetString("str4208", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4209() As String
        Get
            Return ResourceManager.GetString("str4209", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4210() As String
        Get
            Return ResourceManager.GetString("str4210", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4211() As String
        Get
            Return ResourceManager.GetString("str4211", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4212() As String
        Get
            Return ResourceManager.GetString("str4212", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4213() As String
        Get
            Return ResourceManager.GetString("str4213", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4214() As String
        Get
            Return ResourceManager.GetString("str4214", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4215() As String
        Get
            Return ResourceManager.GetString("str4215", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4216() As String
        Get
            Return ResourceManager.GetString("str4216", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4217() As String
        Get
            Return ResourceManager.GetString("str4217", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4218() As String
        Get
            Return ResourceManager.GetString("str4218", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4219() As String
        Get
            Return ResourceManager.GetString("str4219", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4220() As String
        Get
            Return ResourceManager.GetString("str4220", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4221() As String
        Get
            Return ResourceManager.GetString("str4221", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4222() As String
        Get
            Return ResourceManager.GetString("str4222", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4223() As String
        Get
            Return ResourceManager.GetString("str4223", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4224() As String
        Get
            Return ResourceManager.GetString("str4224", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4225() As String
        Get
            Return ResourceManager.GetString("str4225", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4250() As String
        Get
            Return ResourceManager.GetString("str4250", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4251() As String
        Get
            Return ResourceManager.GetString("str4251", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4252() As String
        Get
            Return ResourceManager.GetString("str4252", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4253() As String
        Get
            Return ResourceManager.GetString("str4253", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4254() As String
        Get
            Return ResourceManager.GetString("str4254", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4255() As String
        Get
            Return ResourceManager.GetString("str4255", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4256() As String
        Get
            Return ResourceManager.GetString("str4256", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4257() As String
        Get
            Return ResourceManager.GetString("str4257", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4258() As String
        Get
            Return ResourceManager.GetString("str4258", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4259() As String
        Get
            Return ResourceManager.GetString("str4259", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4260() As String
        Get
            Return ResourceManager.GetString("str4260", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4261() As String
        Get
            Return ResourceManager.GetString("str4261", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4262() As String
        Get
            Return ResourceManager.GetString("str4262", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4263() As String
        Get
            Return ResourceManager.GetString("str4263", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4264() As String
        Get
            Return ResourceManager.GetString("str4264", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4265() As String
        Get
            Return ResourceManager.GetString("str4265", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4266() As String
        Get
            Return ResourceManager.GetString("str4266", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4267() As String
        Get
            Return ResourceManager.GetString("str4267", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4268() As String
        Get
            Return ResourceManager.GetString("str4268", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4269() As String
        Get
            Return ResourceManager.GetString("str4269", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4270() As String
        Get
            Return ResourceManager.GetString("str4270", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4271() As String
        Get
            Return ResourceManager.GetString("str4271", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4272() As String
        Get
            Return ResourceManager.GetString("str4272", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4273() As String
        Get
            Return ResourceManager.GetString("str4273", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4274() As String
        Get
            Return ResourceManager.GetString("str4274", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4275() As String
        Get
            Return ResourceManager.GetString("str4275", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4276() As String
        Get
            Return ResourceManager.GetString("str4276", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4277() As String
        Get
            Return ResourceManager.GetString("str4277", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4278() As String
        Get
            Return ResourceManager.GetString("str4278", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4279() As String
        Get
            Return ResourceManager.GetString("str4279", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4280() As String
        Get
            Return ResourceManager.GetString("str4280", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4281() As String
        Get
            Return ResourceManager.GetString("str4281", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4282() As String
        Get
            Return ResourceManager.GetString("str4282", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4283() As String
        Get
            Return ResourceManager.GetString("str4283", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4284() As String
        Get
            Return ResourceManager.GetString("str4284", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4285() As String
        Get
            Return ResourceManager.GetString("str4285", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4286() As String
        Get
            Return ResourceManager.GetString("str4286", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4287() As String
        Get
            Return ResourceManager.GetString("str4287", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4288() As String
        Get
            Return ResourceManager.GetString("str4288", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4289() As String
        Get
            Return ResourceManager.GetString("str4289", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4290() As String
        Get
            Return ResourceManager.GetString("str4290", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4291() As String
        Get
            Return ResourceManager.GetString("str4291", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4292() As String
        Get
            Return ResourceManager.GetString("str4292", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4293() As String
        Get
            Return ResourceManager.GetString("str4293", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4294() As String
        Get
            Return ResourceManager.GetString("str4294", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4295() As String
        Get
            Return ResourceManager.GetString("str4295", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4296() As String
        Get
            Return ResourceManager.GetString("str4296", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4297() As String
        Get
            Return ResourceManager.GetString("str4297", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4298() As String
        Get
            Return ResourceManager.GetString("str4298", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4299() As String
        Get
            Return ResourceManager.GetString("str4299", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4300() As String
        Get
            Return ResourceManager.GetString("str4300", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4301() As String
        Get
            Return ResourceManager.GetString("str4301", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4302() As String
        Get
            Return ResourceManager.GetString("str4302", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4303() As String
        Get
            Return ResourceManager.GetString("str4303", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4304() As String
        Get
            Return ResourceManager.GetString("str4304", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4305() As String
        Get
            Return ResourceManager.GetString("str4305", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4306() As String
        Get
            Return ResourceManager.GetString("str4306", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4307() As String
        Get
            Return ResourceManager.GetString("str4307", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4308() As String
        Get
            Return ResourceManager.GetString("str4308", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4309() As String
        Get
            Return ResourceManager.GetString("str4309", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4310() As String
        Get
            Return ResourceManager.GetString("str4310", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4311() As String
        Get
            Return ResourceManager.GetString("str4311", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4312() As String
        Get
            Return ResourceManager.GetString("str4312", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str4313() As String
        Get
            Return ResourceManager.GetString("str4313", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str5() As String
        Get
            Return ResourceManager.GetString("str5", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str50() As String
        Get
            Return ResourceManager.GetString("str50", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str51() As String
        Get
            Return ResourceManager.GetString("str51", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str52() As String
        Get
            Return ResourceManager.GetString("str52", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str53() As String
        Get
            Return ResourceManager.GetString("str53", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str54() As String
        Get
            Return ResourceManager.GetString("str54", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str55() As String
        Get
            Return ResourceManager.GetString("str55", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str56() As String
        Get
            Return ResourceManager.GetString("str56", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str57() As String
        Get
            Return ResourceManager.GetString("str57", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str58() As String
        Get
            Return ResourceManager.GetString("str58", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str59() As String
        Get
            Return ResourceManager.GetString("str59", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str6() As String
        Get
            Return ResourceManager.GetString("str6", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str60() As String
        Get
            Return ResourceManager.GetString("str60", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str61() As String
        Get
            Return ResourceManager.GetString("str61", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str62() As String
        Get
            Return ResourceManager.GetString("str62", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7() As String
        Get
            Return ResourceManager.GetString("str7", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str70() As String
        Get
            Return ResourceManager.GetString("str70", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7000() As String
        Get
            Return ResourceManager.GetString("str7000", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7001() As String
        Get
            Return ResourceManager.GetString("str7001", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7002() As String
        Get
            Return ResourceManager.GetString("str7002", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7003() As String
        Get
            Return ResourceManager.GetString("str7003", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7004() As String
        Get
            Return ResourceManager.GetString("str7004", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7005() As String
        Get
            Return ResourceManager.GetString("str7005", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7006() As String
        Get
            Return ResourceManager.GetString("str7006", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7007() As String
        Get
            Return ResourceManager.GetString("str7007", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7008() As String
        Get
            Return ResourceManager.GetString("str7008", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7009() As String
        Get
            Return ResourceManager.GetString("str7009", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7010() As String
        Get
            Return ResourceManager.GetString("str7010", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7011() As String
        Get
            Return ResourceManager.GetString("str7011", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7012() As String
        Get
            Return ResourceManager.GetString("str7012", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7013() As String
        Get
            Return ResourceManager.GetString("str7013", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7014() As String
        Get
            Return ResourceManager.GetString("str7014", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7015() As String
        Get
            Return ResourceManager.GetString("str7015", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7016() As String
        Get
            Return ResourceManager.GetString("str7016", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7017() As String
        Get
            Return ResourceManager.GetString("str7017", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7018() As String
        Get
            Return ResourceManager.GetString("str7018", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7019() As String
        Get
            Return ResourceManager.GetString("str7019", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7020() As String
        Get
            Return ResourceManager.GetString("str7020", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7021() As String
        Get
            Return ResourceManager.GetString("str7021", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7022() As String
        Get
            Return ResourceManager.GetString("str7022", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7023() As String
        Get
            Return ResourceManager.GetString("str7023", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7024() As String
        Get
            Return ResourceManager.GetString("str7024", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7025() As String
        Get
            Return ResourceManager.GetString("str7025", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7026() As String
        Get
            Return ResourceManager.GetString("str7026", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7027() As String
        Get
            Return ResourceManager.GetString("str7027", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7028() As String
        Get
            Return ResourceManager.GetString("str7028", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7029() As String
        Get
            Return ResourceManager.GetString("str7029", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7030() As String
        Get
            Return ResourceManager.GetString("str7030", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7031() As String
        Get
            Return ResourceManager.GetString("str7031", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7032() As String
        Get
            Return ResourceManager.GetString("str7032", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7033() As String
        Get
            Return ResourceManager.GetString("str7033", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7034() As String
        Get
            Return ResourceManager.GetString("str7034", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7035() As String
        Get
            Return ResourceManager.GetString("str7035", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7050() As String
        Get
            Return ResourceManager.GetString("str7050", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7051() As String
        Get
            Return ResourceManager.GetString("str7051", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7052() As String
        Get
            Return ResourceManager.GetString("str7052", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7053() As String
        Get
            Return ResourceManager.GetString("str7053", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property str7054() As String
        Get
            Return ResourceManager.GetString("str7054", resourceCulture)
        End Get
    End Property
End Class
