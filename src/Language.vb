Partial Module Define
    Public LanguageNameStr, LanguagePath As String
    ''' <summary>
    ''' Members are numbered 0, 1 and 2 explicitly.
    ''' </summary>
    Public Enum Language
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum
    Public WriteChinese, WriteOther As Boolean


    ''' <summary>
    ''' All five counters are Byte, so each holds 0 to 255.
    ''' </summary>
    Public Output_Frm_Num, Input_Frm_Num, Relay_define_Num, Sensor_Frm_Num, Bat_Frm_Num As Byte
    Public Sensor_Addr, Sensor_Addr1 As UInt32

    Public WStrWordUcodeFlag As Boolean
End Module
