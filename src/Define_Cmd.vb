Partial Module Define

    Public ComCmd As Cmd
    ''' <summary>
    ''' FrmMain's menu items set these together with WorkNum: RConfig 4, WConfig 5, ReadEventLog 6,
    ''' ClrEventLog 7; both log items also set ReadAlarmOrEventLog.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public RemoteControl As Byte
        Public RData As Boolean
        Public RModeConfig As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadAlarmOrEventLog As Boolean
        Public ReadJZData As Boolean
        Public WriteJZData As UInt32
    End Structure

End Module
