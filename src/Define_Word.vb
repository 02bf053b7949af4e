Partial Module Define

    '外形代码
    Public Const TALDAVEX6000TYPE As UShort = 6000
    ''' <summary>
    ''' Shares code 6000 with TALDAVEX6000E, so the code value alone cannot tell these two apart.
    ''' </summary>
    Public Const TALDAVEX6000TYPE_Str As String = "EVSADEX-old"

    Public Const TALDAVEX6000E As UShort = 6000
    Public Const TALDAVEX6000E_Str As String = "TALDAVEX6000E"

    Public Const TALDAVEX6000EG As UShort = 6020
    Public Const TALDAVEX6000EG_Str As String = "TALDAVEX6000EG"

    Public Const TALDAVEX6000ED As UShort = 6030
    Public Const TALDAVEX6000ED_Str As String = "TALDAVEX6000ED"

    '新外形代码
    Public Const TALDAVEX6000TYPEA As UShort = 6100
    Public Const TALDAVEX6000TYPEA_Str As String = "EVSADEX-old"


    Public Const TALDAVEX6000S As UShort = 6160
    Public Const TALDAVEX6000S_Str As String = "EVSADEX"

    Public Const RPU560 As UShort = 9220
    Public Const RPU560_Str As String = "RPU560"
End Module
