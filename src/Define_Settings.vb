Partial Module Define

    ''' <summary>
    ''' Indexes 0 to 209, so 210 values.
    ''' </summary>
    Public CGQData(209) As UShort '传感器参数
    ''' <summary>
    ''' The seven labels pair index for index with InitValue(0) to InitValue(6).
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    ''' <summary>
    ''' InitValue(1) equal to 1 selects the English texts; InitValue(3) is the baud rate text that
    ''' BaudRate_Click writes and parses into COM.BaudRate.
    ''' </summary>
    Public InitValue(6) As String
    ''' <summary>
    ''' InPW matches entry (1,0) to OperatePower 1, (0,0) to 2 and (0,1) to 3.
    ''' </summary>
    Public OperatePW(1, 1) As String

    Public Ala As Integer = 0

    ''' <summary>
    ''' Both start at 1; FrmMain's Cancel button sets CancelFlag to 0.
    ''' </summary>
    Public RemoteControlFlag As Byte = 1, CancelFlag As Byte = 1
    Public ControlTypeStr As String = "EVSADEX"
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
    ''' The six string arrays and Config_string_addr share the bounds 0 to 20, 21 entries each.
    ''' </summary>
    Public Config_string_define_dis(20) As String
    Public Config_string_define_CN_dis(20) As String
    Public Config_string_define_US_dis(20) As String
    Public Config_string_define(20) As String
    Public Config_string_define_CN(20) As String
    Public Config_string_define_US(20) As String
    Public Config_string_addr(20) As UShort
End Module
