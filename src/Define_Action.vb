Partial Module Define

    Public OperatePower As Byte     '操作权限
    Public CloseForm As String
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public KeyName As String
    Public ControlType As UShort    '集控类型
    Public ActionType() As String
    ''' <summary>
    ''' Values 0 to 2 follow the order of Action_C and Action_E, and 总数, 3, equals their length.
    ''' </summary>
    Public Enum Action As Byte
        报警停机 = 0
        警告 = 1
        指示 = 2
        总数 = 3
    End Enum
End Module
