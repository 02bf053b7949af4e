Partial Module Define
    ''' <summary>
    ''' Byte, so each start position can only be 0 to 255.
    ''' </summary>
    Public SensorIndex As Byte  '从遥测数据的第几个开始是传感器
    Public InputIndex As Byte  '从遥测数据的第几个开始是开入
    Public ReturnFlag As Boolean


End Module
