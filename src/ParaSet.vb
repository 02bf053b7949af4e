''' <summary>
''' The program's text tables: message texts, the page lists and the alarm names, each list in a
''' Chinese (_C) and an English (_E) form, picked by InitValue(1).
''' </summary>
Module ParaSet

    ''' <summary>
    ''' Indexes info_Text_C and info_Text_E. 输入显示内容 is 47, the index Frm_Input also reads
    ''' directly; the entries from 15 to 46 are unused.
    ''' </summary>
    Public Enum info_Text
        停机报警 = 0
        写入数据失败 = 1
        字库不正确_请与厂家联系 = 2
        字符不存在_请选用其它字符 = 3
        密码错误或无权操作 = 4
        提示 = 5
        模块配置写入完成 = 6
        清除记录失败 = 7
        清除记录成功 = 8
        读取数据失败 = 9
        读取配置完成 = 10
        读取配置数据错误 = 11
        读记录失败 = 12
        读记录成功 = 13
        起停机事件 = 14
        输入显示内容 = 47
    End Enum

    ''' <summary>
    ''' Position follows info_Text: a new message needs the same index here, in info_Text_E and in
    ''' the enum, and the empty strings keep 输入显示内容 at its enum value.
    ''' </summary>
    Public info_Text_C() As String = {"停机报警", "写入数据失败", "字库不正确，请与厂家联系", "字符不存在，请选用其它字符", "密码错误或无权操作", _
        "提示", "模块配置写入完成", "清除记录失败", "清除记录成功", "读取数据失败", "读取配置完成", "读取配置数据错误", "读记录失败", "读记录成功", "起停机事件", _
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
        "输入显示内容"}
    ''' <summary>
    ''' Same length and order as info_Text_C, so one info_Text value picks the same message in
    ''' either language.
    ''' </summary>
    Public info_Text_E() As String = {"Shutdown Alarm", "Writing data failed", "The font file is not correct, please contact the manufacturer", _
        "Character does not exist, please choose another one", "Wrong password or no permission", "Information", "Module configuration written", _
        "Clearing the log failed", "Log cleared", "Reading data failed", "Configuration read", "Error in the configuration data", _
        "Reading the log failed", "Log read", "Start/Stop Event", _
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
        "Input display text"}

    ''' <summary>
    ''' 中文 0 and 英文 1 match InitValue(1), which the forms compare with 1 to choose English.
    ''' </summary>
    Public Enum 语言选择
        中文 = 0
        英文 = 1
    End Enum

    ''' <summary>
    ''' Input functions; the three-character number is dropped by DInItemStr. Entry 1 is the input
    ''' whose custom name Get_Input_String shows.
    ''' </summary>
    Public Input_C() As String = {"00 未使用", "01 用户自定义", "02 紧急停机", "03 水温高停机", "04 油温高停机", "05 油压低停机", _
        "06 遥控开机输入", "07 停机输入", "08 越控模式输入", "09 燃油泄漏警告", "10 淡水压力低", "11 水冷器输出", "12 淡水液位低", _
        "13 油位低", "14 保留", "15 保留", "16 保留", "17 保留", "18 高速油泵", "19 燃油", "20 启动", "21 停机", "22 保留", "23 加热输入"}
    ''' <summary>
    ''' Same 24 entries, 00 to 23, as Input_C; each entry's leading number equals its index.
    ''' </summary>
    Public Input_E() As String = {"00 Not Used", "01 User Defined", "02 Emergency Stop", "03 Water Temp High", "04 Oil Temp High", _
        "05 Oil Pressure Low", "06 Remote Start Input", "07 Stop Input", "08 Override Mode Input", "09 Fuel Leak Warning", _
        "10 Fresh Water Press Low", "11 Water Cooler Output", "12 Fresh Water Level Low", "13 Oil Level Low", "14 Reserved", _
        "15 Reserved", "16 Reserved", "17 Reserved", "18 High Speed Oil Pump", "19 Fuel", "20 Start", "21 Stop", "22 Reserved", _
        "23 Heater Input"}

    ''' <summary>
    ''' Index 0 is normally open and 1 normally closed, in both languages.
    ''' </summary>
    Public InputAv_C() As String = {"常开", "常闭"}
    Public InputAv_E() As String = {"Normally Open", "Normally Closed"}

    ''' <summary>
    ''' Three choices each, in the same order in both languages.
    ''' </summary>
    Public InputRange_C() As String = {"总是有效", "安全运行后有效", "从不有效"}
    Public InputRange_E() As String = {"Always", "After Safety On", "Never"}

    ''' <summary>
    ''' Order matches the Action enum: 0 shutdown, 1 warning, 2 indication.
    ''' </summary>
    Public Action_C() As String = {"报警停机", "警告", "指示"}
    Public Action_E() As String = {"Shutdown", "Warning", "Indication"}

    ''' <summary>
    ''' The first two entries of Action_C and Action_E, so indexes 0 and 1 mean the same in both
    ''' lists; there is no indication choice here.
    ''' </summary>
    Public Action1_C() As String = {"报警停机", "警告"}
    Public Action1_E() As String = {"Shutdown", "Warning"}

    ''' <summary>
    ''' Output functions; the four-character number is dropped by OutItemStr. Get_Output_String
    ''' rewrites entries 70 to 74 for the current model.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", "001 公共报警", "002 公共停机报警", "003 公共警告报警", "004 系统在机旁模式", _
        "005 系统在遥控模式", "006 系统在越控模式", "007 系统在自检模式", "008 系统在自动模式", "009 机组正常运行", "010 高速油泵", _
        "011 燃油", "012 启动", "013 停机", "014 加热输出", "015 水冷器输出", "016 保留", "017 保留", "018 保留", "019 保留", _
        "020 保留", "021 保留", "022 保留", "023 保留", "024 保留", "025 保留", "026 保留", "027 保留", "028 保留", "029 保留", _
        "030 保留", "031 保留", "032 保留", "033 保留", "034 保留", "035 保留", "036 保留", "037 保留", "038 保留", "039 保留", _
        "040 保留", "041 保留", "042 保留", "043 保留", "044 保留", "045 保留", "046 保留", "047 保留", "048 保留", "049 保留", _
        "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", "055 保留", "056 保留", "057 保留", "058 保留", "059 保留", _
        "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", "065 保留", "066 保留", "067 保留", "068 保留", "069 保留", _
        "070 保留", "071 保留", "072 保留", "073 保留", "074 保留"}
    ''' <summary>
    ''' 75 entries, 000 to 074, as in Output_C; the leading number equals the index in both.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", "001 Common Alarm", "002 Common Shutdown", "003 Common Warn", _
        "004 System In Local Mode", "005 System In Remote Mode", "006 System In Override Mode", "007 System In Self-Check Mode", _
        "008 System In Auto Mode", "009 Normal Running", "010 High Speed Oil Pump", "011 Fuel", "012 Start", "013 Stop", _
        "014 Heater Output", "015 Water Cooler Output", "016 Reserved", "017 Reserved", "018 Reserved", "019 Reserved", _
        "020 Reserved", "021 Reserved", "022 Reserved", "023 Reserved", "024 Reserved", "025 Reserved", "026 Reserved", _
        "027 Reserved", "028 Reserved", "029 Reserved", "030 Reserved", "031 Reserved", "032 Reserved", "033 Reserved", _
        "034 Reserved", "035 Reserved", "036 Reserved", "037 Reserved", "038 Reserved", "039 Reserved", "040 Reserved", _
        "041 Reserved", "042 Reserved", "043 Reserved", "044 Reserved", "045 Reserved", "046 Reserved", "047 Reserved", _
        "048 Reserved", "049 Reserved", "050 Reserved", "051 Reserved", "052 Reserved", "053 Reserved", "054 Reserved", _
        "055 Reserved", "056 Reserved", "057 Reserved", "058 Reserved", "059 Reserved", "060 Reserved", "061 Reserved", _
        "062 Reserved", "063 Reserved", "064 Reserved", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", _
        "069 Reserved", "070 Reserved", "071 Reserved", "072 Reserved", "073 Reserved", "074 Reserved"}

    ''' <summary>
    ''' The source of an ECU sensor; 0 is none, and Get_ECU_String then names the sensor by number.
    ''' </summary>
    Public SensorDataSource_C() As String = {"无", "ECU水温", "ECU油温", "ECU油压"}
    ''' <summary>
    ''' Four entries in the same order as SensorDataSource_C, with index 0 meaning no source.
    ''' </summary>
    Public SensorDataSource_E() As String = {"None", "ECU Water Temp ", "ECU Oil Temp ", "ECU Oil Pressure "}

    ''' <summary>
    ''' Alarm names of blocks 1 to 9 and 13, read by AlarmName's Chinese branch. A value is the
    ''' position in the block; blocks whose positions AlarmName overwrites or leaves unnamed hold a
    ''' single member.
    ''' </summary>
    Public Enum JianKong1
        紧急停机 = 0
        超速停机 = 1
        欠速停机 = 2
        速度信号丢失停机 = 3
        ''' <summary>
        ''' Every member of these enums lies in 0 to 15; here positions 6 and 7 have no member, so
        ''' the input shutdowns begin at 8.
        ''' </summary>
        ECU停机 = 4
        ECU通信失败停机 = 5
        水温高输入停机 = 8
        油温高输入停机 = 9
        油压低输入停机 = 10
    End Enum
    Public Enum JianKong2
        保留 = 0
    End Enum
    ''' <summary>
    ''' Only positions 9 and 10 are named here.
    ''' </summary>
    Public Enum JianKong3
        油压低停机 = 9
        水温高停机 = 10
    End Enum
    ''' <summary>
    ''' Position 10 is absent, so the 15 members run from 0 to 9 and from 11 to 15.
    ''' </summary>
    Public Enum JianKong4
        超速警告 = 0
        欠速警告 = 1
        速度信号丢失警告 = 2
        充电失败 = 3
        起动失败 = 4
        停机失败 = 5
        电池电压高 = 6
        电池电压低 = 7
        DOUT16通信警告 = 8
        TALDAVEX6000RM通信警告 = 9
        RPU560A通信警告 = 11
        淡水压力低 = 12
        淡水液位低 = 13
        油位低 = 14
        燃油泄漏警告 = 15
    End Enum
    Public Enum JianKong5
        保留 = 0
    End Enum
    ''' <summary>
    ''' Only position 13 is named.
    ''' </summary>
    Public Enum JianKong6
        转速断线警告 = 13
    End Enum
    ''' <summary>
    ''' Positions 6 to 15 are named in order; 0 to 5 have no member.
    ''' </summary>
    Public Enum JianKong7
        ''' <summary>
        ''' The five input entries take consecutive positions 6 to 10, so input n sits at 5 + n:
        ''' input 3 is at 8.
        ''' </summary>
        RPU560输入口1断线警告 = 6
        RPU560输入口2断线警告 = 7
        RPU560输入口3断线警告 = 8
        RPU560输入口4断线警告 = 9
        RPU560输入口5断线警告 = 10
        RPU560燃油断线警告 = 11
        RPU560停机断线警告 = 12
        RPU560转速断线警告 = 13
        RPU电源1故障 = 14
        RPU电源2故障 = 15
    End Enum
    ''' <summary>
    ''' A single placeholder at 0, as in JianKong2, JianKong5, JianKong9 and JianKong13.
    ''' </summary>
    Public Enum JianKong8
        保留 = 0
    End Enum
    Public Enum JianKong9
        保留 = 0
    End Enum
    Public Enum JianKong13
        保留 = 0
    End Enum
End Module
