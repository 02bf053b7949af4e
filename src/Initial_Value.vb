''' <summary>
''' Builds the lookup tables the rest of the program reads: alarm texts in GetActionName, parameter
''' names in GetName, default values in InitConfig and one action code per alarm slot in ActionType.
''' Each routine ReDims its array without Preserve, so another call discards every entry written
''' there since. AlarmName and Fun_Name_init choose Chinese or English from InitValue(1) at call
''' time and leave every entry Nothing for any other value, so a change of InitValue(1) needs
''' another call. GetActionName and ActionType share one layout of 21 blocks of 16 slots, and
''' GetName and InitConfig share the same block offsets from 0 to 793.
''' </summary>
Module Initial_Value

    ''' <summary>
    ''' Fills GetActionName with alarm texts laid out as 21 blocks of 16, where slot = 16 × block +
    ''' position. For example, block 14 position 6 is 16 × 14 + 6 = 230, the over-current trip text.
    ''' m holds the base of the block being written. Later writes overwrite earlier ones, so the
    ''' order of the steps decides the final text of a slot. A slot that neither the enum loop nor
    ''' any later step writes stays Nothing.
    ''' </summary>
    Sub AlarmName()
        Dim m As Integer = 0
        ' 16 * 21 - 1 is the upper bound, so the array has 336 slots, 0 to 335, the same count
        ' HGM_Action_Init gives ActionType. Without Preserve every slot starts as Nothing on each
        ' call.
        ReDim GetActionName(16 * 21 - 1)
        ' InitValue(1) picks the language: 0 writes Chinese texts, 1 English. Any other value
        ' skips both branches and leaves all 336 slots Nothing.
        If InitValue(1) = 0 Then
            ' Block 0 holds the common alarm and mode states. Positions 3, 4, 5, 7, 13 and 15 are
            ' not written and stay Nothing, the same gaps the English branch leaves.
            GetActionName(0) = "公共报警"
            GetActionName(1) = "公共停机报警"
            GetActionName(2) = "公共警告报警"
            GetActionName(6) = "系统在风浪模式"
            GetActionName(8) = "系统在机旁模式"
            GetActionName(9) = "系统在遥控模式"
            GetActionName(10) = "系统在越控模式"
            GetActionName(11) = "系统在自检模式"
            GetActionName(12) = "系统在自动模式"
            GetActionName(14) = "机组正常运行"

            ' Each pass seeds position i1 of blocks 1 to 9 and 13 with the name of the enum member
            ' whose value is i1; [Enum].GetName gives Nothing where an enum has no such member.
            ' The steps below overwrite part of several of these blocks, so an enum name survives
            ' only where no later step writes. That covers all of blocks 1, 4 and 9, and slots 54,
            ' 55, 57, 58 and 63 of block 3. It also covers 87, 91 and 95 of block 5, 109 of block
            ' 6, 118 to 127, 134 to 143 and 212 to 223.
            m = 16
            For i1 = 0 To 15
                GetActionName(m * 1 + i1) = [Enum].GetName(GetType(JianKong1), i1)
                GetActionName(m * 2 + i1) = [Enum].GetName(GetType(JianKong2), i1)
                GetActionName(m * 3 + i1) = [Enum].GetName(GetType(JianKong3), i1)
                GetActionName(m * 4 + i1) = [Enum].GetName(GetType(JianKong4), i1)
                GetActionName(m * 5 + i1) = [Enum].GetName(GetType(JianKong5), i1)
                GetActionName(m * 6 + i1) = [Enum].GetName(GetType(JianKong6), i1)
                GetActionName(m * 7 + i1) = [Enum].GetName(GetType(JianKong7), i1)
                GetActionName(m * 8 + i1) = [Enum].GetName(GetType(JianKong8), i1)
                GetActionName(m * 9 + i1) = [Enum].GetName(GetType(JianKong9), i1)
                ' Blocks 10 to 12 (160 to 207) have no line in this loop and nothing later writes
                ' them, so they stay Nothing in the Chinese branch.
                GetActionName(m * 13 + i1) = [Enum].GetName(GetType(JianKong13), i1)
            Next

            ' Block 2 (32 to 47) has all 16 positions written here, so none of the JianKong2 names
            ' from the loop remain. Sensor texts dis(6) to dis(11) take two positions each, high
            ' then low: sensor k starts at 32 + 2 × (k − 6), e.g. k = 9 gives 38 and 39. The
            ' strings are taken at call time, so a later change to Config_string_define_dis shows
            ' only after AlarmName runs again.
            m = 32
            GetActionName(m + 0) = Config_string_define_dis(6) + "高"
            GetActionName(m + 1) = Config_string_define_dis(6) + "低"
            GetActionName(m + 2) = Config_string_define_dis(7) + "高"
            GetActionName(m + 3) = Config_string_define_dis(7) + "低"
            GetActionName(m + 4) = Config_string_define_dis(8) + "高"
            GetActionName(m + 5) = Config_string_define_dis(8) + "低"
            GetActionName(m + 6) = Config_string_define_dis(9) + "高"
            GetActionName(m + 7) = Config_string_define_dis(9) + "低"
            GetActionName(m + 8) = Config_string_define_dis(10) + "高"
            GetActionName(m + 9) = Config_string_define_dis(10) + "低"
            GetActionName(m + 10) = Config_string_define_dis(11) + "高"
            GetActionName(m + 11) = Config_string_define_dis(11) + "低"

            ' Positions 12 to 15 take dis(17) to dis(20) with no suffix. Block 13 repeats the same
            ' four texts at 208 to 211 in both branches.
            GetActionName(m + 12) = Config_string_define_dis(17)
            GetActionName(m + 13) = Config_string_define_dis(18)
            GetActionName(m + 14) = Config_string_define_dis(19)
            GetActionName(m + 15) = Config_string_define_dis(20)

            ' Block 3 (48 to 63): dis(0) to dis(5) go to 48 to 53 in the same order, with no
            ' suffix.
            m = 48
            GetActionName(m + 0) = Config_string_define_dis(0)
            GetActionName(m + 1) = Config_string_define_dis(1)
            GetActionName(m + 2) = Config_string_define_dis(2)
            GetActionName(m + 3) = Config_string_define_dis(3)
            GetActionName(m + 4) = Config_string_define_dis(4)
            GetActionName(m + 5) = Config_string_define_dis(5)

            GetActionName(m + 8) = "安保紧急停机"
            GetActionName(m + 14) = "安保超速停机"

            ' Positions 11 to 13 (59 to 61) read from Config_string_define, not the _dis array the
            ' rest of this routine uses.
            GetActionName(m + 11) = Config_string_define(14)
            GetActionName(m + 12) = Config_string_define(15)
            GetActionName(m + 13) = Config_string_define(16)

            ' Block 5 (80 to 95) gives dis(6) to dis(9) each a group of four positions in the
            ' order open, high, low. Sensor k starts at 80 + 4 × (k − 6), e.g. dis(8) starts at
            ' 88. The fourth position of the first group (83) holds the power-fault text; 87, 91
            ' and 95 keep their JianKong5 names.
            m = 80
            GetActionName(m + 0) = Config_string_define_dis(6) + "开路"
            GetActionName(m + 1) = Config_string_define_dis(6) + "高"
            GetActionName(m + 2) = Config_string_define_dis(6) + "低"

            GetActionName(m + 4) = Config_string_define_dis(7) + "开路"
            GetActionName(m + 5) = Config_string_define_dis(7) + "高"
            GetActionName(m + 6) = Config_string_define_dis(7) + "低"

            GetActionName(m + 8) = Config_string_define_dis(8) + "开路"
            GetActionName(m + 9) = Config_string_define_dis(8) + "高"
            GetActionName(m + 10) = Config_string_define_dis(8) + "低"

            ' Written after the dis(8) group, but it is the only write to 83 in this branch, so
            ' its place in the sequence does not change the result.
            GetActionName(m + 3) = "电源故障"

            GetActionName(m + 12) = Config_string_define_dis(9) + "开路"
            GetActionName(m + 13) = Config_string_define_dis(9) + "高"
            GetActionName(m + 14) = Config_string_define_dis(9) + "低"

            ' Block 6 (96 to 111) continues the open/high/low triplets for dis(10) at 96 and
            ' dis(11) at 99, with no spare fourth position. dis(0) to dis(5) follow at 102 to 107.
            ' Position 13 (109) is not written and keeps its JianKong6 name.
            m = 96
            GetActionName(m + 0) = Config_string_define_dis(10) + "开路"
            GetActionName(m + 1) = Config_string_define_dis(10) + "高"
            GetActionName(m + 2) = Config_string_define_dis(10) + "低"

            GetActionName(m + 3) = Config_string_define_dis(11) + "开路"
            GetActionName(m + 4) = Config_string_define_dis(11) + "高"
            GetActionName(m + 5) = Config_string_define_dis(11) + "低"

            GetActionName(m + 6) = Config_string_define_dis(0)
            GetActionName(m + 7) = Config_string_define_dis(1)

            GetActionName(m + 8) = Config_string_define_dis(2)
            GetActionName(m + 9) = Config_string_define_dis(3)
            GetActionName(m + 10) = Config_string_define_dis(4)
            GetActionName(m + 11) = Config_string_define_dis(5)

            ' Position 12 is 108, and positions 14 and 15 are 110 and 111; the matching texts for
            ' the second power source sit in the next block at 116 and 117.
            GetActionName(m + 12) = "ECU警告"
            GetActionName(m + 14) = "电源1过压警告"
            GetActionName(m + 15) = "电源1欠压警告"

            ' Block 7 (112 to 127): break texts for dis(2) to dis(5) at 112 to 115 and the second
            ' power source at 116 and 117. Slots 118 to 127 keep their JianKong7 names.
            m = 112
            GetActionName(m + 0) = Config_string_define_dis(2) + "断线"
            GetActionName(m + 1) = Config_string_define_dis(3) + "断线"
            GetActionName(m + 2) = Config_string_define_dis(4) + "断线"
            GetActionName(m + 3) = Config_string_define_dis(5) + "断线"

            GetActionName(m + 4) = "电源2过压警告"
            GetActionName(m + 5) = "电源2欠压警告"

            ' Block 8 (128 to 143): indication texts for dis(0) to dis(5) at 128 to 133, with 134
            ' to 143 keeping their JianKong8 names. HGM_Action_Init gives this block its own code,
            ' 2.
            m = 128
            GetActionName(m + 0) = Config_string_define_dis(0) + "指示"
            GetActionName(m + 1) = Config_string_define_dis(1) + "指示"
            GetActionName(m + 2) = Config_string_define_dis(2) + "指示"
            GetActionName(m + 3) = Config_string_define_dis(3) + "指示"
            GetActionName(m + 4) = Config_string_define_dis(4) + "指示"
            GetActionName(m + 5) = Config_string_define_dis(5) + "指示"

            ' Five steps of 16 move m from 128 to 208 and skip blocks 9 to 12 (144 to 207). Block
            ' 9 keeps its enum names, and blocks 10 to 12 stay Nothing. The number of steps fixes
            ' where the next texts land; one step fewer would write them into block 12 instead of
            ' 13.
            m = m + 16
            m = m + 16
            m = m + 16
            m = m + 16
            m = m + 16
            ' Block 13 (208 to 223): only positions 0 to 3 are replaced, so 212 to 223 keep the
            ' JianKong13 names from the loop.
            GetActionName(m + 0) = Config_string_define_dis(17)
            GetActionName(m + 1) = Config_string_define_dis(18)
            GetActionName(m + 2) = Config_string_define_dis(19)
            GetActionName(m + 3) = Config_string_define_dis(20)

            ' m is now 224, block 14. All 16 positions are written, reserved ones included, so no
            ' slot of this block is Nothing.
            m = m + 16
            GetActionName(m + 0) = "过压跳闸报警"
            GetActionName(m + 1) = "欠压跳闸报警"
            GetActionName(m + 2) = "缺相跳闸报警"
            GetActionName(m + 3) = "逆相序跳闸报警"
            GetActionName(m + 4) = "过频跳闸报警"
            GetActionName(m + 5) = "欠频跳闸报警"
            GetActionName(m + 6) = "过流跳闸报警"
            GetActionName(m + 7) = "保留"
            GetActionName(m + 8) = "过功率跳闸报警"
            GetActionName(m + 9) = "保留"
            GetActionName(m + 10) = "逆功率跳闸报警"
            GetActionName(m + 11) = "保留"
            GetActionName(m + 12) = "保留"
            GetActionName(m + 13) = "保留"
            GetActionName(m + 14) = "保留"
            GetActionName(m + 15) = "保留"

            ' m is 240, block 15, again with every position written. This is the last block
            ' reached by a relative step; the next lines set absolute bases.
            m = m + 16
            GetActionName(m + 0) = "过压警告"
            GetActionName(m + 1) = "欠压警告报警"
            GetActionName(m + 2) = "保留"
            GetActionName(m + 3) = "保留"
            GetActionName(m + 4) = "过频警告报警"
            GetActionName(m + 5) = "欠频警告报警"
            GetActionName(m + 6) = "保留"
            GetActionName(m + 7) = "过流警告"
            GetActionName(m + 8) = "保留"
            GetActionName(m + 9) = "过功率警告"
            GetActionName(m + 10) = "保留"
            GetActionName(m + 11) = "逆功率警告"
            GetActionName(m + 12) = "发电过流预报警"
            GetActionName(m + 13) = "保留"
            GetActionName(m + 14) = "保留"
            GetActionName(m + 15) = "HMP300通信失败"

            ' Absolute base 304, block 19. Blocks 16 to 18 (256 to 303) are written in neither
            ' branch and stay Nothing. Positions 0 to 7 alternate high and low in four pairs whose
            ' texts carry no sensor name, so only the position tells the pairs apart.
            m = 304
            GetActionName(m + 0) = "高停机"
            GetActionName(m + 1) = "低停机"
            GetActionName(m + 2) = "高停机"
            GetActionName(m + 3) = "低停机"
            GetActionName(m + 4) = "高停机"
            GetActionName(m + 5) = "低停机"
            GetActionName(m + 6) = "高停机"
            GetActionName(m + 7) = "低停机"
            GetActionName(m + 8) = "保留8"
            GetActionName(m + 9) = "保留9"
            GetActionName(m + 10) = "保留10"
            GetActionName(m + 11) = "保留11"
            GetActionName(m + 12) = "保留12"
            GetActionName(m + 13) = "保留13"
            GetActionName(m + 14) = "保留14"
            GetActionName(m + 15) = "保留15"

            ' Block 20 (320 to 335), the last block of the array, has the same layout as block 19
            ' with warning texts in place of shutdown texts. HGM_Action_Init gives block 19 code 0
            ' and block 20 code 1.
            m = 320
            GetActionName(m + 0) = "高警告"
            GetActionName(m + 1) = "低警告"
            GetActionName(m + 2) = "高警告"
            GetActionName(m + 3) = "低警告"
            GetActionName(m + 4) = "高警告"
            GetActionName(m + 5) = "低警告"
            GetActionName(m + 6) = "高警告"
            GetActionName(m + 7) = "低警告"
            GetActionName(m + 8) = "保留8"
            GetActionName(m + 9) = "保留9"
            GetActionName(m + 10) = "保留10"
            GetActionName(m + 11) = "保留11"
            GetActionName(m + 12) = "保留12"
            GetActionName(m + 13) = "保留13"
            GetActionName(m + 14) = "保留14"
            GetActionName(m + 15) = "保留15"

        ElseIf InitValue(1) = 1 Then
            ' The English branch uses the same blocks and bases but reads no enum names. A
            ' position not written here therefore stays Nothing instead of taking a JianKong name.
            GetActionName(0) = "Common Alarm"
            GetActionName(1) = "Common Shutdown"
            GetActionName(2) = "Common Warn"

            GetActionName(6) = "System In Storm Mode"
            GetActionName(8) = "System In Local Mode"
            GetActionName(9) = "System In Remote Mode"
            GetActionName(10) = "System In Override Mode"
            GetActionName(11) = "System In Self-Check Mode"
            GetActionName(12) = "System In Auto Mode"

            GetActionName(14) = "Normal Running"

            ' Block 1 (16 to 31): shutdown texts at 16 to 21 and 24 to 26. Slots 22, 23 and 27 to
            ' 31 stay Nothing, while in the Chinese branch the whole block comes from JianKong1.
            m = 16
            GetActionName(m + 0) = "Emergency Stop"
            GetActionName(m + 1) = "Over Speed Shutdown"
            GetActionName(m + 2) = "Under Speed Shutdown"
            GetActionName(m + 3) = "Loss Of Speed Shutdown"
            GetActionName(m + 4) = "ECU Shutdown"
            GetActionName(m + 5) = "ECU Commu. Failed Shut"

            GetActionName(m + 8) = "Water Temp High IN"
            GetActionName(m + 9) = "Oil Temp High IN"
            GetActionName(m + 10) = "Oil Pressure Low IN"

            ' From here m moves by relative steps of 16 rather than absolute values, so each step
            ' must stay in place and in order. Here m becomes 32, and block 2 is laid out exactly
            ' as in the Chinese branch.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(6) + " High"
            GetActionName(m + 1) = Config_string_define_dis(6) + " Low"
            GetActionName(m + 2) = Config_string_define_dis(7) + " High"
            GetActionName(m + 3) = Config_string_define_dis(7) + " Low"
            GetActionName(m + 4) = Config_string_define_dis(8) + " High"
            GetActionName(m + 5) = Config_string_define_dis(8) + " Low"
            GetActionName(m + 6) = Config_string_define_dis(9) + " High"
            GetActionName(m + 7) = Config_string_define_dis(9) + " Low"
            GetActionName(m + 8) = Config_string_define_dis(10) + " High"
            GetActionName(m + 9) = Config_string_define_dis(10) + " Low"
            GetActionName(m + 10) = Config_string_define_dis(11) + " High"
            GetActionName(m + 11) = Config_string_define_dis(11) + " Low"

            GetActionName(m + 12) = Config_string_define_dis(17)
            GetActionName(m + 13) = Config_string_define_dis(18)
            GetActionName(m + 14) = Config_string_define_dis(19)
            GetActionName(m + 15) = Config_string_define_dis(20)

            ' m = 48, block 3. Compared with the Chinese branch, positions 9 and 10 get extra
            ' shutdown texts and position 14 is written after 11 to 13. Positions 6, 7 and 15 stay
            ' Nothing.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(0)
            GetActionName(m + 1) = Config_string_define_dis(1)
            GetActionName(m + 2) = Config_string_define_dis(2)
            GetActionName(m + 3) = Config_string_define_dis(3)
            GetActionName(m + 4) = Config_string_define_dis(4)
            GetActionName(m + 5) = Config_string_define_dis(5)

            GetActionName(m + 8) = "RPU Emergency Stop"
            GetActionName(m + 9) = "Oil Pressure Low Shutdown"
            GetActionName(m + 10) = "Water Temp High Shutdown"

            GetActionName(m + 11) = Config_string_define(14)
            GetActionName(m + 12) = Config_string_define(15)
            GetActionName(m + 13) = Config_string_define(16)

            GetActionName(m + 14) = "RPU Over Speed Shutdown"

            ' m = 64, block 4, which only this branch writes; the Chinese branch leaves it to
            ' JianKong4. Position 10 (74) stays Nothing.
            m = m + 16
            GetActionName(m + 0) = "Over Speed Warn"
            GetActionName(m + 1) = "Under Speed Warn"
            GetActionName(m + 2) = "Loss Of Speed Warn"

            GetActionName(m + 3) = "Charge Alt fail"
            GetActionName(m + 4) = "Failed To Start"
            GetActionName(m + 5) = "Failed To Stop"

            GetActionName(m + 6) = "Battery High Voltage"
            GetActionName(m + 7) = "Battery Low Voltage"

            GetActionName(m + 8) = "DOUT16 Com Warn"
            GetActionName(m + 9) = "TALDAVEX6000RM Com Warn"

            GetActionName(m + 11) = "RPU560A Com Warn"

            GetActionName(m + 12) = "Fresh Water Press Low"
            GetActionName(m + 13) = "Fresh Water Level Low"
            GetActionName(m + 14) = "Oil Level Low"
            GetActionName(m + 15) = "Fuel leak Warning"

            ' m = 80, block 5, with the same open/high/low groups and power-fault slot as the
            ' Chinese branch. Positions 7, 11 and 15 stay Nothing here.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(6) + " Open"
            GetActionName(m + 1) = Config_string_define_dis(6) + " High"
            GetActionName(m + 2) = Config_string_define_dis(6) + " Low"

            GetActionName(m + 4) = Config_string_define_dis(7) + " Open"
            GetActionName(m + 5) = Config_string_define_dis(7) + " High"
            GetActionName(m + 6) = Config_string_define_dis(7) + " Low"

            GetActionName(m + 8) = Config_string_define_dis(8) + " Open"
            GetActionName(m + 9) = Config_string_define_dis(8) + " High"
            GetActionName(m + 10) = Config_string_define_dis(8) + " Low"

            GetActionName(m + 3) = "Power Fault"

            GetActionName(m + 12) = Config_string_define_dis(9) + " Open"
            GetActionName(m + 13) = Config_string_define_dis(9) + " High"
            GetActionName(m + 14) = Config_string_define_dis(9) + " Low"

            ' m = 96, block 6. Unlike the Chinese branch, position 13 is written too, so all 16
            ' positions are filled.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(10) + " Open"
            GetActionName(m + 1) = Config_string_define_dis(10) + " High"
            GetActionName(m + 2) = Config_string_define_dis(10) + " Low"

            GetActionName(m + 3) = Config_string_define_dis(11) + " Open"
            GetActionName(m + 4) = Config_string_define_dis(11) + " High"
            GetActionName(m + 5) = Config_string_define_dis(11) + " Low"

            GetActionName(m + 6) = Config_string_define_dis(0)
            GetActionName(m + 7) = Config_string_define_dis(1)
            GetActionName(m + 8) = Config_string_define_dis(2)
            GetActionName(m + 9) = Config_string_define_dis(3)
            GetActionName(m + 10) = Config_string_define_dis(4)
            GetActionName(m + 11) = Config_string_define_dis(5)
            GetActionName(m + 12) = "ECU Warn"
            GetActionName(m + 13) = "SPEED BW Warn"

            GetActionName(m + 14) = "Power1 High Voltage"
            GetActionName(m + 15) = "Power1 Low Voltage"

            ' m = 112, block 7, fully written here, while the Chinese branch fills only 112 to
            ' 117.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(2) + " BW Warn"
            GetActionName(m + 1) = Config_string_define_dis(3) + " BW Warn"
            GetActionName(m + 2) = Config_string_define_dis(4) + " BW Warn"
            GetActionName(m + 3) = Config_string_define_dis(5) + " BW Warn"

            GetActionName(m + 4) = "Power2 High Voltage"
            GetActionName(m + 5) = "Power2 Low Voltage"

            GetActionName(m + 6) = "RPU560 Input1 BW Warn"
            GetActionName(m + 7) = "RPU560 Input2 BW Warn"
            GetActionName(m + 8) = "RPU560 Input3 BW Warn"
            GetActionName(m + 9) = "RPU560 Input4 BW Warn"
            GetActionName(m + 10) = "RPU560 Input5 BW Warn"

            GetActionName(m + 11) = "RPU560 Fuel BW Warn"
            GetActionName(m + 12) = "RPU560 Stop BW Warn"
            GetActionName(m + 13) = "RPU560 Speed BW Warn"

            GetActionName(m + 14) = "RPU Power1 Fault"
            GetActionName(m + 15) = "RPU Power2 Fault"

            ' m = 128, block 8. Besides dis(0) to dis(5), this branch adds indication texts for
            ' dis(17) to dis(20) at 134 to 137; 138 to 143 stay Nothing.
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(0) + " Indication"
            GetActionName(m + 1) = Config_string_define_dis(1) + " Indication"
            GetActionName(m + 2) = Config_string_define_dis(2) + " Indication"
            GetActionName(m + 3) = Config_string_define_dis(3) + " Indication"
            GetActionName(m + 4) = Config_string_define_dis(4) + " Indication"
            GetActionName(m + 5) = Config_string_define_dis(5) + " Indication"
            GetActionName(m + 6) = Config_string_define_dis(17) + " Indication"
            GetActionName(m + 7) = Config_string_define_dis(18) + " Indication"
            GetActionName(m + 8) = Config_string_define_dis(19) + " Indication"
            GetActionName(m + 9) = Config_string_define_dis(20) + " Indication"

            ' m = 144, block 9. The loop body is empty, so block 9 stays Nothing in this branch.
            m = m + 16
            For i As Integer = 0 To 15
            Next

            ' Four more steps take m from 144 to 208. The English branch reaches block 13 with one
            ' step plus four where the Chinese branch uses five, and both land on 208.
            m = m + 16
            m = m + 16
            m = m + 16
            m = m + 16
            GetActionName(m + 0) = Config_string_define_dis(17)
            GetActionName(m + 1) = Config_string_define_dis(18)
            GetActionName(m + 2) = Config_string_define_dis(19)
            GetActionName(m + 3) = Config_string_define_dis(20)

            ' m = 224, block 14, all 16 positions written as in the Chinese branch.
            m = m + 16
            GetActionName(m + 0) = "Over Volt Trip"
            GetActionName(m + 1) = "Under Volt Trip"
            GetActionName(m + 2) = "Loss Of Phase Trip"
            GetActionName(m + 3) = "Phase Sequence Wrong"
            GetActionName(m + 4) = "Over Frequency Trip"
            GetActionName(m + 5) = "Under Frequency Trip"
            GetActionName(m + 6) = "Over Current"
            GetActionName(m + 7) = "Reserved"
            GetActionName(m + 8) = "Over Power Trip"
            GetActionName(m + 9) = "Reserved"
            GetActionName(m + 10) = "Reverse Power Trip"
            GetActionName(m + 11) = "Reserved"
            GetActionName(m + 12) = "Reserved"
            GetActionName(m + 13) = "Reserved"
            GetActionName(m + 14) = "Reserved"
            GetActionName(m + 15) = "Reserved"

            ' m = 240, block 15, again every position written.
            m = m + 16
            GetActionName(m + 0) = "Over Volt Warn"
            GetActionName(m + 1) = "Under Volt Warn"
            GetActionName(m + 2) = "Reserved"
            GetActionName(m + 3) = "Reserved"
            GetActionName(m + 4) = "Over Frequency Warn"
            GetActionName(m + 5) = "Under Frequency Warn"
            GetActionName(m + 6) = "Reserved"
            GetActionName(m + 7) = "Over Current Warn"
            GetActionName(m + 8) = "Reserved"
            GetActionName(m + 9) = "Over Power Warn"
            GetActionName(m + 10) = "Reserved"
            GetActionName(m + 11) = "Reverse Power Warn"
            GetActionName(m + 12) = "Over Current Pre-alarm"
            GetActionName(m + 13) = "Reserved"
            GetActionName(m + 14) = "Reserved"
            GetActionName(m + 15) = "HMP300 Com Warn"

            ' Block 19 at absolute base 304. Positions 8 to 15 get the same text as in the Chinese
            ' branch, so those slots hold the same strings whichever language is chosen.
            m = 304
            GetActionName(m + 0) = "High"
            GetActionName(m + 1) = "Low"
            GetActionName(m + 2) = "High"
            GetActionName(m + 3) = "Low"
            GetActionName(m + 4) = "High"
            GetActionName(m + 5) = "Low"
            GetActionName(m + 6) = "High"
            GetActionName(m + 7) = "Low"
            GetActionName(m + 8) = "保留8"
            GetActionName(m + 9) = "保留9"
            GetActionName(m + 10) = "保留10"
            GetActionName(m + 11) = "保留11"
            GetActionName(m + 12) = "保留12"
            GetActionName(m + 13) = "保留13"
            GetActionName(m + 14) = "保留14"
            GetActionName(m + 15) = "保留15"

            ' Block 20 at 320 repeats the block 19 texts word for word, so in this branch the two
            ' blocks differ only in their position and in the ActionType code HGM_Action_Init
            ' gives them.
            m = 320
            GetActionName(m + 0) = "High"
            GetActionName(m + 1) = "Low"
            GetActionName(m + 2) = "High"
            GetActionName(m + 3) = "Low"
            GetActionName(m + 4) = "High"
            GetActionName(m + 5) = "Low"
            GetActionName(m + 6) = "High"
            GetActionName(m + 7) = "Low"
            GetActionName(m + 8) = "保留8"
            GetActionName(m + 9) = "保留9"
            GetActionName(m + 10) = "保留10"
            GetActionName(m + 11) = "保留11"
            GetActionName(m + 12) = "保留12"
            GetActionName(m + 13) = "保留13"
            GetActionName(m + 14) = "保留14"
            GetActionName(m + 15) = "保留15"

        End If
    End Sub

    ''' <summary>
    ''' Fills GetName with one display name per parameter index. The block starts 0, 14, 62, 272,
    ''' 332, 404, 416, 512, 608 and 654 are the ones InitConfig_Init writes its defaults at, and the
    ''' texts match its comments. For example, index 15 (14 + 1) is the rated speed in both, with
    ''' the default 1500.
    ''' </summary>
    Sub Fun_Name_init()
        Dim stri As Integer = 0
        ' Upper bound 835 gives 836 names, 0 to 835; the second label group starts at 815 and its
        ' 21 entries end exactly at 835. Without Preserve every name starts as Nothing.
        ReDim GetName(835)

        Dim i As Integer

        ' Same language switch as AlarmName: 0 gives Chinese, 1 English, and any other value
        ' leaves all 836 names Nothing.
        If InitValue(1) = 0 Then
            stri = 0
            GetName(stri + 0) = "开机延时(s)"
            GetName(stri + 1) = "停机延时(s)"
            GetName(stri + 2) = "预热时间(s)"
            GetName(stri + 3) = "起动时间(s)"
            GetName(stri + 4) = "起动间隔时间(s)"
            GetName(stri + 5) = "安全运行时间(s)"
            GetName(stri + 6) = "开机怠速时间(s)"
            GetName(stri + 7) = "高速暖机时间(s)"
            GetName(stri + 8) = "高速散热时间(s)"
            GetName(stri + 9) = "停机怠速时间(s)"
            GetName(stri + 10) = "得电停机时间(s)"
            GetName(stri + 11) = "机组停稳时间(s)"
            GetName(stri + 12) = "起动按键确认时间(s)"
            GetName(stri + 13) = "停机按键确认时间(s)"

            ' Indices 14 to 61 are 48 engine, speed, battery and governor names; the next block
            ' starts at 62 = 14 + 48.
            stri = 14
            GetName(stri + 0) = "发动机齿数"
            GetName(stri + 1) = "额定转速(r/min)"
            GetName(stri + 2) = "起动次数"
            GetName(stri + 3) = "起动成功条件"
            GetName(stri + 4) = "起动成功转速(r/min)"
            GetName(stri + 5) = "起动成功油压(kPa)"
            GetName(stri + 6) = "欠速停机使能"
            GetName(stri + 7) = "欠速停机阈值百分比(%)"
            GetName(stri + 8) = "欠速停机延时值(s)"
            GetName(stri + 9) = "欠速警告使能"
            GetName(stri + 10) = "欠速警告阈值百分比(%)"
            GetName(stri + 11) = "欠速警告返回值百分比(%)"
            GetName(stri + 12) = "欠速警告延时值(s)"
            GetName(stri + 13) = "超速停机使能"
            GetName(stri + 14) = "超速停机阈值百分比(%)"
            GetName(stri + 15) = "超速停机延时值(s)"
            GetName(stri + 16) = "超速警告使能"
            GetName(stri + 17) = "超速警告阈值百分比(%)"
            GetName(stri + 18) = "超速警告返回值百分比(%)"
            GetName(stri + 19) = "超速警告延时值(s)"
            GetName(stri + 20) = "速度信号丢失延时值(s)"
            GetName(stri + 21) = "速度信号丢失动作"
            GetName(stri + 22) = "充电失败警告阈值(V)"
            GetName(stri + 23) = "电池额定电压(V)"
            GetName(stri + 24) = "电池1过压警告阈值百分比(%)"
            GetName(stri + 25) = "电池1欠压警告阈值百分比(%)"
            GetName(stri + 26) = "电池2过压警告阈值百分比(%)"
            GetName(stri + 27) = "电池2欠压警告阈值百分比(%)"
            GetName(stri + 28) = "水加热器关闭温度(s)"
            GetName(stri + 29) = "水加热器工作温度(s)"
            GetName(stri + 30) = "预润滑功能使能"
            GetName(stri + 31) = "预润滑周期(min)"
            GetName(stri + 32) = "预润滑时间(s)"
            GetName(stri + 33) = "怠速值(r/min)"
            GetName(stri + 34) = "不工作区(%)"
            GetName(stri + 35) = "增益(%)"
            GetName(stri + 36) = "响应"
            GetName(stri + 37) = "稳定度"
            GetName(stri + 38) = "转速断线设置"
            GetName(stri + 39) = "J1939使能"
            GetName(stri + 40) = "发动机类型"
            GetName(stri + 41) = "SPN版本"
            GetName(stri + 42) = "ECU停机使能"
            GetName(stri + 43) = "机旁自动高速"
            GetName(stri + 44) = "下垂转速"
            GetName(stri + 45) = "调速速率"
            GetName(stri + 46) = "调速上限"
            GetName(stri + 47) = "调速下限"

            ' Six programmable sensors of 35 entries each fill 62 to 271; sensor i starts at 62 +
            ' 35 × (i − 1), e.g. sensor 4 at 167. Offsets 0 to 4 are type, curve, alarm speed,
            ' range and unit, 5 to 18 the shutdown and warning limits, 19 to 26 the eight X points
            ' and 27 to 34 the eight Y points. stri advances only at the end of the body, so the
            ' stride 35 must equal the highest offset plus one.
            stri = 62
            For i = 1 To 6
                GetName(stri + 0) = "可编程传感器" & CStr(i) & "类型"
                GetName(stri + 1) = "可编程传感器" & CStr(i) & "曲线类型"
                ' Offset 4 is written before 2 and 3; the offsets are distinct, so this order has
                ' no effect.
                GetName(stri + 4) = "可编程传感器" & CStr(i) & "显示单位"
                GetName(stri + 2) = "可编程传感器" & CStr(i) & "报警转速(%)"
                GetName(stri + 3) = "可编程传感器" & CStr(i) & "量程"

                GetName(stri + 5) = "可编程传感器" & CStr(i) & "上限停机值使能"
                GetName(stri + 6) = "可编程传感器" & CStr(i) & "上限停机值阈值(%)"
                GetName(stri + 7) = "可编程传感器" & CStr(i) & "上限停机值延时值(s)"
                GetName(stri + 8) = "可编程传感器" & CStr(i) & "下限停机值使能"
                GetName(stri + 9) = "可编程传感器" & CStr(i) & "下限停机值阈值(%)"
                GetName(stri + 10) = "可编程传感器" & CStr(i) & "下限停机值延时值(s)"

                GetName(stri + 11) = "可编程传感器" & CStr(i) & "上限警告值使能"
                GetName(stri + 12) = "可编程传感器" & CStr(i) & "上限警告值阈值(%)"
                GetName(stri + 13) = "可编程传感器" & CStr(i) & "上限警告值返回值(%)"
                GetName(stri + 14) = "可编程传感器" & CStr(i) & "上限警告延时值(s)"
                GetName(stri + 15) = "可编程传感器" & CStr(i) & "下限警告值使能"
                GetName(stri + 16) = "可编程传感器" & CStr(i) & "下限警告值阈值(%)"
                GetName(stri + 17) = "可编程传感器" & CStr(i) & "下限警告值返回值(%)"
                GetName(stri + 18) = "可编程传感器" & CStr(i) & "下限警告值延时值(s)"

                GetName(stri + 19) = "可编程传感器" & CStr(i) & "第1个点X电阻"
                GetName(stri + 20) = "可编程传感器" & CStr(i) & "第2个点X电阻"
                GetName(stri + 21) = "可编程传感器" & CStr(i) & "第3个点X电阻"
                GetName(stri + 22) = "可编程传感器" & CStr(i) & "第4个点X电阻"
                GetName(stri + 23) = "可编程传感器" & CStr(i) & "第5个点X电阻"
                GetName(stri + 24) = "可编程传感器" & CStr(i) & "第6个点X电阻"
                GetName(stri + 25) = "可编程传感器" & CStr(i) & "第7个点X电阻"
                GetName(stri + 26) = "可编程传感器" & CStr(i) & "第8个点X电阻"

                GetName(stri + 27) = "可编程传感器" & CStr(i) & "第1个点Y值"
                GetName(stri + 28) = "可编程传感器" & CStr(i) & "第2个点Y值"
                GetName(stri + 29) = "可编程传感器" & CStr(i) & "第3个点Y值"
                GetName(stri + 30) = "可编程传感器" & CStr(i) & "第4个点Y值"
                GetName(stri + 31) = "可编程传感器" & CStr(i) & "第5个点Y值"
                GetName(stri + 32) = "可编程传感器" & CStr(i) & "第6个点Y值"
                GetName(stri + 33) = "可编程传感器" & CStr(i) & "第7个点Y值"
                GetName(stri + 34) = "可编程传感器" & CStr(i) & "第8个点Y值"

                stri = stri + 35
            Next

            ' Ten inputs of 6 entries fill 272 (62 + 6 × 35) to 331; input i starts at 272 + 6 ×
            ' (i − 1), e.g. input 7 at 308, the slot InitConfig_Init gives setting 20.
            stri = 272
            For i = 1 To 10
                GetName(stri + 0) = "开关量输入口" & CStr(i) & "设置"
                GetName(stri + 1) = "开关量输入口" & CStr(i) & "有效类型"
                GetName(stri + 2) = "开关量输入口" & CStr(i) & "有效范围"
                GetName(stri + 3) = "开关量输入口" & CStr(i) & "有效动作"
                GetName(stri + 4) = "开关量输入口" & CStr(i) & "输入延时(s)"
                GetName(stri + 5) = "开关量输入口" & CStr(i) & "断线检测"
                stri = stri + 6
            Next

            ' Twelve outputs of 6 fill 332 to 403. Offset 5 of each output gets a single space
            ' rather than Nothing, so a reader of GetName finds a blank name there.
            stri = 332
            For i = 1 To 12
                GetName(stri + 0) = "开关量输出口" & CStr(i) & "设置"
                GetName(stri + 1) = "开关量输出口" & CStr(i) & "有效类型"
                GetName(stri + 2) = "开关量输出口" & CStr(i) & "有效时间段"
                GetName(stri + 3) = "开关量输出口" & CStr(i) & "延迟输出时间(s)"
                GetName(stri + 4) = "开关量输出口" & CStr(i) & "输出时间(s)"
                GetName(stri + 5) = " "
                stri = stri + 6
            Next

            ' Module settings occupy 404 to 415. Offsets 5 and 9 (409 and 413) get no name and
            ' stay Nothing. Offset 10 is written before 6, which has no effect since the offsets
            ' differ.
            stri = 404
            GetName(stri + 0) = "模块地址"
            GetName(stri + 1) = "语言选择"
            GetName(stri + 2) = "口令设置"
            GetName(stri + 3) = "DOUT16使能"
            GetName(stri + 4) = "TALDAVEX6000RM使能"
            GetName(stri + 10) = "HMP300使能"
            GetName(stri + 6) = "RPU560使能"
            GetName(stri + 7) = "模块CAN波特率"
            GetName(stri + 8) = "自检模式选择"
            GetName(stri + 11) = "安保油压使能"

            ' Sixteen DOUT16 outputs of 6 fill 416 to 511, in the same layout as the local
            ' outputs, including the one-space name at offset 5.
            stri = 416
            For i = 1 To 16
                GetName(stri + 0) = "DOUT16-1开关量输出口" & CStr(i) & "设置"
                GetName(stri + 1) = "DOUT16-1开关量输出口" & CStr(i) & "有效类型"
                GetName(stri + 2) = "DOUT16-1开关量输出口" & CStr(i) & "有效时间段"
                GetName(stri + 3) = "DOUT16-1开关量输出口" & CStr(i) & "延迟输出时间(s)"
                GetName(stri + 4) = "DOUT16-1开关量输出口" & CStr(i) & "输出时间(s)"
                GetName(stri + 5) = " "
                stri = stri + 6
            Next

            ' Sixteen LA16 outputs of 6 fill 512 to 607; here offset 5 carries a real name, the
            ' light colour.
            stri = 512
            For i = 1 To 16
                GetName(stri + 0) = "LA16灯输出口" & CStr(i) & "设置"
                GetName(stri + 1) = "LA16灯输出口" & CStr(i) & "有效类型"
                GetName(stri + 2) = "LA16灯输出口" & CStr(i) & "有效时间段"
                GetName(stri + 3) = "LA16灯输出口" & CStr(i) & "延迟输出时间(s)"
                GetName(stri + 4) = "LA16灯输出口" & CStr(i) & "输出时间(s)"
                GetName(stri + 5) = "LA16灯输出口" & CStr(i) & "灯颜色"
                stri = stri + 6
            Next

            ' stri is not reset: the RPU560 inputs continue from 608, where the LA16 loop stops
            ' (512 + 16 × 6), and take 4 entries each, 608 to 627. Moving or resizing the LA16
            ' loop would shift these names.
            For i = 1 To 5
                GetName(stri + 0) = "RPU560开关量输入口" & CStr(i) & "设置"
                GetName(stri + 1) = "RPU560开关量输入口" & CStr(i) & "有效类型"
                GetName(stri + 2) = "RPU560开关量输入口" & CStr(i) & "输入延时(s)"
                GetName(stri + 3) = "RPU560开关量输入口" & CStr(i) & "断线检测"
                stri = stri + 4
            Next

            ' Base 608 again; offsets 20 to 45 (628 to 653) start right after the 20 RPU560 input
            ' names, which is why the first offset is 20 rather than 0.
            stri = 608
            GetName(stri + 20) = "RPU560开关量输出口1设置"
            GetName(stri + 21) = "RPU560开关量输出口1有效类型"

            GetName(stri + 22) = "发动机齿数"
            GetName(stri + 23) = "发动机额定转速(r/min)"
            GetName(stri + 24) = "燃油输出转速(%)"
            GetName(stri + 25) = "开关量输入口1报警转速(%)"
            GetName(stri + 26) = "开关量输入口2报警转速(%)"
            GetName(stri + 27) = "开关量输入口3报警转速(%)"

            GetName(stri + 28) = "超速停机阈值百分比(%)"
            GetName(stri + 29) = "超速停机延时值(s)"
            GetName(stri + 30) = "超速警告阈值百分比(%)"
            GetName(stri + 31) = "超速警告返回值百分比(%)"

            GetName(stri + 32) = "电源额定电压(V)"
            GetName(stri + 33) = "主用电源过压警告阈值百分比(%)"
            GetName(stri + 34) = "备用电源过压警告阈值百分比(%)"
            GetName(stri + 35) = "主用电源欠压警告阈值百分比(%)"
            GetName(stri + 36) = "备用电源欠压警告阈值百分比(%)"
            GetName(stri + 37) = "备用电源切换电压百分比(%)"
            GetName(stri + 38) = "主用电源返回电压百分比(%)"

            GetName(stri + 39) = "RPU560设备地址"
            GetName(stri + 40) = "RPU560模式选择"
            GetName(stri + 41) = "燃油输出断线检测"
            GetName(stri + 42) = "停机输出断线检测"

            GetName(stri + 43) = "CAN通信波特率(Kbps)"

            GetName(stri + 44) = "开关量输入口4报警转速(%)"
            GetName(stri + 45) = "紧急停机断线检测使能"

            ' Four ECU sensors of 35 fill 654 to 793, using the same layout as the programmable
            ' sensors at 62. Sensor i starts at 654 + 35 × (i − 1), e.g. sensor 3 at 724.
            stri = 654
            For i = 1 To 4
                GetName(stri + 0) = "ECU传感器" & CStr(i) & "类型"
                GetName(stri + 1) = "ECU传感器" & CStr(i) & "曲线类型"
                GetName(stri + 4) = "ECU传感器" & CStr(i) & "显示单位"
                GetName(stri + 2) = "ECU传感器" & CStr(i) & "报警转速(%)"
                GetName(stri + 3) = "ECU传感器" & CStr(i) & "量程"

                GetName(stri + 5) = "ECU传感器" & CStr(i) & "上限停机值使能"
                GetName(stri + 6) = "ECU传感器" & CStr(i) & "上限停机值阈值(%)"
                GetName(stri + 7) = "ECU传感器" & CStr(i) & "上限停机值延时值(s)"
                GetName(stri + 8) = "ECU传感器" & CStr(i) & "下限停机值使能"
                GetName(stri + 9) = "ECU传感器" & CStr(i) & "下限停机值阈值(%)"
                GetName(stri + 10) = "ECU传感器" & CStr(i) & "下限停机值延时值(s)"

                GetName(stri + 11) = "ECU传感器" & CStr(i) & "上限警告值使能"
                GetName(stri + 12) = "ECU传感器" & CStr(i) & "上限警告值阈值(%)"
                GetName(stri + 13) = "ECU传感器" & CStr(i) & "上限警告值返回值(%)"
                GetName(stri + 14) = "ECU传感器" & CStr(i) & "上限警告延时值(s)"
                GetName(stri + 15) = "ECU传感器" & CStr(i) & "下限警告值使能"
                GetName(stri + 16) = "ECU传感器" & CStr(i) & "下限警告值阈值(%)"
                GetName(stri + 17) = "ECU传感器" & CStr(i) & "下限警告值返回值(%)"
                GetName(stri + 18) = "ECU传感器" & CStr(i) & "下限警告值延时值(s)"

                GetName(stri + 19) = "ECU传感器" & CStr(i) & "第1个点X电阻"
                GetName(stri + 20) = "ECU传感器" & CStr(i) & "第2个点X电阻"
                GetName(stri + 21) = "ECU传感器" & CStr(i) & "第3个点X电阻"
                GetName(stri + 22) = "ECU传感器" & CStr(i) & "第4个点X电阻"
                GetName(stri + 23) = "ECU传感器" & CStr(i) & "第5个点X电阻"
                GetName(stri + 24) = "ECU传感器" & CStr(i) & "第6个点X电阻"
                GetName(stri + 25) = "ECU传感器" & CStr(i) & "第7个点X电阻"
                GetName(stri + 26) = "ECU传感器" & CStr(i) & "第8个点X电阻"

                GetName(stri + 27) = "ECU传感器" & CStr(i) & "第1个点Y值"
                GetName(stri + 28) = "ECU传感器" & CStr(i) & "第2个点Y值"
                GetName(stri + 29) = "ECU传感器" & CStr(i) & "第3个点Y值"
                GetName(stri + 30) = "ECU传感器" & CStr(i) & "第4个点Y值"
                GetName(stri + 31) = "ECU传感器" & CStr(i) & "第5个点Y值"
                GetName(stri + 32) = "ECU传感器" & CStr(i) & "第6个点Y值"
                GetName(stri + 33) = "ECU传感器" & CStr(i) & "第7个点Y值"
                GetName(stri + 34) = "ECU传感器" & CStr(i) & "第8个点Y值"

                stri = stri + 35
            Next

            ' There are 21 label names from TALDAVEX6000_PYStrStart: inputs 1 to 6 at +0, sensors
            ' 1 to 6 at +6, RPU560 inputs 1 to 5 at +12, and inputs 7 to 10 at +17 to +20. In the
            ' last group, +17 + i − 6 maps i = 6 to +17 and i = 9 to +20.
            stri = TALDAVEX6000_PYStrStart
            For i = 0 To 5
                GetName(stri + 0 + i) = "TALDAVEX6000输入口" & CStr(i + 1) & "字符串CN"
            Next
            For i = 0 To 5
                GetName(stri + 6 + i) = "TALDAVEX6000传感器" & CStr(i + 1) & "字符串CN"
            Next

            For i = 0 To 4
                GetName(stri + 12 + i) = "RPU560输入口" & CStr(i + 1) & "字符串CN"
            Next

            For i = 6 To 9
                GetName(stri + 17 + i - 6) = "TALDAVEX6000输入口" & CStr(i + 1) & "字符串CN"
            Next

            ' The second group of 21 uses the fixed base 815 instead of one derived from
            ' TALDAVEX6000_PYStrStart. It has the same four parts, and 815 + 20 = 835 is the last
            ' index the ReDim allows, so one more name here would fall outside the array.
            stri = 815
            For i = 0 To 5
                GetName(stri + 0 + i) = "TALDAVEX6000输入口" & CStr(i + 1) & "字符串EN"
            Next
            For i = 0 To 5
                GetName(stri + 6 + i) = "TALDAVEX6000传感器" & CStr(i + 1) & "字符串EN"
            Next

            For i = 0 To 4
                GetName(stri + 12 + i) = "RPU560输入口" & CStr(i + 1) & "字符串EN"
            Next

            For i = 6 To 9
                GetName(stri + 17 + i - 6) = "TALDAVEX6000输入口" & CStr(i + 1) & "字符串EN"
            Next

        ElseIf InitValue(1) = 1 Then
            ' The English branch writes the same indices as the Chinese one, so each index names
            ' the same parameter in either language.
            stri = 0
            GetName(stri + 0) = "Start Delay(s)"
            GetName(stri + 1) = "Stop Delay(s)"
            GetName(stri + 2) = "Pre-heating Delay(s)"
            GetName(stri + 3) = "Crank Time(s)"
            GetName(stri + 4) = "Crank Reset Time(s)"
            GetName(stri + 5) = "Safe Time(s)"
            GetName(stri + 6) = "Start Idle Time(s)"
            GetName(stri + 7) = "Warm Up Time(s)"
            GetName(stri + 8) = "Cool Time(s)"
            GetName(stri + 9) = "Stop Idle Time(s)"
            GetName(stri + 10) = "ETS Hold Time(s)"
            GetName(stri + 11) = "Wait Stop Time(s)"
            GetName(stri + 12) = "Start Key Time(s)"
            GetName(stri + 13) = "Stop Key Time(s)"

            stri = 14
            GetName(stri + 0) = "Flywheel Teeth"
            GetName(stri + 1) = "Rated Speed(r/min)"
            GetName(stri + 2) = "Crank Num"
            GetName(stri + 3) = "Disconnect Condition"
            GetName(stri + 4) = "Disconnect Speed(%)"
            GetName(stri + 5) = "Disconnect Oil Pressure(kPa)"

            GetName(stri + 6) = "Under Speed Shutdown Enable"
            GetName(stri + 7) = "Under Speed Shutdown SetVal(%)"
            GetName(stri + 8) = "Under Speed Shutdown Delay(s)"
            GetName(stri + 9) = "Under Speed Warn Enable"
            GetName(stri + 10) = "Under Speed Warn SetVal(%)"
            GetName(stri + 11) = "Under Speed Warn Return(%)"
            GetName(stri + 12) = "Under Speed Warn Delay(s)"
            GetName(stri + 13) = "Over Speed Shutdown Enable"
            GetName(stri + 14) = "Over Speed Shutdown SetVal(%)"
            GetName(stri + 15) = "Over Speed Shutdown Delay(s)"
            GetName(stri + 16) = "Over Speed Warn Enable"
            GetName(stri + 17) = "Over Speed Warn SetVal(%)"
            GetName(stri + 18) = "Over Speed Warn Return(%)"
            GetName(stri + 19) = "Over Speed Warn Delay(s)"
            GetName(stri + 20) = "Lost Speed(s)"

            GetName(stri + 21) = "Lost Speed Act"
            GetName(stri + 22) = "Charge Fail SetVal(%)"
            GetName(stri + 23) = "Battery Rated Voltage(V)"
            GetName(stri + 24) = "Bat1 Over Voltage Warn SetVal(%)"
            GetName(stri + 25) = "Bat1 Under Voltage Warn SetVal(%)"
            GetName(stri + 26) = "Bat2 Over Voltage Warn SetVal(%)"
            GetName(stri + 27) = "Bat2 Under Voltage Warn SetVal(%)"
            GetName(stri + 28) = "Temperature heat rest setval(°C)"
            GetName(stri + 29) = "Temperature heat work setval(°C)"
            GetName(stri + 30) = "Pre-lubricate enable"
            GetName(stri + 31) = "Pre-lubricate cycle time(min)"
            GetName(stri + 32) = "Pre-lubricate output time(s)"
            GetName(stri + 33) = "Idle Value(r/min)"
            GetName(stri + 34) = "Dead Band(%)"
            GetName(stri + 35) = "Gain(%)"
            GetName(stri + 36) = "Response"
            GetName(stri + 37) = "Stability(s)"
            GetName(stri + 38) = "Speed Broken Line"
            GetName(stri + 39) = "J1939 Enable"
            GetName(stri + 40) = "Engine Type"
            GetName(stri + 41) = "SPN Version"
            GetName(stri + 42) = "ECU Stop Enable"
            GetName(stri + 43) = "Local Auto High Speed"
            GetName(stri + 44) = "Drop Speed"
            GetName(stri + 45) = "Adjust Speed Rate"
            GetName(stri + 46) = "Upper Limit SetVal"
            GetName(stri + 47) = "Lower Limit SetVal"

            ' Same 35-entry layout and stride as the Chinese sensor loop, so sensor i again starts
            ' at 62 + 35 × (i − 1).
            stri = 62
            For i = 1 To 6
                GetName(stri + 0) = "Config sensor " & CStr(i) & " type"
                GetName(stri + 1) = "Config sensor " & CStr(i) & " curve type"
                GetName(stri + 4) = "Config sensor " & CStr(i) & " Unit"
                GetName(stri + 2) = "Config sensor " & CStr(i) & " warn speed(%)"
                GetName(stri + 3) = "Config sensor " & CStr(i) & " range"

                GetName(stri + 5) = "Config sensor " & CStr(i) & " upper limit shutdown enable"
                GetName(stri + 6) = "Config sensor " & CStr(i) & " upper limit shutdown setval(%)"
                GetName(stri + 7) = "Config sensor " & CStr(i) & " upper limit shutdown delay(s)"
                GetName(stri + 8) = "Config sensor " & CStr(i) & " lower limit shutdown enable"
                GetName(stri + 9) = "Config sensor " & CStr(i) & " lower limit shutdown setval(%)"
                GetName(stri + 10) = "Config sensor " & CStr(i) & " lower limit shutdown delay(s)"

                GetName(stri + 11) = "Config sensor " & CStr(i) & " upper limit warn enable"
                GetName(stri + 12) = "Config sensor " & CStr(i) & " upper limit warn setval(%)"
                GetName(stri + 13) = "Config sensor " & CStr(i) & " upper limit warn return(%)"
                GetName(stri + 14) = "Config sensor " & CStr(i) & " upper limit warn delay(s)"
                GetName(stri + 15) = "Config sensor " & CStr(i) & " lower limit warn enable"
                GetName(stri + 16) = "Config sensor " & CStr(i) & " lower limit warn setval(%)"
                GetName(stri + 17) = "Config sensor " & CStr(i) & " lower limit warn return(%)"
                GetName(stri + 18) = "Config sensor " & CStr(i) & " lower limit warn delay(s)"

                GetName(stri + 19) = "Config sensor " & CStr(i) & " X1 resistance"
                GetName(stri + 20) = "Config sensor " & CStr(i) & " X2 resistance"
                GetName(stri + 21) = "Config sensor " & CStr(i) & " X3 resistance"
                GetName(stri + 22) = "Config sensor " & CStr(i) & " X4 resistance"
                GetName(stri + 23) = "Config sensor " & CStr(i) & " X5 resistance"
                GetName(stri + 24) = "Config sensor " & CStr(i) & " X6 resistance"
                GetName(stri + 25) = "Config sensor " & CStr(i) & " X7 resistance"
                GetName(stri + 26) = "Config sensor " & CStr(i) & " X8 resistance"

                GetName(stri + 27) = "Config sensor " & CStr(i) & " Y1 resistance"
                GetName(stri + 28) = "Config sensor " & CStr(i) & " Y2 resistance"
                GetName(stri + 29) = "Config sensor " & CStr(i) & " Y3 resistance"
                GetName(stri + 30) = "Config sensor " & CStr(i) & " Y4 resistance"
                GetName(stri + 31) = "Config sensor " & CStr(i) & " Y5 resistance"
                GetName(stri + 32) = "Config sensor " & CStr(i) & " Y6 resistance"
                GetName(stri + 33) = "Config sensor " & CStr(i) & " Y7 resistance"
                GetName(stri + 34) = "Config sensor " & CStr(i) & " Y8 resistance"

                stri = stri + 35
            Next

            ' Inputs use the same 272 base and stride of 6 as the Chinese branch.
            stri = 272
            For i = 1 To 10
                GetName(stri + 0) = "Input " & CStr(i) & " Settings"
                GetName(stri + 1) = "Input " & CStr(i) & " valid type"
                GetName(stri + 2) = "Input " & CStr(i) & " valid range"
                GetName(stri + 3) = "Input " & CStr(i) & " valid act"
                GetName(stri + 4) = "Input " & CStr(i) & " input delay(s)"
                GetName(stri + 5) = "Input " & CStr(i) & " Open Check"
                stri = stri + 6
            Next

            stri = 332
            For i = 1 To 12
                GetName(stri + 0) = "Output " & CStr(i) & " Settings"
                GetName(stri + 1) = "Output " & CStr(i) & " valid type"
                GetName(stri + 2) = "Output " & CStr(i) & " valid time"
                GetName(stri + 3) = "Output " & CStr(i) & " Delay output(s)"
                GetName(stri + 4) = "Output " & CStr(i) & " output time(s)"
                GetName(stri + 5) = " "
                stri = stri + 6
            Next

            ' The same gaps as in the Chinese branch: 409 and 413 stay Nothing.
            stri = 404
            GetName(stri + 0) = "Slave ID"
            GetName(stri + 1) = "Language"
            GetName(stri + 2) = "Password"
            GetName(stri + 3) = "DOUT16 Module Enable"
            GetName(stri + 4) = "TALDAVEX6000RM Module Enable"
            GetName(stri + 10) = "HMP300 Module Enable"
            GetName(stri + 6) = "RPU560 Module Enable"
            GetName(stri + 7) = "CAN Baud Rate"
            GetName(stri + 8) = "Self-Check Mode Select"
            GetName(stri + 11) = "Safety Oil Pressure"

            stri = 416
            For i = 1 To 16
                GetName(stri + 0) = "DOUT16-1 Output " & CStr(i) & " Settings"
                GetName(stri + 1) = "DOUT16-1 Output " & CStr(i) & " valid type"
                GetName(stri + 2) = "DOUT16-1 Output " & CStr(i) & " valid time"
                GetName(stri + 3) = "DOUT16-1 Output " & CStr(i) & " Delay output(s)"
                GetName(stri + 4) = "DOUT16-1 Output " & CStr(i) & " output time(s)"
                GetName(stri + 5) = " "
                stri = stri + 6
            Next

            stri = 512
            For i = 1 To 16
                GetName(stri + 0) = "LA16 LED " & CStr(i) & " Settings"
                GetName(stri + 1) = "LA16 LED " & CStr(i) & " valid type"
                GetName(stri + 2) = "LA16 LED " & CStr(i) & " valid time"
                GetName(stri + 3) = "LA16 LED " & CStr(i) & " Delay output(s)"
                GetName(stri + 4) = "LA16 LED " & CStr(i) & " output time(s)"
                GetName(stri + 5) = "LA16 LED " & CStr(i) & " Color"
                stri = stri + 6
            Next

            ' Again no reset: the RPU560 inputs continue from 608, where the LA16 loop ended.
            For i = 1 To 5
                GetName(stri + 0) = "RPU560 Input" & CStr(i) & " Settings"
                GetName(stri + 1) = "RPU560 Input" & CStr(i) & " valid type"
                GetName(stri + 2) = "RPU560 Input" & CStr(i) & " input delay(s)"
                GetName(stri + 3) = "RPU560 Input" & CStr(i) & " Open Check"
                stri = stri + 4
            Next

            stri = 608
            GetName(stri + 20) = "RPU560 Output 1 Settings"
            GetName(stri + 21) = "RPU560 Output 1 valid type"

            GetName(stri + 22) = "Flywheel Teeth"
            GetName(stri + 23) = "Engine Rated Speed(r/min)"
            GetName(stri + 24) = "Fuel Output Speed(%)"
            GetName(stri + 25) = "Input 1 warn speed(%)"
            GetName(stri + 26) = "Input 2 warn speed(%)"
            GetName(stri + 27) = "Input 3 warn speed(%)"

            GetName(stri + 28) = "Over Speed Shutdown SetVal(%)"
            GetName(stri + 29) = "Over Speed Shutdown Delay(s)"
            GetName(stri + 30) = "Over Speed Warn SetVal(%)"
            GetName(stri + 31) = "Over Speed Warn Return(%)"

            GetName(stri + 32) = "Battery Rated Voltage(V)"
            GetName(stri + 33) = "Main Battery Over Voltage Warn SetVal(%)"
            GetName(stri + 34) = "Standby Battery Over Voltage Warn SetVal(%)"
            GetName(stri + 35) = "Main Battery Under Voltage Warn SetVal(%)"
            GetName(stri + 36) = "Standby Battery Under Voltage Warn SetVal(%)"
            GetName(stri + 37) = "Standby Battery Used Voltage(%)"
            GetName(stri + 38) = "Main Battery Used Voltage(%)"
            GetName(stri + 39) = "RPU560 Slave ID"
            GetName(stri + 40) = "RPU560 Mode Select"
            GetName(stri + 41) = "Fuel Open Check"
            GetName(stri + 42) = "Stop Open Check"

            GetName(stri + 43) = "CAN Baud Rate(Kbps)"

            GetName(stri + 44) = "Input 4 warn speed(%)"
            GetName(stri + 45) = "RPU Emergency Stop BW Enable"

            stri = 654
            For i = 1 To 4
                GetName(stri + 0) = "ECU sensor " & CStr(i) & " type"
                GetName(stri + 1) = "ECU sensor " & CStr(i) & " curve type"
                GetName(stri + 4) = "ECU sensor " & CStr(i) & " Unit"
                GetName(stri + 2) = "ECU sensor " & CStr(i) & " warn speed(%)"
                GetName(stri + 3) = "ECU sensor " & CStr(i) & " range"

                GetName(stri + 5) = "ECU sensor " & CStr(i) & " upper limit shutdown enable"
                GetName(stri + 6) = "ECU sensor " & CStr(i) & " upper limit shutdown setval(%)"
                GetName(stri + 7) = "ECU sensor " & CStr(i) & " upper limit shutdown delay(s)"
                GetName(stri + 8) = "ECU sensor " & CStr(i) & " lower limit shutdown enable"
                GetName(stri + 9) = "ECU sensor " & CStr(i) & " lower limit shutdown setval(%)"
                GetName(stri + 10) = "ECU sensor " & CStr(i) & " lower limit shutdown delay(s)"

                GetName(stri + 11) = "ECU sensor " & CStr(i) & " upper limit warn enable"
                GetName(stri + 12) = "ECU sensor " & CStr(i) & " upper limit warn setval(%)"
                GetName(stri + 13) = "ECU sensor " & CStr(i) & " upper limit warn return(%)"
                GetName(stri + 14) = "ECU sensor " & CStr(i) & " upper limit warn delay(s)"
                GetName(stri + 15) = "ECU sensor " & CStr(i) & " lower limit warn enable"
                GetName(stri + 16) = "ECU sensor " & CStr(i) & " lower limit warn setval(%)"
                GetName(stri + 17) = "ECU sensor " & CStr(i) & " lower limit warn return(%)"
                GetName(stri + 18) = "ECU sensor " & CStr(i) & " lower limit warn delay(s)"

                GetName(stri + 19) = "ECU sensor " & CStr(i) & " X1 resistance"
                GetName(stri + 20) = "ECU sensor " & CStr(i) & " X2 resistance"
                GetName(stri + 21) = "ECU sensor " & CStr(i) & " X3 resistance"
                GetName(stri + 22) = "ECU sensor " & CStr(i) & " X4 resistance"
                GetName(stri + 23) = "ECU sensor " & CStr(i) & " X5 resistance"
                GetName(stri + 24) = "ECU sensor " & CStr(i) & " X6 resistance"
                GetName(stri + 25) = "ECU sensor " & CStr(i) & " X7 resistance"
                GetName(stri + 26) = "ECU sensor " & CStr(i) & " X8 resistance"

                GetName(stri + 27) = "ECU sensor " & CStr(i) & " Y1 resistance"
                GetName(stri + 28) = "ECU sensor " & CStr(i) & " Y2 resistance"
                GetName(stri + 29) = "ECU sensor " & CStr(i) & " Y3 resistance"
                GetName(stri + 30) = "ECU sensor " & CStr(i) & " Y4 resistance"
                GetName(stri + 31) = "ECU sensor " & CStr(i) & " Y5 resistance"
                GetName(stri + 32) = "ECU sensor " & CStr(i) & " Y6 resistance"
                GetName(stri + 33) = "ECU sensor " & CStr(i) & " Y7 resistance"
                GetName(stri + 34) = "ECU sensor " & CStr(i) & " Y8 resistance"

                stri = stri + 35
            Next

            ' The label names use a different device prefix from the Chinese branch, but the slots
            ' follow the same +0 to +20 layout.
            stri = TALDAVEX6000_PYStrStart
            For i = 0 To 5
                GetName(stri + 0 + i) = "TALDAVEX4100 Input " & CStr(i + 1) & " Label CN"
            Next
            For i = 0 To 5
                GetName(stri + 6 + i) = "TALDAVEX4100 Sensor " & CStr(i + 1) & " Label CN"
            Next

            For i = 0 To 4
                GetName(stri + 12 + i) = "RPU560 Input" & CStr(i + 1) & "Label CN"
            Next

            For i = 6 To 9
                GetName(stri + 17 + i - 6) = "TALDAVEX4100 Input " & CStr(i + 1) & " Label CN"
            Next

            stri = 815
            For i = 0 To 5
                GetName(stri + 0 + i) = "TALDAVEX4100 Input " & CStr(i + 1) & " Label EN"
            Next
            For i = 0 To 5
                GetName(stri + 6 + i) = "TALDAVEX4100 Sensor " & CStr(i + 1) & " Label EN"
            Next

            For i = 0 To 4
                GetName(stri + 12 + i) = "RPU560 Input" & CStr(i + 1) & "Label EN"
            Next

            For i = 6 To 9
                GetName(stri + 17 + i - 6) = "TALDAVEX4100 Input " & CStr(i + 1) & " Label EN"
            Next

        End If
    End Sub
    ''' <summary>
    ''' Writes default values into InitConfig, indexed like GetName, then writes the label areas
    ''' through Set_Str_Name. Later writes override earlier ones: sensor types are set in each
    ''' sensor block and then again from base 62, and ECU ranges are set per block and then
    ''' overwritten by absolute index. Any slot this routine never writes keeps the ReDim default.
    ''' </summary>
    Sub InitConfig_Init()
        Dim i2 As Integer = 0
        ' TALDAVEX6000_PYMAX - 1 is the upper bound, so the array holds TALDAVEX6000_PYMAX values;
        ' every index written below must stay under that count.
        ReDim InitConfig(TALDAVEX6000_PYMAX - 1)

        i2 = 0
        InitConfig(i2 + 0) = 1  '0开机延时(s)
        InitConfig(i2 + 1) = 1  '停机延时(s)
        InitConfig(i2 + 2) = 0   '预热时间(s)
        InitConfig(i2 + 3) = 8  '起动时间(s)
        InitConfig(i2 + 4) = 10 '起动间隔时间(s)
        InitConfig(i2 + 5) = 10 '安全运行时间(s)
        InitConfig(i2 + 6) = 0  '开机怠速时间(s)
        InitConfig(i2 + 7) = 10 '高速暖机时间(s)
        InitConfig(i2 + 8) = 10 '高速散热时间(s)
        InitConfig(i2 + 9) = 0  '停机怠速时间(s)
        InitConfig(i2 + 10) = 20 '得电停机时间(s)
        InitConfig(i2 + 11) = 0 '机组停稳时间(s)
        InitConfig(i2 + 12) = 2 '起动按键确认时间(s)
        InitConfig(i2 + 13) = 2 '停机按键确认时间(s)

        ' Defaults for 14 to 61. Each warning pair keeps a two-point gap between threshold and
        ' return: under-speed warns at 90 and returns at 92, over-speed warns at 110 and returns
        ' at 108. The over-speed shutdown at 115 sits above the warning at 110.
        i2 = 14
        InitConfig(i2 + 0) = 118    '发动机齿数
        InitConfig(i2 + 1) = 1500    '额定转速(r/min)
        InitConfig(i2 + 2) = 3      '起动次数
        InitConfig(i2 + 3) = 0      '起动成功条件
        InitConfig(i2 + 4) = 25     '起动成功转速(r/min)
        InitConfig(i2 + 5) = 80    '起动成功油压(kPa)
        InitConfig(i2 + 6) = 0    '欠速停机使能
        InitConfig(i2 + 7) = 85     '欠速停机阈值百分比(%)
        InitConfig(i2 + 8) = 3      '欠速停机延时值(s)
        InitConfig(i2 + 9) = 0      '欠速警告使能
        InitConfig(i2 + 10) = 90      '欠速警告阈值百分比(%)
        InitConfig(i2 + 11) = 92     '欠速警告返回值百分比(%)
        InitConfig(i2 + 12) = 3      '欠速警告延时值(s)
        InitConfig(i2 + 13) = 1     '超速停机使能
        InitConfig(i2 + 14) = 115     '超速停机阈值百分比(%)
        InitConfig(i2 + 15) = 1     '超速停机延时值(s)
        InitConfig(i2 + 16) = 1     '超速警告使能
        InitConfig(i2 + 17) = 110     '超速警告阈值百分比(%)
        InitConfig(i2 + 18) = 108     '超速警告返回值百分比(%)
        InitConfig(i2 + 19) = 3      '超速警告延时值(s)
        InitConfig(i2 + 20) = 3      '速度信号丢失延时值(s)
        InitConfig(i2 + 21) = 1     '速度信号丢失动作
        InitConfig(i2 + 22) = 160     '充电失败警告阈值(V)
        InitConfig(i2 + 23) = 240     '电池额定电压(V)
        InitConfig(i2 + 24) = 125     '电池1过压警告阈值百分比(%)
        InitConfig(i2 + 25) = 75     '电池1欠压警告阈值百分比(%)
        InitConfig(i2 + 26) = 125     '电池2过压警告阈值百分比(%)
        InitConfig(i2 + 27) = 75     '电池2欠压警告阈值百分比(%)
        InitConfig(i2 + 28) = 42      '水加热器关闭温度(s)
        InitConfig(i2 + 29) = 37      '水加热器工作温度(s)
        InitConfig(i2 + 30) = 0     '预润滑功能使能
        InitConfig(i2 + 31) = 300     '预润滑周期(min)
        InitConfig(i2 + 32) = 300      '预润滑时间(s)
        InitConfig(i2 + 33) = 700     '怠速值(r/min)
        InitConfig(i2 + 34) = 10     '不工作区(%)
        InitConfig(i2 + 35) = 10     '增益(%)
        InitConfig(i2 + 36) = 50     '响应
        InitConfig(i2 + 37) = 100      '稳定度
        InitConfig(i2 + 38) = 0     '转速断线设置
        InitConfig(i2 + 39) = 0     'J1939使能
        InitConfig(i2 + 40) = 0     '发动机类型
        InitConfig(i2 + 41) = 1     'SPN版本
        InitConfig(i2 + 42) = 0     'ECU停机使能
        InitConfig(i2 + 43) = 0     '机旁自动高速
        InitConfig(i2 + 44) = 30    '下垂转速
        InitConfig(i2 + 45) = 10    '调速速率
        InitConfig(i2 + 46) = 120   '调速上限
        InitConfig(i2 + 47) = 80    '调速下限

        ' Sensors 1 and 2 (62 and 97) get one shared default block. i is only a counter and i2
        ' carries the position, ending at 132 for sensor 3.
        i2 = 62
        For i = 1 To 2
            InitConfig(i2 + 0) = 2       '可编程传感器类型
            InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
            InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
            InitConfig(i2 + 3) = 0      '可编程传感器量程
            InitConfig(i2 + 4) = 0      '可编程传感器显示单位

            InitConfig(i2 + 5) = 1       '上限停机值使能
            ' The upper warning of 92 with return 88 lies below the upper shutdown of 98; both
            ' limits are enabled by default, while both lower limits are disabled.
            InitConfig(i2 + 6) = 98      '上限停机阈值(%)
            InitConfig(i2 + 7) = 5      '上限停机值延时值
            InitConfig(i2 + 8) = 0      '下限停机值使能
            InitConfig(i2 + 9) = 0      '下限停机阈值(%)
            InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

            InitConfig(i2 + 11) = 1      '上限警告值使能
            InitConfig(i2 + 12) = 92     '上限警告阈值(%)
            InitConfig(i2 + 13) = 88     '上限警告值返回值(%)
            InitConfig(i2 + 14) = 2    '上限警告值延时值
            InitConfig(i2 + 15) = 0      '下限警告值使能
            InitConfig(i2 + 16) = 0      '下限警告阈值(%)
            InitConfig(i2 + 17) = 0      '下限警告值返回值(%)
            InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

            ' Eight X points rise from 10 to 80 in steps of 10, then eight Y points are all 10.
            ' Offsets +19 to +34 match the X and Y names in Fun_Name_init.
            InitConfig(i2 + 19) = 10
            InitConfig(i2 + 20) = 20
            InitConfig(i2 + 21) = 30
            InitConfig(i2 + 22) = 40
            InitConfig(i2 + 23) = 50
            InitConfig(i2 + 24) = 60
            InitConfig(i2 + 25) = 70
            InitConfig(i2 + 26) = 80
            InitConfig(i2 + 27) = 10
            InitConfig(i2 + 28) = 10
            InitConfig(i2 + 29) = 10
            InitConfig(i2 + 30) = 10
            InitConfig(i2 + 31) = 10
            InitConfig(i2 + 32) = 10
            InitConfig(i2 + 33) = 10
            InitConfig(i2 + 34) = 10

            i2 = i2 + 35
        Next

        ' Sensor 3 at 132 gets its own profile: range 1000, upper limits disabled, lower shutdown
        ' enabled at 95, and lower warning enabled at 124 with return 138. Both lower warning
        ' values lie above the lower shutdown threshold.
        InitConfig(i2 + 0) = 1       '可编程传感器类型
        InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
        InitConfig(i2 + 2) = 80  '可编程传感器报警值(%)
        InitConfig(i2 + 3) = 1000     '可编程传感器量程
        InitConfig(i2 + 4) = 0      '可编程传感器显示单位

        InitConfig(i2 + 5) = 0       '上限停机值使能
        InitConfig(i2 + 6) = 0      '上限停机阈值(%)
        InitConfig(i2 + 7) = 5      '上限停机值延时值
        InitConfig(i2 + 8) = 1      '下限停机值使能
        InitConfig(i2 + 9) = 95      '下限停机阈值(%)
        InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

        InitConfig(i2 + 11) = 0      '上限警告值使能
        InitConfig(i2 + 12) = 0     '上限警告阈值(%)
        InitConfig(i2 + 13) = 0     '上限警告值返回值(%)
        InitConfig(i2 + 14) = 2   '上限警告值延时值
        InitConfig(i2 + 15) = 1      '下限警告值使能
        InitConfig(i2 + 16) = 124      '下限警告阈值(%)
        InitConfig(i2 + 17) = 138      '下限警告值返回值(%)
        InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

        InitConfig(i2 + 19) = 10
        InitConfig(i2 + 20) = 20
        InitConfig(i2 + 21) = 30
        InitConfig(i2 + 22) = 40
        InitConfig(i2 + 23) = 50
        InitConfig(i2 + 24) = 60
        InitConfig(i2 + 25) = 70
        InitConfig(i2 + 26) = 80
        InitConfig(i2 + 27) = 10
        InitConfig(i2 + 28) = 10
        InitConfig(i2 + 29) = 10
        InitConfig(i2 + 30) = 10
        InitConfig(i2 + 31) = 10
        InitConfig(i2 + 32) = 10
        InitConfig(i2 + 33) = 10
        InitConfig(i2 + 34) = 10
        i2 = i2 + 35

        ' Sensors 4 to 6 at 167, 202 and 237 repeat the sensor 1 block except for range 1000
        ' instead of 0; after this loop i2 is 272.
        For i = 4 To 6
            InitConfig(i2 + 0) = 2       '可编程传感器类型
            InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
            InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
            InitConfig(i2 + 3) = 1000      '可编程传感器量程
            InitConfig(i2 + 4) = 0      '可编程传感器显示单位

            InitConfig(i2 + 5) = 1       '上限停机值使能
            InitConfig(i2 + 6) = 98      '上限停机阈值(%)
            InitConfig(i2 + 7) = 5      '上限停机值延时值
            InitConfig(i2 + 8) = 0      '下限停机值使能
            InitConfig(i2 + 9) = 0      '下限停机阈值(%)
            InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

            InitConfig(i2 + 11) = 1      '上限警告值使能
            InitConfig(i2 + 12) = 92     '上限警告阈值(%)
            InitConfig(i2 + 13) = 88     '上限警告值返回值(%)
            InitConfig(i2 + 14) = 2    '上限警告值延时值
            InitConfig(i2 + 15) = 0      '下限警告值使能
            InitConfig(i2 + 16) = 0      '下限警告阈值(%)
            InitConfig(i2 + 17) = 0      '下限警告值返回值(%)
            InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

            InitConfig(i2 + 19) = 10
            InitConfig(i2 + 20) = 20
            InitConfig(i2 + 21) = 30
            InitConfig(i2 + 22) = 40
            InitConfig(i2 + 23) = 50
            InitConfig(i2 + 24) = 60
            InitConfig(i2 + 25) = 70
            InitConfig(i2 + 26) = 80
            InitConfig(i2 + 27) = 10
            InitConfig(i2 + 28) = 10
            InitConfig(i2 + 29) = 10
            InitConfig(i2 + 30) = 10
            InitConfig(i2 + 31) = 10
            InitConfig(i2 + 32) = 10
            InitConfig(i2 + 33) = 10
            InitConfig(i2 + 34) = 10

            i2 = i2 + 35
        Next
        ' Second pass over the sensor types from base 62, stepping 35 per sensor, so 62 + 105 =
        ' 167 is sensor 4. Sensors 1 to 3 keep the values set above, but sensors 4 to 6 change
        ' from type 2 to type 0, and curve type 1 stays for all six. This pass must come after the
        ' blocks above, or they would overwrite it.
        i2 = 62
        InitConfig(i2 + 0 + 0) = 2       '可编程传感器类型
        InitConfig(i2 + 0 + 1) = 1      '可编程传感器曲线类型

        InitConfig(i2 + 35 + 0) = 2      '可编程传感器类型
        InitConfig(i2 + 35 + 1) = 1      '可编程传感器曲线类型

        InitConfig(i2 + 70 + 0) = 1      '可编程传感器类型
        InitConfig(i2 + 70 + 1) = 1      '可编程传感器曲线类型

        InitConfig(i2 + 105 + 0) = 0      '可编程传感器类型
        InitConfig(i2 + 105 + 1) = 1      '可编程传感器曲线类型

        InitConfig(i2 + 140 + 0) = 0      '可编程传感器类型
        InitConfig(i2 + 140 + 1) = 1      '可编程传感器曲线类型

        InitConfig(i2 + 175 + 0) = 0      '可编程传感器类型
        InitConfig(i2 + 175 + 1) = 1      '可编程传感器曲线类型

        ' Ten inputs from 272 are all zero except the input delay of 20 at offset 4.
        i2 = 272
        For i = 1 To 10
            InitConfig(i2 + 0) = 0     '开关量输入口1设置
            InitConfig(i2 + 1) = 0      '开关量输入口1有效类型
            InitConfig(i2 + 2) = 0     '开关量输入口1有效范围
            InitConfig(i2 + 3) = 0    '开关量输入口1有效动作
            InitConfig(i2 + 4) = 20     '开关量输入口1输入延时(s)
            InitConfig(i2 + 5) = 0     '开关量输入口1断线检测

            i2 = i2 + 6
        Next
        ' The setting slot (offset 0) of six inputs is then overridden. Input i sits at 272 + 6 ×
        ' (i − 1), so +0, +6, +36, +42, +48 and +54 are inputs 1, 2, 7, 8, 9 and 10, while inputs
        ' 3 to 6 keep 0. Placed before the loop above, these values would be reset to 0.
        i2 = 272
        InitConfig(i2 + 0) = 18     '高速油泵
        InitConfig(i2 + 6) = 19 '燃油
        InitConfig(i2 + 36) = 20 '启动
        InitConfig(i2 + 42) = 21    '停机
        InitConfig(i2 + 48) = 23     '加热输入
        InitConfig(i2 + 54) = 11     '水冷器输出

        ' Twelve outputs from 332, every field zero.
        i2 = 332
        For i = 1 To 12
            InitConfig(i2 + 0) = 0
            InitConfig(i2 + 1) = 0
            InitConfig(i2 + 2) = 0
            InitConfig(i2 + 3) = 0
            InitConfig(i2 + 4) = 0
            InitConfig(i2 + 5) = 0
            i2 = i2 + 6
        Next

        i2 = 332
        ' Module settings from 404. Offsets 4, 5 and 6 (408, 409 and 410) get no default here and
        ' keep the ReDim default.
        i2 = 404
        InitConfig(i2 + 0) = 1
        InitConfig(i2 + 1) = 0
        InitConfig(i2 + 2) = 318
        InitConfig(i2 + 3) = 0
        InitConfig(i2 + 7) = 0
        InitConfig(i2 + 8) = 0
        InitConfig(i2 + 9) = 0
        InitConfig(i2 + 10) = 0
        InitConfig(i2 + 11) = 0

        ' Sixteen DOUT16 outputs, 416 to 511, all zero.
        i2 = 416
        For i = 1 To 16
            InitConfig(i2 + 0) = 0
            InitConfig(i2 + 1) = 0
            InitConfig(i2 + 2) = 0
            InitConfig(i2 + 3) = 0
            InitConfig(i2 + 4) = 0
            InitConfig(i2 + 5) = 0
            i2 = i2 + 6
        Next

        ' Sixteen LA16 outputs, 512 to 607, all zero.
        i2 = 512
        For i = 1 To 16
            InitConfig(i2 + 0) = 0
            InitConfig(i2 + 1) = 0
            InitConfig(i2 + 2) = 0
            InitConfig(i2 + 3) = 0
            InitConfig(i2 + 4) = 0
            InitConfig(i2 + 5) = 0
            i2 = i2 + 6
        Next

        i2 = 608

        ' Indices 608 to 653, which Fun_Name_init names as the RPU560 settings, get no default
        ' here. ECU sensor 1 at 654 takes the same values as programmable sensor 1.
        i2 = 654
        InitConfig(i2 + 0) = 2       '可编程传感器类型
        InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
        InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
        InitConfig(i2 + 3) = 0      '可编程传感器量程
        InitConfig(i2 + 4) = 0      '可编程传感器显示单位

        InitConfig(i2 + 5) = 1       '上限停机值使能
        InitConfig(i2 + 6) = 98      '上限停机阈值(%)
        InitConfig(i2 + 7) = 5      '上限停机值延时值
        InitConfig(i2 + 8) = 0      '下限停机值使能
        InitConfig(i2 + 9) = 0      '下限停机阈值(%)
        InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

        InitConfig(i2 + 11) = 1      '上限警告值使能
        InitConfig(i2 + 12) = 92     '上限警告阈值(%)
        InitConfig(i2 + 13) = 88     '上限警告值返回值(%)
        InitConfig(i2 + 14) = 2    '上限警告值延时值
        InitConfig(i2 + 15) = 0      '下限警告值使能
        InitConfig(i2 + 16) = 0      '下限警告阈值(%)
        InitConfig(i2 + 17) = 0      '下限警告值返回值(%)
        InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

        InitConfig(i2 + 19) = 10
        InitConfig(i2 + 20) = 20
        InitConfig(i2 + 21) = 30
        InitConfig(i2 + 22) = 40
        InitConfig(i2 + 23) = 50
        InitConfig(i2 + 24) = 60
        InitConfig(i2 + 25) = 70
        InitConfig(i2 + 26) = 80
        InitConfig(i2 + 27) = 10
        InitConfig(i2 + 28) = 10
        InitConfig(i2 + 29) = 10
        InitConfig(i2 + 30) = 10
        InitConfig(i2 + 31) = 10
        InitConfig(i2 + 32) = 10
        InitConfig(i2 + 33) = 10
        InitConfig(i2 + 34) = 10
        i2 = i2 + 35

        ' ECU sensor 2 at 689 has the same limits as programmable sensor 3, but its range here is
        ' 0 instead of 1000.
        InitConfig(i2 + 0) = 1       '可编程传感器类型
        InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
        InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
        InitConfig(i2 + 3) = 0    '可编程传感器量程
        InitConfig(i2 + 4) = 0     '可编程传感器显示单位

        InitConfig(i2 + 5) = 0       '上限停机值使能
        InitConfig(i2 + 6) = 0      '上限停机阈值(%)
        InitConfig(i2 + 7) = 5      '上限停机值延时值
        InitConfig(i2 + 8) = 1      '下限停机值使能
        InitConfig(i2 + 9) = 95      '下限停机阈值(%)
        InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

        InitConfig(i2 + 11) = 0      '上限警告值使能
        InitConfig(i2 + 12) = 0     '上限警告阈值(%)
        InitConfig(i2 + 13) = 0     '上限警告值返回值(%)
        InitConfig(i2 + 14) = 2   '上限警告值延时值
        InitConfig(i2 + 15) = 1      '下限警告值使能
        InitConfig(i2 + 16) = 124      '下限警告阈值(%)
        InitConfig(i2 + 17) = 138      '下限警告值返回值(%)
        InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

        InitConfig(i2 + 19) = 10
        InitConfig(i2 + 20) = 20
        InitConfig(i2 + 21) = 30
        InitConfig(i2 + 22) = 40
        InitConfig(i2 + 23) = 50
        InitConfig(i2 + 24) = 60
        InitConfig(i2 + 25) = 70
        InitConfig(i2 + 26) = 80
        InitConfig(i2 + 27) = 10
        InitConfig(i2 + 28) = 10
        InitConfig(i2 + 29) = 10
        InitConfig(i2 + 30) = 10
        InitConfig(i2 + 31) = 10
        InitConfig(i2 + 32) = 10
        InitConfig(i2 + 33) = 10
        InitConfig(i2 + 34) = 10
        i2 = i2 + 35

        ' ECU sensor 3 at 724 repeats ECU sensor 1.
        InitConfig(i2 + 0) = 2       '可编程传感器类型
        InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
        InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
        InitConfig(i2 + 3) = 0      '可编程传感器量程
        InitConfig(i2 + 4) = 0      '可编程传感器显示单位

        InitConfig(i2 + 5) = 1       '上限停机值使能
        InitConfig(i2 + 6) = 98      '上限停机阈值(%)
        InitConfig(i2 + 7) = 5      '上限停机值延时值
        InitConfig(i2 + 8) = 0      '下限停机值使能
        InitConfig(i2 + 9) = 0      '下限停机阈值(%)
        InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

        InitConfig(i2 + 11) = 1      '上限警告值使能
        InitConfig(i2 + 12) = 92     '上限警告阈值(%)
        InitConfig(i2 + 13) = 88     '上限警告值返回值(%)
        InitConfig(i2 + 14) = 2    '上限警告值延时值
        InitConfig(i2 + 15) = 0      '下限警告值使能
        InitConfig(i2 + 16) = 0      '下限警告阈值(%)
        InitConfig(i2 + 17) = 0      '下限警告值返回值(%)
        InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

        InitConfig(i2 + 19) = 10
        InitConfig(i2 + 20) = 20
        InitConfig(i2 + 21) = 30
        InitConfig(i2 + 22) = 40
        InitConfig(i2 + 23) = 50
        InitConfig(i2 + 24) = 60
        InitConfig(i2 + 25) = 70
        InitConfig(i2 + 26) = 80
        InitConfig(i2 + 27) = 10
        InitConfig(i2 + 28) = 10
        InitConfig(i2 + 29) = 10
        InitConfig(i2 + 30) = 10
        InitConfig(i2 + 31) = 10
        InitConfig(i2 + 32) = 10
        InitConfig(i2 + 33) = 10
        InitConfig(i2 + 34) = 10
        i2 = i2 + 35

        ' ECU sensor 4 at 759 differs from ECU sensor 1 only in type 0. i2 is not advanced after
        ' this block, since the next lines use absolute indices.
        InitConfig(i2 + 0) = 0       '可编程传感器类型
        InitConfig(i2 + 1) = 1      '可编程传感器曲线类型
        InitConfig(i2 + 2) = 80      '可编程传感器报警值(%)
        InitConfig(i2 + 3) = 0      '可编程传感器量程
        InitConfig(i2 + 4) = 0      '可编程传感器显示单位

        InitConfig(i2 + 5) = 1       '上限停机值使能
        InitConfig(i2 + 6) = 98      '上限停机阈值(%)
        InitConfig(i2 + 7) = 5      '上限停机值延时值
        InitConfig(i2 + 8) = 0      '下限停机值使能
        InitConfig(i2 + 9) = 0      '下限停机阈值(%)
        InitConfig(i2 + 10) = 5      '下限停机值延时值(s)

        InitConfig(i2 + 11) = 1      '上限警告值使能
        InitConfig(i2 + 12) = 92     '上限警告阈值(%)
        InitConfig(i2 + 13) = 88     '上限警告值返回值(%)
        InitConfig(i2 + 14) = 2    '上限警告值延时值
        InitConfig(i2 + 15) = 0      '下限警告值使能
        InitConfig(i2 + 16) = 0      '下限警告阈值(%)
        InitConfig(i2 + 17) = 0      '下限警告值返回值(%)
        InitConfig(i2 + 18) = 2      '下限警告值延时值(s)

        InitConfig(i2 + 19) = 10
        InitConfig(i2 + 20) = 20
        InitConfig(i2 + 21) = 30
        InitConfig(i2 + 22) = 40
        InitConfig(i2 + 23) = 50
        InitConfig(i2 + 24) = 60
        InitConfig(i2 + 25) = 70
        InitConfig(i2 + 26) = 80
        InitConfig(i2 + 27) = 10
        InitConfig(i2 + 28) = 10
        InitConfig(i2 + 29) = 10
        InitConfig(i2 + 30) = 10
        InitConfig(i2 + 31) = 10
        InitConfig(i2 + 32) = 10
        InitConfig(i2 + 33) = 10
        InitConfig(i2 + 34) = 10

        ' The range slot (+3) of each ECU sensor is overwritten by absolute index: 654 + 3 = 657,
        ' 689 + 3 = 692, 724 + 3 = 727 and 759 + 3 = 762 get 1, 2, 3 and 0 in place of the 0 each
        ' block wrote. These lines must follow the blocks, or the blocks would reset them.
        InitConfig(657) = 1
        InitConfig(692) = 2
        InitConfig(727) = 3
        InitConfig(762) = 0

        ' Sets 210 consecutive entries, TALDAVEX6000_PYStrStart + 0 to + 209, to one fill value;
        ' the last of them must still be below TALDAVEX6000_PYMAX.
        i2 = TALDAVEX6000_PYStrStart
        For i = 0 To 209
            InitConfig(i2 + i) = &H2020
        Next

        ' The fill loop has to run before the Set_Str_Name calls, or it would overwrite their
        ' text. With ControlSoftVer = 0 only the CN starts are written, with text in the display
        ' language. Starts 914 to 954 (labels 12 to 16) and the whole EN area keep the fill or the
        ' default.
        If ControlSoftVer = 0 Then
            ' Here any InitValue(1) other than 0 takes the English path. AlarmName and
            ' Fun_Name_init instead write nothing for values other than 0 and 1.
            If InitValue(1) = 0 Then
                ' The CN starts are 794 + 10 × k, where k is the label's offset in the 21-name
                ' group of Fun_Name_init. For example, k = 6, the first sensor, gives 854, and k =
                ' 17, input 7, gives 964.
                Set_Str_Name(794, "可编程输入口1", 0)
                Set_Str_Name(804, "可编程输入口2", 0)
                Set_Str_Name(814, "可编程输入口3", 0)
                Set_Str_Name(824, "可编程输入口4", 0)
                Set_Str_Name(834, "可编程输入口5", 0)
                Set_Str_Name(844, "可编程输入口6", 0)
                Set_Str_Name(964, "遥控开机输入", 0)
                Set_Str_Name(974, "停机输入", 0)
                Set_Str_Name(984, "越控模式输入", 0)
                Set_Str_Name(994, "燃油泄漏警告", 0)
                Set_Str_Name(854, "水温", 0)
                Set_Str_Name(864, "油温", 0)
                Set_Str_Name(874, "油压", 0)
                Set_Str_Name(884, "传感器1", 0)
                Set_Str_Name(894, "传感器2", 0)
                Set_Str_Name(904, "传感器3", 0)
            Else
                Set_Str_Name(794, "Input 1", 0)
                Set_Str_Name(804, "Input 2", 0)
                Set_Str_Name(814, "Input 3", 0)
                Set_Str_Name(824, "Input 4", 0)
                Set_Str_Name(834, "Input 5", 0)
                Set_Str_Name(844, "Input 6", 0)
                Set_Str_Name(964, "Remote Start Input", 0)
                Set_Str_Name(974, "Stop Input", 0)
                Set_Str_Name(984, "Over Ride Mode", 0)
                Set_Str_Name(994, "Fuel Leakage Input", 0)
                Set_Str_Name(854, "Water Temperature", 0)
                Set_Str_Name(864, "Oil Temperature", 0)
                Set_Str_Name(874, "Oil Pressure", 0)
                Set_Str_Name(884, "Sensor 1", 0)
                Set_Str_Name(894, "Sensor 2", 0)
                Set_Str_Name(904, "Sensor 3", 0)
            End If
        Else
            ' Any other ControlSoftVer writes both the CN labels (794 to 994) and the EN labels
            ' (1004 to 1204), whatever InitValue(1) holds. Each EN start is its CN start plus 210,
            ' e.g. 854 and 1064.
            Set_Str_Name(794, "可编程输入口1", 0)
            ' The second argument gives the text and the first the start index; all calls pass 0
            ' as the third argument, in both branches.
            Set_Str_Name(804, "可编程输入口2", 0)
            Set_Str_Name(814, "可编程输入口3", 0)
            Set_Str_Name(824, "可编程输入口4", 0)
            Set_Str_Name(834, "可编程输入口5", 0)
            Set_Str_Name(844, "可编程输入口6", 0)
            Set_Str_Name(964, "可编程输入口7", 0)
            Set_Str_Name(974, "可编程输入口8", 0)
            Set_Str_Name(984, "可编程输入口9", 0)
            Set_Str_Name(994, "可编程输入口10", 0)
            Set_Str_Name(854, "水温", 0)
            Set_Str_Name(864, "油温", 0)
            Set_Str_Name(874, "油压", 0)
            Set_Str_Name(884, "传感器1", 0)
            Set_Str_Name(894, "传感器2", 0)
            Set_Str_Name(904, "传感器3", 0)
            ' Starts 914 to 954 (k = 12 to 16) hold the shutdown input texts, in the slots
            ' Fun_Name_init names as the RPU560 inputs.
            Set_Str_Name(914, "油压低停机输入", 0)
            Set_Str_Name(924, "水温高停机输入", 0)
            Set_Str_Name(934, "安保输入口3停机", 0)
            Set_Str_Name(944, "安保输入口4停机", 0)
            Set_Str_Name(954, "安保输入口5停机", 0)
            ' The EN starts are 1004 + 10 × k. For example, k = 17 gives 1174 for input 7 and k =
            ' 20 gives 1204 for input 10.
            Set_Str_Name(1004, "AUX. INPUT1", 0)
            Set_Str_Name(1014, "AUX. INPUT2", 0)
            Set_Str_Name(1024, "AUX. INPUT3", 0)
            Set_Str_Name(1034, "AUX. INPUT4", 0)
            Set_Str_Name(1044, "AUX. INPUT5", 0)
            Set_Str_Name(1054, "AUX. INPUT6", 0)
            Set_Str_Name(1174, "AUX. INPUT7", 0)
            Set_Str_Name(1184, "AUX. INPUT8", 0)
            Set_Str_Name(1194, "AUX. INPUT9", 0)
            Set_Str_Name(1204, "AUX. INPUT10", 0)
            Set_Str_Name(1064, "Water Temp.", 0)
            Set_Str_Name(1074, "Oil Temp.", 0)
            Set_Str_Name(1084, "Oil Press.", 0)
            Set_Str_Name(1094, "Sensor1", 0)
            Set_Str_Name(1104, "Sensor2", 0)
            Set_Str_Name(1114, "Sensor3", 0)
            Set_Str_Name(1124, "Oil Pressure Too Low", 0)
            Set_Str_Name(1134, "Water Temp Too High", 0)
            Set_Str_Name(1144, "RPU Input 3 Shutdown", 0)
            Set_Str_Name(1154, "RPU Input 4 Shutdown", 0)
            Set_Str_Name(1164, "RPU Input 5 Shutdown", 0)
        End If
    End Sub

    ''' <summary>
    ''' Gives each of the 336 alarm slots an action code by block of 16: blocks 1 to 3 get 0, 4 to 7
    ''' get 1, 8 gets 2, 13 to 15 get 1, 19 gets 0 and 20 gets 1. Blocks 0, 9 to 12 and 16 to 18 (0
    ''' to 15, 144 to 207, 256 to 303) keep the element type's default. By AlarmName's texts, block
    ''' 19 (shutdowns) gets 0, block 20 (warnings) gets 1 and block 8 (indications) gets 2.
    ''' </summary>
    Sub HGM_Action_Init()
        ' The upper bound 336 - 1 gives the same 336 slots as GetActionName, so one index serves
        ' both arrays. Without Preserve, another call discards any codes set since.
        ReDim ActionType(336 - 1)
        Dim i As Integer

        For i = 16 To 63
            ActionType(i) = 0
        Next
        For i = 64 To 127
            ActionType(i) = 1
        Next
        For i = 128 To 143
            ActionType(i) = 2
        Next
        ' One loop covers three blocks, 13 to 15 (208 to 255), all with code 1.
        For i = 208 To 255
            ActionType(i) = 1
        Next
        For i = 304 To 319
            ActionType(i) = 0
        Next
        For i = 320 To 335
            ActionType(i) = 1
        Next
    End Sub
End Module
