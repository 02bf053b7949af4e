Partial Module Define

    ''' <summary>
    ''' Holds 210 values, indices 0 to 209.
    ''' </summary>
    Public CGQData(209) As UShort '传感器参数
    ''' <summary>
    ''' The seven labels pair index for index with InitValue(0) to InitValue(6).
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String
    ''' <summary>
    ''' A 2 by 2 table of strings.
    ''' </summary>
    Public OperatePW(1, 1) As String

    Public Ala As Integer = 0

    Public RemoteControlFlag As Byte = 1, CancelFlag As Byte = 1
    Public ControlTypeStr As String = "EVSADEX"
    ''' <summary>
    ''' Read once from the application's product version when the module initializes.
    ''' </summary>
    Public ControlSoftVerStr As String = Application.ProductVersion
    Public ControlSoftVer As UShort = 1
    Public SpeedFlag As Boolean = True
    Public TypeFlag As Boolean = False


    Public Wi As Short = 0
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0

    Public WriteZiKuFlag As Boolean = True
    Public Display_Str As Boolean = False
    Public Display_Output_Custom As Boolean = False

    ''' <summary>
    ''' Each of these arrays holds 21 entries, indices 0 to 20.
    ''' </summary>
    Public Config_string_define_dis(20) As String
    Public Config_string_define_CN_dis(20) As String
    Public Config_string_define_US_dis(20) As String
    Public Config_string_define(20) As String
    Public Config_string_define_CN(20) As String
    Public Config_string_define_US(20) As String
    Public Config_string_addr(20) As UShort
End Module
