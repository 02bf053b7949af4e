Partial Module Define

    ''' <summary>
    ''' Declared without bounds, these arrays stay Nothing until a ReDim sizes them.
    ''' </summary>
    Public InitConfig() As UShort
    Public IndataConfig() As UShort

    Public ModConfig() As UShort    '仪表配置数据
    Public RealTimeData() As UShort '实时数据
    Public BitData() As UShort      '开关量数据
    Public Curve_Type As Byte, Curve_CommBox As System.Windows.Forms.ComboBox, Curve_Caption As String

    Public ReadWriteFlag As Byte
    Public Const Mode_Version As UShort = 10   '程序版本号
    ''' <summary>
    ''' Both fields are Byte, because a single As clause types every name listed before it.
    ''' </summary>
    Public CRCL, CRCH As Byte    '' CRC低位、CRC高位
    Public InData() As UShort  '仪表输入数据
    Public ModAddr As Byte
    Public Tmr_Rxd_Flag As Boolean

    Public Com_Hold As Boolean                             'RS232,485串行口接收，422重置串行口标识,防止接收时急性串行口事件反复进入
    Public FirstConnect As Boolean
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString As String        '定义从文件读取的字符串

    Public OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode, StrWordUcode, StrWord, StrWord560 As String  '英文、宽字符读取临时文件
    Public ByteNum As String = ""

    ''' <summary>
    ''' Upper bounds are inclusive: Hzk is 1024 glyphs of 24 bytes, Ezk 246 of 12, Tzk 512 of 24 and
    ''' Qzk 512 of 12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte, Ezk(245, 11) As Byte, Tzk(511, 23) As Byte, Qzk(511, 11) As Byte   '定义字库数组
    ''' <summary>
    ''' LCD_Buffer(87) holds 88 bytes, and both brushes are created once when the module
    ''' initializes, then shared as module state.
    ''' </summary>
    Public LCD_Buffer(87) As Byte, LcdBackColor As New SolidBrush(Color.GreenYellow), LcdFontColor As New SolidBrush(Color.Black), _
    Tag_treeview As Integer, ZK_Num_HZ As Integer, ZK_Num_OHZ As Integer, ZK_Num_OASC As Integer, WorkNum As Byte, _
    ZK_Num_Label As Integer, DelayDisplayTime As Byte, EventLog(,) As String

    ''' <summary>
    ''' Like the configuration arrays, these string lists are unsized until a ReDim sizes them.
    ''' </summary>
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String

    Public JZSJData() As UShort
    Public JZDataBuf(), JZAddrBuf() As UShort

    '定义COM变量

    Public Com_Err As Boolean = True        '串口初始化标识
    ''' <summary>
    ''' Both flags start True and keep that value until code sets them False.
    ''' </summary>
    Public ComData_Err As Boolean = True        '通讯数据正确与否标识
    ''' <summary>
    ''' One port object is created at module initialization, and declaring it does not open it.
    ''' </summary>
    Public COM As New System.IO.Ports.SerialPort() ' 动态创建一个SerialPort对象

End Module
