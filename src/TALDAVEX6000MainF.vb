' Drives serial communication with a module. Works sizes the shared arrays, loads settings and
' default configuration and sets up the port, enabling TmrMain last. TALDAVEX6000_Main is a step
' machine: each call adds one to WorkNum and runs that step. Step 1 opens the port, step 2
' identifies the module and reads its configuration, step 3 polls live registers, and steps 4-9
' serve requests flagged in ComCmd before returning to polling. InitConfig holds defaults,
' ModConfig what was last read from the module and IndataConfig what should be written;
' WriteConfig sends only the slots where the last two differ.
Imports System.IO.Ports
Imports EVSADEX.ParaSet
Module TALDAVEX6000MainF

    Public Sub Works()

        ' RealTimeData keeps 69 registers at 0-68, 11 at 69-79 and 83 at 80-162, matching the
        ' copies in TALDAVEX6000_Main.
        ReDim IndataConfig(TALDAVEX6000_PYMAX - 1)
        ReDim ModConfig(TALDAVEX6000_PYMAX - 1)
        ' BitData gets 21 elements, 0-20, matching the 21 status registers that step 3 of
        ' TALDAVEX6000_Main reads from address 0.
        ReDim BitData(20)
        ReDim RealTimeData(RealData_PY3 - 1)
        ReDim JZSJData(JZ_PY1 - 1)
        ReDim GetName(TALDAVEX6000_PYMAX - 1)
        ReDim InitConfig(TALDAVEX6000_PYMAX - 1)
        ' Step 9 reads a one-element JZAddrBuf as a request to write consecutive addresses
        ' starting at ComCmd.WriteJZData, and it resets the buffer to this state after every run.
        ReDim JZAddrBuf(0)
        ' Settings are loaded first because InitValue is used below for the baud rate. Elsewhere
        ' InitValue(1) chooses between Chinese and English text and InitValue(0) holds the model
        ' name.
        Call ReadInitValue() '读取配置文件
        Call ReadWords()
        Call InitConfig_Init()      '初始化初始配置
        Call AlarmName()            'Load报警
        ' Both working copies start equal to the defaults, so a WriteConfig run before any edit or
        ' read finds no differing slot and sends nothing.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        ' With no argument Config_To_String takes its initialisation branch, which fills both the
        ' working texts and their display copies.
        Call Config_To_String()
        '通讯设置
        COM.BaudRate = CInt(InitValue(3)) 'str波特率
        ' The baud rate set just above comes from InitValue(3) through CInt, which throws if that
        ' text is not numeric. The same text also picks the ticked menu item below.
        COM.DataBits = 8 '数据位
        COM.StopBits = StopBits.Two '停止位

        '中文菜单
        FrmMain.ToolStripMenuItem1.Checked = False
        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        FrmMain.ToolStripMenuItem5.Checked = False

        ' Exactly one rate item is ticked when InitValue(3) is one of the five listed rates; any
        ' other value leaves all five unticked after the resets above. The timer is enabled only
        ' after every array and setting above is in place.
        Select Case InitValue(3)
            Case "2400"
                FrmMain.ToolStripMenuItem1.Checked = True
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
            Case "38400"
                FrmMain.ToolStripMenuItem5.Checked = True
        End Select


        '启动定时器
        FrmMain.TmrMain.Enabled = True
    End Sub
    ''' <summary>
    ''' Moves the edited fault texts back into config slots before a write. Block i starts at
    ''' TALDAVEX6000_PYStrStart + 10 * i, so block 3 starts 30 slots in. Blocks 12-16 are never
    ''' handled here, and Config_string_addr_init marks exactly those blocks as not to be written.
    ''' </summary>
    Public Sub String_To_IndataConfig()

        Dim i As UInt16
        ' ControlSoftVer 0 has one text area and only blocks 0-11 are filled.
        If ControlSoftVer = 0 Then

            '故障设置字符
            For i = 0 To 11
                Config_string_define(i) = Str_sd(Config_string_define(i), False)
                Set_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_string_define(i), 2)
            Next
        Else
            '故障设置字符
            For i = 0 To 11
                ' The edited text is stored into the language copy picked by InitValue(1), where 0
                ' chooses the CN copy. Both copies are then passed on to their own areas, so the
                ' other language keeps its text.
                Config_string_define(i) = Str_sd(Config_string_define(i), False)
                If InitValue(1) = 0 Then
                    Config_string_define_CN(i) = Config_string_define(i)
                Else
                    Config_string_define_US(i) = Config_string_define(i)
                End If
                Set_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_string_define_CN(i), 2)
                Set_Str_Name(TALDAVEX6000_PYStrStart_US + 10 * i, Config_string_define_US(i), 2)
            Next

            '故障设置字符
            For i = 17 To 20
                ' Blocks 17-20 follow the same path as blocks 0-11; this range is handled only
                ' when ControlSoftVer is not 0.
                Config_string_define(i) = Str_sd(Config_string_define(i), False)
                If InitValue(1) = 0 Then
                    Config_string_define_CN(i) = Config_string_define(i)
                Else
                    Config_string_define_US(i) = Config_string_define(i)
                End If
                Set_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_string_define_CN(i), 2)
                Set_Str_Name(TALDAVEX6000_PYStrStart_US + 10 * i, Config_string_define_US(i), 2)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the fault text blocks out of config slots. Config_flag 1 fills the display copies, 2
    ''' fills the copies used for writing, and any other value fills both. ControlSoftVer 0 reads 17
    ''' blocks from one area; otherwise 21 blocks are read from both areas and InitValue(1) picks
    ''' which one is current.
    ''' </summary>
    Public Sub Config_To_String(Optional ByVal Config_flag As Byte = 0)

        Dim i As UInt16

        If ControlSoftVer = 0 Then

            '故障设置字符
            If Config_flag = 1 Then '用作配置显示
                For i = 0 To 16
                    ' Display mode touches only the display copy, so texts being edited in
                    ' Config_string_define are kept.
                    Config_string_define_dis(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                Next
            ElseIf Config_flag = 2 Then '用作配置写入
                For i = 0 To 16
                    ' There is only one area here, so the same slots are read a second time to
                    ' fill whichever language copy InitValue(1) selects.
                    Config_string_define(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    If InitValue(1) = 0 Then
                        Config_string_define_CN(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    Else
                        Config_string_define_US(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    End If

                Next
            Else
                '用作初始化

                For i = 0 To 16
                    ' Initialisation mode gives the working text and the display text the same
                    ' value.
                    Config_string_define(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    Config_string_define_dis(i) = Config_string_define(i)
                Next
            End If

        Else
            '故障设置字符
            If Config_flag = 1 Then '用作配置显示
                ' Both areas are read, and the display text follows the current language:
                ' InitValue(1) = 0 shows the CN copy and any other value shows the US copy.
                For i = 0 To 20
                    Config_string_define_CN_dis(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    Config_string_define_US_dis(i) = Get_Str_Name(TALDAVEX6000_PYStrStart_US + 10 * i, Config_flag, True)
                    If InitValue(1) = 0 Then
                        Config_string_define_dis(i) = Config_string_define_CN_dis(i)
                    Else
                        Config_string_define_dis(i) = Config_string_define_US_dis(i)
                    End If
                Next

            ElseIf Config_flag = 2 Then '用作配置写入
                For i = 0 To 20
                    ' Write mode refreshes both language copies and sets the working text from the
                    ' current language, leaving the display copies untouched.
                    Config_string_define_CN(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    Config_string_define_US(i) = Get_Str_Name(TALDAVEX6000_PYStrStart_US + 10 * i, Config_flag, True)
                    If InitValue(1) = 0 Then
                        Config_string_define(i) = Config_string_define_CN(i)
                    Else
                        Config_string_define(i) = Config_string_define_US(i)
                    End If
                Next
            Else
                '用作初始化

                For i = 0 To 20
                    ' Initialisation mode fills the language copies, the working text and the
                    ' display text in one pass.
                    Config_string_define_CN(i) = Get_Str_Name(TALDAVEX6000_PYStrStart + 10 * i, Config_flag, True)
                    Config_string_define_US(i) = Get_Str_Name(TALDAVEX6000_PYStrStart_US + 10 * i, Config_flag, True)
                    If InitValue(1) = 0 Then
                        Config_string_define_dis(i) = Config_string_define_CN(i)
                        Config_string_define(i) = Config_string_define_CN(i)
                    Else
                        Config_string_define_dis(i) = Config_string_define_US(i)
                        Config_string_define(i) = Config_string_define_US(i)
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the module's configuration into ModConfig and refreshes the display texts and alarm
    ''' names. It returns False without trying when Com_Hold is set. It also returns False, after
    ''' showing an error box, when ReadModConfig fails, and ModConfig is then left as it was.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        ReadConfig = False
        If Com_Hold = False Then
            ' ReadWriteFlag is 1 for reads; step 6 of TALDAVEX6000_Main sets it to 2 before
            ' writing.
            ReadWriteFlag = 1
            If ReadModConfig() = False Then

                MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Critical) '读取数据失败
            Else
                InData.CopyTo(ModConfig, 0)
                Config_To_String(1)
                AlarmName()
                ReadConfig = True
            End If
        End If
    End Function
    ''' <summary>
    ''' Marks which text blocks WriteConfig may send: blocks 0-11 and 17-20 get 1, and blocks 12-16
    ''' get 0 and are skipped. It runs at the start of every write, so the table is set before it is
    ''' consulted.
    ''' </summary>
    Private Sub Config_string_addr_init()
        Dim i As UInt16
        For i = 0 To 20
            Config_string_addr(i) = 1
        Next
        For i = 12 To 16
            Config_string_addr(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Sends, one register per call, every configuration slot whose IndataConfig value differs from
    ''' ModConfig. Each slot index is mapped to a module address by its range. It returns True only
    ''' when the progress bar ends at 100, which happens when the loop reaches the last slot. A
    ''' cancel or a refused retry leaves the bar lower. When Com_Hold is set it does nothing and
    ''' returns False.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        Dim i As Int32
        Dim add, No_2bit As UInt16
        Dim ErrFlag, WriteSuccess As Boolean

        WriteConfig = False
        ErrFlag = False
        WriteSuccess = False
        If Com_Hold Then Exit Function
        Call Config_string_addr_init()

        i = 0
        While i < TALDAVEX6000_PYMAX
            ' A slot is sent only when its wanted value differs from the module's copy; slots that
            ' match still advance the progress bar below. CancelFlag 0 stops the whole write at
            ' the next slot, hides the bar and the button, and returns False.
            If ModConfig(i) <> IndataConfig(i) And CancelFlag <> 0 Then 'Gotsomething

                If i < TALDAVEX6000_PY1 Then
                    ' For example, slot 5 maps to 4096 + 5 = 4101. Each later range subtracts its
                    ' own first slot, so every range starts at its own base address.
                    add = 4096 + i
                ElseIf i < TALDAVEX6000_PY2 Then '测控参数改变，长度
                    ' Setting i to the last slot of a range together with ErrFlag skips the rest
                    ' of it, because the i + 1 at the loop end lands on the next range's first
                    ' slot. Here slots 57-61 are skipped when RealTimeData(26) is below 25 or the
                    ' model is EVSADEX-old.
                    If (RealTimeData(26) < 25 Or InitValue(0) = "EVSADEX-old") AndAlso i >= 57 Then
                        ErrFlag = True 'Err
                        i = TALDAVEX6000_PY2 - 1
                    End If
                    add = 4352 + i - TALDAVEX6000_PY1
                ElseIf i < TALDAVEX6000_PY3 Then '测控参数改变，非长度
                    add = 4864 + i - TALDAVEX6000_PY2
                ElseIf i < TALDAVEX6000_PY4 Then
                    ' With ControlSoftVer 0 only slots 272-307 of this range are sent.
                    If ControlSoftVer = 0 Then
                        If i < 308 Then
                            add = 5888 + i - TALDAVEX6000_PY3
                        Else
                            ErrFlag = True 'Err
                            i = TALDAVEX6000_PY4 - 1
                        End If
                    Else
                        add = 5888 + i - TALDAVEX6000_PY3
                    End If

                ElseIf i < TALDAVEX6000_PY5 Then
                    add = 6144 + i - TALDAVEX6000_PY4
                ElseIf i < TALDAVEX6000_PY6 Then
                    add = 4608 + i - TALDAVEX6000_PY5
                ElseIf i < TALDAVEX6000_PY7 Then
                    add = 12288 + i - TALDAVEX6000_PY6
                ElseIf i < TALDAVEX6000_PY8 Then
                    add = 8192 + i - TALDAVEX6000_PY7
                ElseIf i < TALDAVEX6000_PY9 Then
                    ' Any changed slot in this range moves i to the range's last slot with ErrFlag
                    ' set. As a result nothing from TALDAVEX6000_PY8 to TALDAVEX6000_PY9 - 1 is
                    ' ever sent, and the address computed next is not used.
                    i = TALDAVEX6000_PY9 - 1
                    ErrFlag = True 'Err
                    add = 13568 + i - TALDAVEX6000_PY8
                ElseIf i < TALDAVEX6000_PYStrStart Then
                    ' This is the same range skip as above, covering everything up to the first
                    ' text slot, under the same test: old model or RealTimeData(26) below 25.
                    If RealTimeData(26) < 25 Or InitValue(0) = "EVSADEX-old" Then
                        ErrFlag = True 'Err
                        i = TALDAVEX6000_PYStrStart - 1
                    End If
                    add = 9472 + i - TALDAVEX6000_PY9

                ElseIf i < TALDAVEX6000_PYStrStart_US Then

                    ' Text slots are grouped ten per block, so integer division gives the block
                    ' number: slot PYStrStart + 123 is in block 12. A block whose
                    ' Config_string_addr entry is not 1 is skipped by moving i to its last slot,
                    ' here PYStrStart + 129, so the loop continues with block 13.
                    No_2bit = (i - TALDAVEX6000_PYStrStart) \ 10
                    If Config_string_addr(No_2bit) <> 1 Then
                        ErrFlag = True 'Err
                        i = TALDAVEX6000_PYStrStart + (No_2bit + 1) * 10 - 1
                    End If

                    ' The first text area starts at module address 32768; the second, below,
                    ' starts at 36864.
                    add = 32768 + i - TALDAVEX6000_PYStrStart
                ElseIf i < TALDAVEX6000_PYMAX Then
                    ' The second text area is written only when ControlSoftVer is not 0.
                    If ControlSoftVer = 0 Then
                        ErrFlag = True 'Err
                        i = TALDAVEX6000_PYMAX - 1
                    Else
                        No_2bit = (i - TALDAVEX6000_PYStrStart_US) \ 10
                        If Config_string_addr(No_2bit) <> 1 Then
                            ErrFlag = True 'Err
                            i = TALDAVEX6000_PYStrStart_US + (No_2bit + 1) * 10 - 1
                        End If

                        add = 36864 + i - TALDAVEX6000_PYStrStart_US
                    End If
                Else
                    ErrFlag = True 'Err
                End If

                ' ErrFlag marks a skipped range. It is cleared in the Else branch so that the next
                ' changed slot is handled normally.
                If ErrFlag = False Then
                    If InitValue(0) = "EVSADEX-old" Then
                        ' For EVSADEX-old, addresses 4391-4394 (slots 53-56) are left untouched
                        ' even when changed.
                        If add < 4391 Or add > 4394 Then
                            ' On failure the user may retry: i is stepped back one so that the i +
                            ' 1 at the loop end lands on the same slot again. Choosing Cancel
                            ' leaves the loop with the bar below 100, so the write reports
                            ' failure.
                            If ReadWriteData(0, 6, add, IndataConfig(i), 0) = False Then '写操作
                                If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                                    i = i - 1
                                Else
                                    Exit While
                                End If
                            End If
                        End If
                    Else
                        ' Same write and retry handling as the old-model branch, without the
                        ' address gap.
                        If ReadWriteData(0, 6, add, IndataConfig(i), 0) = False Then '写操作
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                                i = i - 1
                            Else
                                Exit While
                            End If
                        End If
                    End If
                Else
                    ErrFlag = False
                End If

            ElseIf CancelFlag = 0 Then
                WriteSuccess = False
                With FrmMain
                    .ToolStripProgressBar1.Visible = False
                    .Button1.Visible = False
                End With
                Exit Function
            End If
            With FrmMain
                .ToolStripProgressBar1.Visible = True
                .Button1.Visible = True
                ' Integer division spreads the slots over 30-100 percent: slot 0 gives 30, and the
                ' last slot, TALDAVEX6000_PYMAX - 1, gives exactly 100, the value the success test
                ' after the loop checks for.
                .ToolStripProgressBar1.Value = 30 + (i * 70 \ (TALDAVEX6000_PYMAX - 1))
            End With
            i = i + 1
        End While

        If FrmMain.ToolStripProgressBar1.Value = 100 Then '成功写入
            WriteSuccess = True
        End If
        Return WriteSuccess

    End Function


    ''' <summary>
    ''' Runs one step per call. WorkNum is raised first, so a step that sets it to 2 makes the next
    ''' call run step 3 (polling), and setting it to 0 makes the next call reopen the port in step
    ''' 1. A step that leaves WorkNum unchanged passes control to the next step. Step 3 moves on
    ''' only while ComCmd.RemoteControl is nonzero; each later step moves on only when the next
    ''' step's request flag is set, and otherwise returns to polling.
    ''' </summary>
    Public Sub TALDAVEX6000_Main()
        Dim j As Int32

        WorkNum = CByte(WorkNum + 1)
        Select Case WorkNum
            Case 1
                ' Step 1 clears the pending requests and asks step 2 to identify the module
                ' (RModeConfig) before the port is opened.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0

                ' On a communication error or a failed open, WorkNum goes to 0, so every call
                ' retries step 1 until the port opens.
                If Com_Err = False Then
                    If OpenCom() = False Then
                        WorkNum = 0
                    End If
                Else
                    WorkNum = 0
                End If
            Case 2
                ' When no identification is pending, WorkNum stays 2, so polling starts on the
                ' next call.
                If ComCmd.RModeConfig = False Then Exit Sub
                ' Register 42 is stored as RealTimeData(26), the value that WriteConfig and step 5
                ' compare with 25. On failure it is set to 0, which makes that test true.
                If ReadWriteData(ModAddr, 3, 42, 1, 0) = False Then
                    WorkNum = 0

                    RealTimeData(26) = 0

                Else
                    RealTimeData(26) = InData(0)

                    ' ControlSoftVer is set to 1 whenever register 42 reads, so the two-area text
                    ' handling applies from here on.
                    ControlSoftVer = 1

                    '串口通信异常
                    If ReadWriteData(ModAddr, 3, 4096, 1, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    ControlType = TALDAVEX6000TYPE
                    ' A failed configuration read sends the machine back to step 1. RModeConfig is
                    ' still cleared below, but step 1 sets it again, so identification repeats.
                    If ReadModConfig() = False Then
                        WorkNum = 0
                    Else
                        InData.CopyTo(ModConfig, 0)
                        Config_To_String(1)
                        AlarmName()
                    End If
                    FrmMain.TreeLanguage()
                    '读参数配置
                    ComCmd.RModeConfig = False
                End If

            Case 3
                If ControlType = TALDAVEX6000TYPE Then
                    ' The 21 status registers at address 0 fill BitData(0) to BitData(20); a
                    ' failed read restarts from step 1.
                    If ReadWriteData(ModAddr, 3, 0, 21, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ReDim BitData(20)
                    For j = 0 To 20

                        BitData(j) = InData(j) '读取实时状态寄存器
                    Next
                    ' RealTimeData(25) is compared with the known type codes to set the shown
                    ' model name; an unrecognised code shows a checking text in the current
                    ' language.
                    If RealTimeData(25) = TALDAVEX6000TYPEA Then
                        ControlTypeStr = "EVSADEX-old"
                    ElseIf RealTimeData(25) = TALDAVEX6000EG Then
                        ControlTypeStr = "TALDAVEX6000EG"
                    ElseIf RealTimeData(25) = TALDAVEX6000ED Then
                        ControlTypeStr = "TALDAVEX6000ED"
                    ElseIf RealTimeData(25) = TALDAVEX6000E Then
                        ControlTypeStr = "TALDAVEX6000E"
                    ElseIf RealTimeData(25) = TALDAVEX6000S Then
                        ControlTypeStr = "EVSADEX"

                    Else
                        ControlTypeStr = CStr(IIf(InitValue(1) = 0, "型号检测中", "Type is checking "))
                    End If
                    TypeFlag = True
                End If

                ' This block of 210 registers from 4864 is not required: on failure CGQData keeps
                ' its old values and WorkNum is not touched.
                If ReadWriteData(ModAddr, 3, 4864, 210, 0) = True Then
                    For j = 0 To CGQData.Length - 1
                        CGQData(j) = InData(j)
                    Next
                End If

                ' The selected tree node's tag decides which live registers are read; a tag not
                ' listed reads nothing more. Any failed read sets WorkNum to 0, which also defeats
                ' the test after this block, so the next call reopens the port.
                Select Case Tag_treeview
                    Case 1114112, 1118208, 1122304
                        If ControlType = TALDAVEX6000TYPE Then
                            If ReadWriteData(ModAddr, 3, 16, 69, 0) = False Then
                                WorkNum = 0
                            Else
                                For j = 0 To 68
                                    RealTimeData(j) = InData(j) '读取实时状态寄存器
                                Next
                            End If
                        End If
                    Case 1126400
                        If ControlType = TALDAVEX6000TYPE Then
                            If ReadWriteData(ModAddr, 3, 16, 69, 0) = False Then
                                WorkNum = 0
                            Else
                                For j = 0 To 68
                                    RealTimeData(j) = InData(j) '读取实时状态寄存器
                                Next
                            End If
                        End If
                    Case 1130496
                        ' These 11 registers from 512 land at RealData_PY1 onward, and the 83
                        ' registers from 30720 land at RealData_PY2 onward, following the layout
                        ' noted in Works.
                        If ReadWriteData(ModAddr, 3, 512, 11, 0) = False Then
                            WorkNum = 0
                        Else
                            For j = 0 To 10
                                RealTimeData(RealData_PY1 + j) = InData(j) '读取实时状态寄存器
                            Next
                        End If
                    Case 1134592
                        If ReadWriteData(ModAddr, 3, 30720, 83, 0) = False Then
                            WorkNum = 0
                        Else
                            For j = 0 To 82
                                RealTimeData(RealData_PY2 + j) = InData(j) '读取实时状态寄存器
                            Next
                        End If
                    Case 1183744 '读取实时数据查询
                        If ControlType = TALDAVEX6000TYPE Then
                            If ReadWriteData(ModAddr, 3, 16, 69, 0) = False Then
                                WorkNum = 0
                            Else
                                For j = 0 To 68
                                    RealTimeData(j) = InData(j)
                                Next
                                ' This view also reads the 36 registers at 6400 into JZSJData, but
                                ' only after the status block has been read.
                                If ReadWriteData(ModAddr, 3, 6400, 36, 0) = False Then
                                    WorkNum = 0
                                Else
                                    For j = 0 To 35
                                        JZSJData(j) = InData(j)
                                    Next
                                End If
                            End If
                        End If

                    Case 1179648
                        If ControlType = TALDAVEX6000TYPE Then
                            If ReadWriteData(ModAddr, 3, 16, 69, 0) = False Then
                                WorkNum = 0
                            Else
                                For j = 0 To 68
                                    RealTimeData(j) = InData(j) '读取实时状态寄存器
                                Next
                            End If
                        End If
                End Select
                ' Polling repeats by setting WorkNum back to 2. A pending remote-control command
                ' leaves it at 3, so the next call runs step 4.
                If WorkNum = 3 And
                    ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                End If
            Case 4
                If ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' ComCmd.RemoteControl holds the target plus one, so 0 means no request. While
                ' RemoteControlFlag is 0 the value sent is False; otherwise it is &HFF00. The flag
                ' is set to 1 after every successful send.
                If RemoteControlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, False, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                RemoteControlFlag = 1
                ComCmd.RemoteControl = 0
                If WorkNum = 4 And ComCmd.RConfig = False Then
                    WorkNum = 2
                End If
            Case 5
                If ComCmd.RConfig = False Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' Both ModConfig (through ReadConfig) and IndataConfig receive the block just
                ' read, so right afterwards there is nothing for WriteConfig to send.
                Display_Output_Custom = True
                ControlType = TALDAVEX6000TYPE
                If ReadConfig() = True Then

                    With FrmMain
                        .ToolStripProgressBar1.Value = 100
                        .ToolStripProgressBar1.Visible = False
                        .ToolStripProgressBar1.Value = 0
                    End With

                    InData.CopyTo(IndataConfig, 0)

                    ' For old or low-version modules, slots 58 and 59 and the range from
                    ' TALDAVEX6000_PY9 to the first text slot are replaced in IndataConfig only,
                    ' so ModConfig still holds what the module returned. This test runs before
                    ' InitValue(0) is updated below, so it uses the previous model name.
                    If RealTimeData(26) < 25 Or InitValue(0) = "EVSADEX-old" Then
                        IndataConfig(58) = 30
                        IndataConfig(59) = 10

                        For j = TALDAVEX6000_PY9 To TALDAVEX6000_PYStrStart - 1
                            IndataConfig(j) = InitConfig(j)
                        Next


                    End If

                    Call Config_To_String(2)
                    ReadWriteFlag = 1
                    '禁用时间，不刷新
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True

                    FrmMain.ToolStripLabel4.Text = CStr(IIf(InitValue(1) = 1, "Current Module:", "当前模块："))
                    FrmMain.ToolStripLabel4.Visible = True

                    ' InitValue(0) takes the model name from RealTimeData(25). A code of 0 is
                    ' treated as EVSADEX, and any other unknown code keeps the previous name.
                    ' WriteConfig relies on this value for its EVSADEX-old rules.
                    If RealTimeData(25) = TALDAVEX6000TYPEA Then
                        InitValue(0) = "EVSADEX-old"
                    ElseIf RealTimeData(25) = TALDAVEX6000EG Then
                        InitValue(0) = "TALDAVEX6000EG"
                    ElseIf RealTimeData(25) = TALDAVEX6000ED Then
                        InitValue(0) = "TALDAVEX6000ED"
                    ElseIf RealTimeData(25) = TALDAVEX6000E Then
                        InitValue(0) = "TALDAVEX6000E"
                    ElseIf RealTimeData(25) = TALDAVEX6000S Then
                        InitValue(0) = "EVSADEX"
                    ElseIf RealTimeData(25) = 0 Then '部分模块的型号寄存器存在问题。
                        InitValue(0) = "EVSADEX"
                    End If
                    FrmMain.ToolStripTextBox4.Text = CStr(IIf(InitValue(1) = 1, InitValue(0) + "Module", InitValue(0) + "模块"))

                    FrmMain.TALDAVEX6000MenuItem.Checked = True
                    FrmMain.RPU560MenuItem.Checked = False
                    FrmMain.ToolStripTextBox4.Visible = True
                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    FrmMain.TreeView1.Nodes.Item(1).Expand()
                    FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
                    FrmMain.TreeLanguage()

                Else
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ' The request is cleared whether or not the read worked.
                ComCmd.RConfig = False
                Display_Output_Custom = False
                If WorkNum = 5 And ComCmd.WConfig = False Then
                    WorkNum = 2
                End If
            Case 6
                If ComCmd.WConfig = False Then
                    WorkNum = 2
                    Exit Sub
                End If

                '没有登录
                If OperatePower = 0 Or OperatePower = 3 Then
                    ' The login dialog is shown for levels 0 and 3, and the write goes ahead only
                    ' if OperatePower is then 1, 2, 4 or 5.
                    InPW.ShowDialog()
                End If
                '显示写入进度
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                    With FrmMain
                        .ToolStripProgressBar1.Value = 0
                        .ToolStripProgressBar1.Visible = True
                        .Button1.Text = CStr(IIf(InitValue(1) = 1, "Cancel", "取消"))
                        .Button1.Visible = True
                    End With

                    ReadWriteFlag = 2 '写操作

                    '禁用  显示数据  不刷新时间
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True
                    ' Edited texts are passed back to their config slots before WriteConfig
                    ' compares IndataConfig with ModConfig.
                    String_To_IndataConfig()
                    '配置需要暂停数据首页刷新

                    If WriteConfig() = True Then

                        ComCmd.RModeConfig = True

                        ' After a successful write, the configuration is read back into ModConfig
                        ' so that it reflects what the module now holds.
                        If ReadModConfig() = True Then
                            InData.CopyTo(ModConfig, 0)
                            Config_To_String(1)
                            AlarmName()
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                            With FrmMain
                                .ToolStripProgressBar1.Visible = False
                                .Button1.Visible = False
                                FrmMain.TreeLanguage()
                            End With
                        Else
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示)) '写配置文件失败
                            ' A failed read-back restarts from step 1; a failed write does not
                            ' change WorkNum.
                            WorkNum = 0
                        End If
                        ComCmd.RModeConfig = False
                    Else
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示)) '写配置文件失败
                    End If
                Else
                    MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
                    '如果用户没有修改权限，用户不可以尝试写参数，则将写进度条条屏蔽，然后将其恢复
                    With FrmMain
                        .ToolStripProgressBar1.Visible = False
                        .Button1.Visible = False
                        .ToolStripProgressBar1.Value = 0
                    End With
                End If
                ' CancelFlag is set back to 1 so that the next WriteConfig is not stopped at its
                ' first slot.
                CancelFlag = 1
                ComCmd.WConfig = False 'Config write finished

                If WorkNum = 6 And ComCmd.ReadEventLog = False Then
                    WorkNum = 2
                End If
            Case 7
                If ComCmd.ReadEventLog = False Then
                    WorkNum = 2
                    Exit Sub
                End If

                ' The log is read only when ReadAlarmOrEventLog is set; otherwise the request is
                ' just cleared. ReadAlarmlog leaves the bar visible, so it is hidden and reset
                ' here.
                If ComCmd.ReadAlarmOrEventLog Then

                    If ReadAlarmlog() = True Then
                        MsgBox(Info(info_Text.读记录成功))
                    Else
                        MsgBox(Info(info_Text.读记录失败))
                    End If
                End If

                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.ToolStripProgressBar1.Value = 0

                ComCmd.ReadEventLog = False

                If WorkNum = 7 And ComCmd.ClrEventLog = False Then
                    WorkNum = 2
                End If
            Case 8
                If ComCmd.ClrEventLog = False Then
                    WorkNum = 2
                    Exit Sub
                End If
                '输入密码
                If OperatePower = 0 Then
                    ' Clearing asks for a login only at level 0 and is allowed at levels 1-5, a
                    ' wider set than for writing configuration.
                    InPW.ShowDialog()
                End If

                '没有密码，无权操作
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 _
                    Or OperatePower = 4 Or OperatePower = 5 Then
                    ' Zero is written to &H6000 and then to &H6001, the registers ReadAlarmlog
                    ' reads as record count and start index. The second write is tried only if the
                    ' first succeeds, and the grid is emptied only when both succeed.
                    If ComCmd.ReadAlarmOrEventLog Then
                        '机旁检测到的停机故障
                        If ReadWriteData(0, 6, &H6000, 0, 0) = False Then
                            MsgBox(Info(info_Text.清除记录失败), MsgBoxStyle.OkOnly)

                        Else
                            If ReadWriteData(0, 6, &H6001, 0, 0) = False Then
                                MsgBox(Info(info_Text.清除记录失败), MsgBoxStyle.OkOnly)

                            Else
                                With Frm_Display_Event
                                    .DataGridView1.Rows.Clear()
                                    .DataGridView1.Refresh()
                                    MsgBox(Info(info_Text.清除记录成功), MsgBoxStyle.OkOnly)
                                End With
                            End If
                        End If
                    End If
                End If
                ComCmd.ClrEventLog = False

                If WorkNum = 8 And ComCmd.WriteJZData = 0 Then
                    WorkNum = 2
                End If
            Case 9
                If ComCmd.WriteJZData = 0 Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' A login is asked at levels 0 and 2; the writes run only at levels 1, 3, 4 and 5.
                If OperatePower = 0 Or OperatePower = 2 Then
                    InPW.ShowDialog()
                End If


                If OperatePower = 1 Or OperatePower = 3 _
                    Or OperatePower = 4 Or OperatePower = 5 Then
                    For j = 0 To JZDataBuf.Length - 1
                        ' With a one-element JZAddrBuf, values go to consecutive addresses from
                        ' the low 16 bits of ComCmd.WriteJZData, so 6400 with three values writes
                        ' to 6400, 6401 and 6402. Otherwise JZAddrBuf(j) gives each value's
                        ' address, so it needs at least as many entries as JZDataBuf. A failed
                        ' write stops the rest and restarts from step 1.
                        If JZAddrBuf.Length = 1 Then
                            If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF&) + j, JZDataBuf(j), 0) = False Then '写操作
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit For
                            End If
                        Else
                            If ReadWriteData(0, 6, JZAddrBuf(j), JZDataBuf(j), 0) = False Then '写操作
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' Resetting JZAddrBuf to one element puts the next request back in consecutive
                ' mode.
                ReDim JZAddrBuf(0)
                ComCmd.WriteJZData = 0

                If WorkNum = 9 Then
                    WorkNum = 2
                End If
            Case Else
                ' Any value outside 1-9 becomes 1 here, so the next call runs step 2.
                WorkNum = 1 '初始化Work 为1
        End Select
    End Sub
    ''' <summary>
    ''' Gives the text of a start/stop event. num must be 2, and Num1 from 0 to 8 picks the start or
    ''' stop source, in Chinese when InitValue(1) is 0 and in English when it is 1. Other Num1
    ''' values, or another InitValue(1), give an empty string, and any other num gives a single
    ''' space.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        EventLogName = ""
        Select Case num
            Case 2
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            EventLogName = "机旁起动"
                        Case 1
                            EventLogName = "机旁停机"
                        Case 2
                            EventLogName = "遥控起动"
                        Case 3
                            EventLogName = "遥控停机"
                        Case 4
                            EventLogName = "自动起动"
                        Case 5
                            EventLogName = "自动停机"
                        Case 6
                            EventLogName = "输入起动"
                        Case 7
                            EventLogName = "输入停机"
                        Case 8
                            EventLogName = "强制起动"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            EventLogName = "Local Start"
                        Case 1
                            EventLogName = "Local Stop"
                        Case 2
                            EventLogName = "Remote Start"
                        Case 3
                            EventLogName = "Remote Stop"
                        Case 4
                            EventLogName = "Auto Start"
                        Case 5
                            EventLogName = "Auto Stop"
                        Case 6
                            EventLogName = "Input Start"
                        Case 7
                            EventLogName = "Input Stop"
                        Case 8
                            EventLogName = "Force Start"
                    End Select
                End If
            Case Else
                EventLogName = " "
        End Select

    End Function
    ''' <summary>
    ''' Reads the event log into EventRecord and shows it. Two registers at &amp;H6000 give the
    ''' record count and a start index, and the records follow from &amp;H6002 at five registers
    ''' each. It returns False on a failed read; if the record read fails, EventRecord is already
    ''' resized but left unfilled.
    ''' </summary>
    Public Function ReadAlarmlog() As Boolean

        Dim RecordTemp As String
        Dim Alarmnum As Byte
        Dim i As Int32
        Dim num As UInt16
        Dim iCount As UInt16
        Dim StartNum As UInt16 'buffer start address


        If ReadWriteData(ModAddr, 3, &H6000, 2, 0) = False Then
            Return False
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True

        num = InData(0)
        StartNum = InData(1) 'call start address
        If num = 0 Then
            ' ReDim to -1 gives an empty array, and the display form is not refreshed in this
            ' case.
            ReDim EventRecord(-1)
            Return True
        Else
            ReDim EventRecord(num - 1)
        End If

        FrmMain.ToolStripProgressBar1.Value = 10
        ' A single read fetches all records, so 10 records take 50 registers.
        If ReadWriteData(ModAddr, 3, &H6002, 5 * num, 0) = False Then
            Return False
        End If
        '读记录,调用数值排序
        FrmMain.ToolStripProgressBar1.Value = 55
        i = 0
        ' iCount walks the buffer five registers per record, while i counts records.
        For iCount = i To num * 5 - 1 Step 5

            ' The high byte of the first register is the record kind and the low byte its code.
            ' Kind 1 is named through AlarmLogName and kind 2 through EventLogName; any other kind
            ' gets a blank type but is still named through AlarmLogName.
            Alarmnum = CByte(InData(iCount + 0) >> 8)
            Select Case Alarmnum
                Case 1
                    EventRecord(i).EventType = Info(ParaSet.info_Text.停机报警)
                    RecordTemp = AlarmLogName(Alarmnum, InData(iCount + 0) Mod &H100)
                    ' The fifth register holds the alarm number with its bytes swapped, so &H1234
                    ' is shown as &H3412, which is 13330.
                    EventRecord(i).AlarmNum = CStr((InData(iCount + 4) Mod &H100) * &H100 + (InData(iCount + 4) >> 8))
                Case 2
                    EventRecord(i).EventType = Info(ParaSet.info_Text.起停机事件)
                    RecordTemp = EventLogName(Alarmnum, InData(iCount + 0) Mod &H100)
                    EventRecord(i).AlarmNum = ""
                Case Else
                    EventRecord(i).EventType = " "
                    RecordTemp = AlarmLogName(Alarmnum, InData(iCount + 0) Mod &H100)
                    EventRecord(i).AlarmNum = CStr((InData(iCount + 4) Mod &H100) * &H100 + (InData(iCount + 4) >> 8))
            End Select
            EventRecord(i).EventItem = RecordTemp
            ' Date and time are packed one field per byte, each printed with two digits. Register
            ' 1 holds the two-digit year (prefixed with 20) and the month, register 2 the day and
            ' hour, and register 3 the minute and second.
            EventRecord(i).EventDate = "20" & Format(CUShort(InData(iCount + 1) >> 8), "00") & "-" & Format(CUShort(InData(iCount + 1) Mod &H100), "00") & "-" & Format(CUShort(InData(iCount + 2) >> 8), "00")
            EventRecord(i).EventTime = Format(CUShort(InData(iCount + 2) Mod &H100), "00") & ":" & Format(CUShort(InData(iCount + 3) >> 8), "00") & ":" & Format(CUShort(InData(iCount + 3) Mod &H100), "00")

            i = i + 1
        Next
        FrmMain.ToolStripProgressBar1.Value = 95
        ' Fewer than 99 records are simply reversed, so the last one read comes first. From 99
        ' records on, StartNum splits the buffer and each part is reversed in place: with 99
        ' records and StartNum 40, indices 0-39 and 40-98 are reversed separately. A StartNum of 0
        ' reverses the whole array.
        If num < 99 Then
            Array.Reverse(EventRecord)
        Else
            If StartNum = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, StartNum)
                Array.Reverse(EventRecord, StartNum, num - StartNum)
            End If
        End If

        Frm_Display_Event.ReadAlarmLog_Dis()

        Return True

    End Function
End Module
