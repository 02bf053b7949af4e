' Talks to a controller over a serial port or a USB HID link using Modbus RTU style frames, and
' turns the register words it returns into display text and indicator images. OpenCom picks the
' link from InitValue(2), ReadWriteData builds each request, waits on the one-shot Tmr_Rxd timer,
' checks the reply CRC through Calc_CRC and ShiftR, and unpacks the words into InData, and
' ReadModConfig chains those reads block by block. The module shares global state with the rest of
' the program: COM, USB_HID, the CRCH/CRCL accumulator, Com_Err, Com_Hold, ComData_Err, and the
' InitValue settings that ReadInitValue fills and that select the language and model for every
' text lookup. ReadWords must load StrWord and StrWord560 before Get_Str_Name, Set_Str_Name or
' Str_sd can map non-ASCII characters to character indexes.
Imports System.Threading
Imports System.IO

Module Common

    ''' <summary>
    ''' Chooses the link from InitValue(2): the text "USB" switches to the HID path and closes any
    ''' open serial port, and any other value is taken as a serial port name. An open port with the
    ''' same name is reused, and a different name closes it and opens the new one. Any exception
    ''' shows its message and sets Com_Err, and ReadWriteData gives up at once while Com_Err is set.
    ''' </summary>
    Public Function OpenCom() As Boolean
        On Error GoTo L0
        If InitValue(2) = "USB" Then
            If COM.IsOpen Then COM.Close()
            USB_Com = True
        Else
            USB_Com = False
            If COM.IsOpen Then
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False
                    Return True
                End If
            Else
                ' While Com_Err is still set from a failed open of this same port name, the
                ' function returns False without trying again, so repeated calls do not raise a
                ' fresh message box each time.
                If Com_Err And COM.PortName = InitValue(2) Then Return False
            End If
            COM.PortName = InitValue(2)
            COM.Open()
        End If
        ' This is reached only when no exception occurred, so a success clears an earlier failure.
        Com_Err = False
        Return True
L0:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function
    ''' <summary>
    ''' Reinterprets a 16-bit register pattern as two's complement. Values below 32768 pass through
    ''' and larger ones wrap, so 65535 gives -1 and 32768 gives -32768, because the subtraction is
    ''' done in Integer before narrowing.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Short
        If Data < 32768 Then
            Cint16 = CShort(Data)
        Else
            Cint16 = CShort(Data - 65536)
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint16: -1 becomes 65535, -32768 becomes 32768, and non-negative values are
    ''' unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Short) As UInt16
        If Data >= 0 Then
            Cuint16 = CUShort(Data)
        Else
            Cuint16 = CUShort(65536 + Data)
        End If
    End Function
    ''' <summary>
    ''' Same reinterpretation for 32 bits, using Long arithmetic: 4294967295 gives -1.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Integer
        If Data < 2147483648 Then
            Cint32 = CInt(Data)
        Else
            Cint32 = CInt(Data - 4294967296)
        End If
    End Function
    Public Function Cuint32(ByVal Data As Integer) As UInt32
        If Data >= 0 Then
            Cuint32 = CUInt(Data)
        Else
            Cuint32 = CUInt(4294967296 + Data)
        End If
    End Function
    ''' <summary>
    ''' Only a failure of the first block (&amp;H1000) returns False; later blocks that fail are
    ''' skipped. The 48-register &amp;H1100 block and the &amp;H2500 block are read only for
    ''' EVSADEX with RealTimeData(26) at least 25. ControlSoftVer 0 selects the shorter &amp;H1700
    ''' and &amp;H8000 blocks and skips &amp;H9000. Progress is shown only while ComCmd.WConfig is
    ''' clear.
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        ' OpenCom shows its own error message, so a failed open just ends the read here.
        If Not OpenCom() Then Return False
        ' Each call waits for its reply before the next request is sent, so the blocks are read
        ' strictly in this order and the progress bar steps through fixed values from 6 to 100.
        If Not ReadWriteData(ModAddr, 3, &H1000, 14) Then Return False
        If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 6

        ' And is not short-circuit, so both conditions are always evaluated. The 48-register
        ' variant reads five more registers of the &H1100 block than the 43-register one.
        If RealTimeData(26) >= 25 And InitValue(0) = "EVSADEX" Then
            If ReadWriteData(ModAddr, 3, &H1100, 48) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 18
        Else
            If ReadWriteData(ModAddr, 3, &H1100, 43) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 18
        End If

        If ReadWriteData(ModAddr, 3, &H1200, 12) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 24

        ' 210 registers exceed one frame, so ReadWriteData splits this block into 120 + 90
        ' registers over serial, or 93 + 93 + 24 over USB.
        If ReadWriteData(ModAddr, 3, &H1300, 210) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 28

        If ControlSoftVer = 0 Then
            If ReadWriteData(ModAddr, 3, &H1700, 36) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 36
        Else
            If ReadWriteData(ModAddr, 3, &H1700, 60) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 36
        End If

        If ReadWriteData(ModAddr, 3, &H1800, 72) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 42

        If ReadWriteData(ModAddr, 3, &H3000, 96) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 66

        If ReadWriteData(ModAddr, 3, &H2000, 96) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 82

        If RealTimeData(26) >= 25 And InitValue(0) = "EVSADEX" Then
            If ReadWriteData(ModAddr, 3, &H2500, 140) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 88
        End If

        ' The 210-register &H8000 and &H9000 blocks are split in the same way.
        If ControlSoftVer = 0 Then
            If ReadWriteData(ModAddr, 3, &H8000, 170) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 100
        Else
            If ReadWriteData(ModAddr, 3, &H8000, 210) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 100
            If ReadWriteData(ModAddr, 3, &H9000, 210) AndAlso Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 100
        End If
        ' A later block that fails only leaves its progress step unset and ComData_Err raised by
        ' ReadWriteData; the function still returns True.
        Return True
    End Function
    ''' <summary>
    ''' Sends a request and validates the reply: function 3 reads DataLeng registers, while 5 and 6
    ''' send DataLeng as the value field. Long reads are split into chunks of at most 120 registers
    ''' on serial or 93 over USB, with the start register advanced for each chunk. A chunk is resent
    ''' when its CRC fails, but the CS_num budget of three attempts is set once per call and shared
    ''' by all chunks. A caller-supplied ByteNum fixes the expected reply length.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim Data_s() As Byte
        Dim i As UInt16
        Dim StartAddr_z As UInt16 = 0
        Dim DataLeng_n, DataLeng_z1, DataLeng_z, DataLeng_z2 As UInt16
        DataLeng_z1 = 0
        Dim CMD As Boolean
        Dim CS_num As Byte = 3
        Dim val_num As Byte = 3
        DataLeng_z2 = 0
        On Error GoTo erro
        ' Com_Hold stays True until the erro exit, including through the DoEvents waits below,
        ' during which other UI code can run.
        Com_Hold = True
20:
        ' Over USB the address byte is replaced by the rolling counter YzCode, which runs 1 to 255
        ' (255 is reset to 0 and then incremented), and a frame carries at most 93 registers;
        ' serial allows 120.
        If USB_Com Then
            DataLeng_z = 93
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            DataLeng_z = 120
        End If
        ' Only function 3 reads are clipped to one chunk here; the check at the bottom loops back
        ' for the remaining registers.
        If DataLeng > DataLeng_z And FunNum = 3 Then
            DataLeng_n = DataLeng_z
        Else
            DataLeng_n = DataLeng
        End If

10:
        CMD = False
        If Com_Err Then GoTo erro
        ' The expected function 3 reply is address, function, byte count, two bytes per register
        ' and two CRC bytes: 14 registers give ByteNum = 14*2+5 = 33 and DataLeng_z1 = 28 data
        ' bytes starting at index val_num = 3.
        If ByteNum = 0 Then
            If FunNum = 3 Then
                ByteNum = DataLeng_n * 2 + 5
                DataLeng_z1 = ByteNum - 5
                val_num = 3
            ElseIf FunNum = 5 Then
                ByteNum = 8
                DataLeng_z1 = ByteNum - 6
                val_num = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                DataLeng_z1 = ByteNum - 6
                val_num = 4
            End If
        ElseIf FunNum = &HC Then
            DataLeng_z1 = ByteNum - 4
            val_num = 2
        Else
            DataLeng_z1 = ByteNum - 5
            val_num = 3
        End If
        ' The frame is address, function, start register (high, low) offset by the registers
        ' already read in earlier chunks, count or value (high, low), and then the CRC with the
        ' low byte first.
        ReDim Data_s(7)
        Data_s(0) = Addr
        Data_s(1) = FunNum
        ' + binds tighter than >>, so this is the high byte of the sum.
        Data_s(2) = StartAddr + DataLeng_z2 >> 8
        Data_s(3) = (StartAddr + DataLeng_z2) And 255
        Data_s(4) = DataLeng_n >> 8
        Data_s(5) = DataLeng_n And 255
        ' Calc_CRC accumulates into the shared CRCH/CRCL, so both must be reset to &HFF before
        ' each frame.
        CRCH = 255
        CRCL = 255
        Calc_CRC(Data_s(0))
        Calc_CRC(Data_s(1))
        Calc_CRC(Data_s(2))
        Calc_CRC(Data_s(3))
        Calc_CRC(Data_s(4))
        Calc_CRC(Data_s(5))
        Data_s(6) = CRCL
        Data_s(7) = CRCH
        If USB_Com Then
            If USB_HID.WriteReport(Data_s) = 0 Then GoTo erro
        Else
            ' The timeouts are in milliseconds. Both buffers are emptied so that stale bytes from
            ' an earlier exchange cannot be taken as this reply.
            COM.WriteTimeout = 2
            COM.ReadTimeout = 1
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(Data_s, 0, 8)
        End If
        ' A function code not handled above leaves ByteNum at 0, so the request is sent but no
        ' reply is awaited and the call returns False.
        If ByteNum = 0 Then
            GoTo erro
        Else
            ReDim Data_s(ByteNum - 1)
        End If
        ' Tmr_Rxd is a Windows Forms timer whose Tick only runs through the message loop, so both
        ' wait loops call DoEvents; without it Tmr_Rxd_Flag would never become True and a missing
        ' reply would hang the loop.
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True
        If USB_Com Then
            While Tmr_Rxd_Flag = False
                If USB_HID.ReadReport(Data_s) Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Else
            While Tmr_Rxd_Flag = False
                ' The loop exits early only when exactly ByteNum bytes are waiting. Otherwise the
                ' wait ends after 1000 ms, and a short or missing reply then fails the CRC check
                ' or raises an error that jumps to erro.
                If COM.BytesToRead = ByteNum Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            COM.Read(Data_s, 0, ByteNum)
            COM.DiscardInBuffer()
        End If
        CRCH = 255
        CRCL = 255
        ' The CRC covers every byte except the two trailing CRC bytes, and a correct reply ends
        ' with CRCL followed by CRCH.
        For i = 0 To ByteNum - 3
            Calc_CRC(Data_s(i))
            Application.DoEvents()
        Next
        StartAddr_z = 0
        If Data_s(ByteNum - 2) = CRCL And Data_s(ByteNum - 1) = CRCH Then
            ' While a configuration read is flagged, InData is grown to the full configuration
            ' size with earlier contents kept, and each known start address maps to its own
            ' offset, so successive blocks land side by side. Any other read writes from InData(0)
            ' into an array sized 5*EventCount.
            If ComCmd.RConfig Or ComCmd.RModeConfig Then
                ReDim Preserve InData(TALDAVEX6000_PYMAX - 1)
                Select Case StartAddr
                    Case &H1000
                        StartAddr_z = 0
                    Case &H1100
                        StartAddr_z = TALDAVEX6000_PY1
                    Case &H1300
                        StartAddr_z = TALDAVEX6000_PY2
                    Case &H1700
                        StartAddr_z = TALDAVEX6000_PY3
                    Case &H1800
                        StartAddr_z = TALDAVEX6000_PY4
                    Case &H1200
                        StartAddr_z = TALDAVEX6000_PY5
                    Case &H3000
                        StartAddr_z = TALDAVEX6000_PY6
                    Case &H2000
                        StartAddr_z = TALDAVEX6000_PY7
                    Case &H3500
                        StartAddr_z = TALDAVEX6000_PY8
                    Case &H2500
                        StartAddr_z = TALDAVEX6000_PY9
                    Case &H8000
                        StartAddr_z = TALDAVEX6000_PYStrStart
                    Case &H9000
                        StartAddr_z = TALDAVEX6000_PYStrStart_US
                    Case Else
                        StartAddr_z = 0
                End Select
            Else
                ReDim Preserve InData(5 * EventCount - 1)
                StartAddr_z = 0
            End If
            ' Registers are big-endian on the wire: bytes &H12 and &H34 become the word &H1234,
            ' stored at base + register index + DataLeng_z2, the count of registers taken by
            ' earlier chunks.
            For i = 0 To DataLeng_z1 - 1 Step 2
                InData(StartAddr_z + i \ 2 + DataLeng_z2) = Data_s(i + val_num)
                InData(StartAddr_z + i \ 2 + DataLeng_z2) = (InData(StartAddr_z + i \ 2 + DataLeng_z2) << 8) + Data_s(i + val_num + 1)
            Next
            CMD = True
        End If
        ' A failed check rebuilds and resends the same chunk with the same address byte, because
        ' the jump skips the YzCode step.
        If CMD = False And CS_num > 1 Then
            CS_num = CS_num - 1
            GoTo 10
        End If
        ' A read longer than one chunk goes back to the chunk-size step with the remaining count,
        ' the offset advanced, and ByteNum cleared so the reply length is recomputed. For example,
        ' 210 registers at &H1300 over serial go out as 120 at &H1300 and then 90 at &H1378. This
        ' happens whether or not the chunk just read passed.
        If DataLeng > DataLeng_z And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
            DataLeng_z2 = DataLeng_z2 + DataLeng_z
            DataLeng = DataLeng - DataLeng_z
            ByteNum = 0
            GoTo 20
        End If
' Every exit passes here, including runtime errors caught by On Error. ComData_Err is the inverse
' of the returned value, which comes from the last attempt of the last chunk, and Com_Hold is
' released.
erro:
        If CMD = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return CMD
    End Function
    ''' <summary>
    ''' One-shot reply timeout for ReadWriteData: it is armed for each request and disabled again on
    ''' its first Tick.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Windows.Forms.Timer
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Folds one byte into the 16-bit CRC held in CRCH:CRCL. The byte is XORed into the low byte,
    ''' then the value is shifted right eight times, with &amp;HA001 XORed in whenever the bit
    ''' shifted out was 1. Starting from &amp;HFFFF this is the Modbus CRC-16.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Short
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If (CRCL And &H1) = 1 Then
                Call ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                Call ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, moving VH's lowest bit into VL's top bit;
    ''' &amp;H01:&amp;H00 becomes &amp;H00:&amp;H80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub
    ''' <summary>
    ''' InitValue(1) is the language switch used throughout: 0 picks the _C tables and any other
    ''' value picks the _E tables.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Replaces the 4-bit field that starts at bit c of a with b, keeping the bits below and above
    ''' it. With a = &amp;H1234, b = 5 and c = 4, this gives ((&amp;H123 And &amp;HFFF0) + 5)
    ''' &lt;&lt; 4 = &amp;H1250, plus a Mod 16 = 4, which is &amp;H1254. A b above 15 spills into
    ''' the higher bits.
    ''' </summary>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim x As UInt16 = 15
        x = Not x
        ValueSet = ((((a >> (c And 15)) And x) + b) << (c And 15)) + a Mod 2 ^ c
    End Function
    ''' <summary>
    ''' Sets or clears bit (b And 15) of a: with a = 1 and b = 3, the result is 9 when Checked and 1
    ''' when not.
    ''' </summary>
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        BitSet = IIf(Checked, CType(a Or (1 << (b And 15)), UInt16), CType(a And Not (1 << (b And 15)), UInt16))
    End Function
    ''' <summary>
    ''' Shows the first resource when bit bit1 of Bit is set and the second when it is clear.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Unlike the N variants, Bit here is a bit number into the BitData array, resolved through
    ''' BitState.
    ''' </summary>
    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    ''' <summary>
    ''' Bit D lives in word BitData(D \ 16) with its bytes swapped: bit numbers 0-7 read word bits
    ''' 8-15, and 8-15 read bits 0-7. D = 19 tests bit 11 of BitData(1), and D = 27 tests bit 3.
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean
        If D Mod 16 < 8 Then
            BitState = IIf(((BitData(D \ 16) >> (D Mod 16 + 8)) And 1) = 1, True, False)
        Else
            BitState = IIf(((BitData(D \ 16) >> (D Mod 16 - 8)) And 1) = 1, True, False)
        End If
    End Function
    ''' <summary>
    ''' Color 1 gives green, 2 gives yellow and any other value gives red, shown lit or unlit
    ''' according to the bit.
    ''' </summary>
    Public Sub LedDisplayN_3c(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        If BitDataN(Bit, bit1) Then
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Light
            Else
                Pbox.Image = My.Resources.Red_Light
            End If
        Else
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Ulight
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Ulight
            Else
                Pbox.Image = My.Resources.Red_Ulight
            End If
        End If
    End Sub
    Public Sub LedDisplayN_Red(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    Public Sub LedDisplayN_Yellow(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Yellow_Light
        Else
            Pbox.Image = My.Resources.Yellow_Ulight
        End If
    End Sub
    Public Sub LedDisplayN_Green(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Green_Light
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' The Button overload sets BackgroundImage, while the PictureBox overload below sets Image.
    ''' </summary>
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G
        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G
        End If
    End Sub
    Public Sub LedDisplayN_Green_L(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED_Light_G
        Else
            Pbox.Image = My.Resources.LED_Ulight_G
        End If
    End Sub
    ''' <summary>
    ''' Only the low four bits of d1 count, so d1 = 17 tests bit 1.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        BitDataN = IIf(((D >> (d1 And 15)) And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' Only num = 1 produces a name; other values give a single space. Codes 128-143 and codes of
    ''' 144 and up both map to action Num1 + 176 but pass different ECU indexes, Num1 - 128 and Num1
    ''' - 144. For example, 130 gives action 306 with index 2, which is labelled as ECU sensor 2.
    ''' Indexes of 8 or more leave the action name unprefixed, and codes below 128 use action Num1 +
    ''' 16.
    ''' </summary>
    Public Function AlarmLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim cls As UInt16 = 0
        If num = 1 Then
            If Num1 >= 144 Then
                cls = Num1 - 144 + 320
                Return Get_ECU_String(GetActionName(cls), cls - 320)
            ElseIf Num1 >= 128 Then
                cls = Num1 - 128 + 304
                Return Get_ECU_String(GetActionName(cls), cls - 304)
            Else
                Return GetActionName(Num1 + 16)
            End If
        Else
            Return " "
        End If
    End Function
    ''' <summary>
    ''' Only num = 0 yields a name, taken from the table for InitValue(1) being 0 or 1. Codes above
    ''' 11 return an empty string, and any other num returns a single space.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim Name As String = ""
        If num = 0 Then
            If InitValue(1) = 0 Then
                Select Case Num1
                    Case 0
                        Name = "半自动开机"
                    Case 1
                        Name = "半自动停机"
                    Case 2
                        Name = "自动开机"
                    Case 3
                        Name = "自动停机"
                    Case 4
                        Name = "发电合闸"
                    Case 5
                        Name = "发电分闸"
                    Case 6
                        Name = "重载1询问"
                    Case 7
                        Name = "重载2询问"
                    Case 8
                        Name = "重载3询问"
                    Case 9
                        Name = "非重要负载1脱扣"
                    Case 10
                        Name = "非重要负载2脱扣"
                    Case 11
                        Name = "非重要负载3脱扣"

                End Select
            ElseIf InitValue(1) = 1 Then
                Select Case Num1
                    Case 0
                        Name = "Semi Auto Start"
                    Case 1
                        Name = "Semi Auto Stop"
                    Case 2
                        Name = "Auto Start"
                    Case 3
                        Name = "Auto Stop"
                    Case 4
                        Name = "Gen Closed"
                    Case 5
                        Name = "Gen Opened"
                    Case 6
                        Name = "HC 1 Inquirer"
                    Case 7
                        Name = "HC 2 Inquirer"
                    Case 8
                        Name = "HC 3 Inquirer"
                    Case 9
                        Name = "Not Important 1 Trip"
                    Case 10
                        Name = "Not Important 2 Trip"
                    Case 11
                        Name = "Not Important 3 Trip"
                End Select
            End If
            Return Name
        Else
            Return " "
        End If
    End Function
    ''' <summary>
    '''   读ICON字库获取显示字符串
    ''' </summary>
    Public Sub ReadWords()
        Dim FILE_NAME As String
        Dim FileNum As Short
        Dim wordLine As String = ""
        Dim Loopi As UInt16 = 0
        Dim wordstr As Byte = 0
        Dim divstr(12) As String
        Try
            FILE_NAME = Application.StartupPath & "\fonts.h"
            FileNum = FreeFile()
            FileOpen(FileNum, FILE_NAME, OpenMode.Input)
            StrWord = ""
            StrWord560 = ""
            Dim wordend As Boolean
            While Not EOF(FileNum) '读字库
                Application.DoEvents()
                ' Input reads one comma- or line-delimited field at a time, so each field inside a
                ' block is trimmed and appended separately.
                Input(FileNum, wordLine)
                If Not wordend Then
                    If InStr(wordLine, "/*") > 0 Then
                        wordstr += 1
                    ElseIf wordstr > 0 Then
                        If InStr(wordLine, "*/") > 0 Then
                            If wordstr > 1 Then
                                wordstr = 0
                                wordend = True
                                Exit While
                            End If
                        Else
                            If wordstr = 1 Then
                                StrWord += Trim(wordLine)
                            ElseIf wordstr = 2 Then
                                StrWord560 += Trim(wordLine)
                            End If
                        End If
                    End If
                End If
            End While
            FileClose(FileNum)
        Catch ex As Exception
            ' A read error shows a message and leaves whatever has been collected so far in
            ' StrWord and StrWord560.
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(FileNum)
        End Try

    End Sub
    ''' <summary>
    ''' Drops the four-character number prefix of a table entry, so "070 Reserved" yields
    ''' "Reserved".
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            Return ParaSet.Output_C(data).Substring(4)
        Else
            Return ParaSet.Output_E(data).Substring(4)
        End If

    End Function
    ''' <summary>
    ''' Input entries lose three characters instead of four. An index outside the table, or an entry
    ''' shorter than three characters, falls back to entry 0.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Dim str As String
        Try
            If InitValue(1) = 0 Then
                str = ParaSet.Input_C(data).Substring(3)
            Else
                str = ParaSet.Input_E(data).Substring(3)
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                str = ParaSet.Input_C(0).Substring(3)
            Else
                str = ParaSet.Input_E(0).Substring(3)
            End If
        End Try
        Return str
    End Function

    ''' <summary>
    ''' 显示时间格式
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' multiple scales the raw count, so 25 with 0.1 shows "2.5s". Units are split with Int and
        ' \, so only the seconds keep a fraction.
        Dim time_1 As Decimal = multiple * Sec

        If time_1 < 60 Then
            DisTime = (time_1) & "s"
        Else
            ' Below one day, zero fields are dropped: 125 gives "2min 5s", 3605 gives "1h 5s", and
            ' 3660 gives "1h 1min " with its trailing space.
            If time_1 < 3600 Then
                If time_1 Mod 60 = 0 Then
                    DisTime = (Int(time_1) \ 60) & "min "
                Else
                    DisTime = (Int(time_1) \ 60) & "min " & (time_1 Mod 60) & "s"
                End If
            ElseIf time_1 < 86400 Then
                If Int(time_1 Mod 3600) \ 60 = 0 Then
                    If ((time_1 Mod 3600) Mod 60) = 0 Then
                        DisTime = (Int(time_1) \ 3600) & "h "
                    Else
                        DisTime = (Int(time_1) \ 3600) & "h " & ((time_1 Mod 3600) Mod 60) & "s"
                    End If
                Else
                    If ((time_1 Mod 3600) Mod 60) = 0 Then
                        DisTime = (Int(time_1) \ 3600) & "h " & (Int(time_1 Mod 3600) \ 60) & "min "
                    Else
                        DisTime = (Int(time_1) \ 3600) & "h " & (Int(time_1 Mod 3600) \ 60) & "min " & ((time_1 Mod 3600) Mod 60) & "s"
                    End If
                End If
            Else
                ' From one day up, all four fields are shown even when zero: 90061 gives "1d 1h
                ' 1min 1s" and 86400 gives "1d 0h 0min 0s".
                DisTime = (Int(time_1) \ 86400) & "d " & (Int(time_1 Mod 86400) \ 3600) & "h " & (Int(time_1 Mod 86400 Mod 3600) \ 60) & "min " & ((time_1 Mod 86400) Mod 3600) Mod 60 & "s"
            End If
        End If
    End Function
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        ' Applies languageName to frm and then to each of its MDI children; any exception is
        ' rethrown to the caller.
        Try
            '给主窗体赋予语言
            LanguageHelper.SetLanguage(languageName, frm)
            '遍历子窗体中的所有控件，赋予语言
            Dim childFrm As Form
            For Each childFrm In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, childFrm)
            Next
        Catch err As Exception
            Throw err
        End Try
    End Sub

    '读取默认配置
    Public Sub ReadInitValue()
        ' Settings are positional: each entry of Init.ini keeps only the text after its first "=",
        ' and the n-th entry read goes to InitValue(n-1) regardless of its key. Slots 4 to 6 are
        ' copied into OperatePW.
        Dim configf As String = "", ConfigFile As String
        Dim conf_num As Byte
        ConfigFile = Application.StartupPath & "\Init.ini"
        Dim fileNumber As Integer
        '表示建立默认值
        If Not File.Exists(ConfigFile) Then
            InitValue(0) = "EVSADEX"
            InitValue(2) = "COM1"
            InitValue(3) = "9600"
            ' The language follows the UI culture: a culture name starting "zh" gives 0, and
            ' anything else gives 1.
            If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                InitValue(1) = 0
            Else
                InitValue(1) = 1
            End If
        Else
            Try
                fileNumber = FreeFile()
                FileOpen(fileNumber, ConfigFile, OpenMode.Input)
                Do While Not EOF(fileNumber)
                    Input(fileNumber, configf)
                    ' IndexOf returns -1 when an entry has no "=", and Substring(0) then keeps the
                    ' whole entry.
                    configf = configf.Substring(configf.IndexOf("=") + 1)
                    InitValue(conf_num) = configf
                    conf_num += 1
                Loop
                FileClose(fileNumber)
                OperatePW(0, 0) = InitValue(4)
                OperatePW(0, 1) = InitValue(5)
                OperatePW(1, 0) = InitValue(6)
                ' Any language value other than 0 or 1 is forced to 1, so Info and the table
                ' lookups only ever see the two known values.
                If InitValue(1) <> 0 And InitValue(1) <> 1 Then
                    InitValue(1) = 1
                End If
            Catch ex As Exception
                ' A read error restores slots 0 to 3 to their defaults and returns before the
                ' OperatePW checks below; slots read before the error keep their values.
                FileClose(fileNumber)
                InitValue(0) = "EVSADEX"
                InitValue(2) = "COM1"
                InitValue(3) = "9600"
                If Mid(Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                    InitValue(1) = 0
                Else
                    InitValue(1) = 1
                End If
                Exit Sub
            End Try
        End If
        ' Entries left Nothing by a short file become empty strings.
        If OperatePW(0, 0) Is Nothing Then
            OperatePW(0, 0) = ""
        End If
        If OperatePW(0, 1) Is Nothing Then
            OperatePW(0, 1) = ""
        End If
        If OperatePW(1, 0) Is Nothing Then
            OperatePW(1, 0) = ""
        End If
    End Sub
    Public Sub SaveConfig()

    End Sub
    ''' <summary>
    ''' Decodes a 10-word name starting at str_Num in InitConfig (Config_flag 0), ModConfig (1) or
    ''' IndataConfig (any other value). A byte below 250 is one character. A byte of 250 or more is
    ''' a lead byte, and with the next byte, possibly in the next word, it gives the index (lead -
    ''' 250) * 256 + trail into StrWord, or into StrWord560 when StrWord_flag is False.
    ''' </summary>
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0, Optional ByVal StrWord_flag As Boolean = True) As String
        Dim config_i As Byte = 0
        Dim cls_1 As UInt16
        Dim ln As UInt16 = 0
        Dim chars As UInt16 = 0
        Dim str_space As String = ""
        Do
            Select Case Config_flag
                Case 0
                    chars = InitConfig(str_Num + config_i)
                Case 1
                    chars = ModConfig(str_Num + config_i)
                Case Else
                    chars = IndataConfig(str_Num + config_i)
            End Select
            ' Swaps the bytes so that the first stored byte sits in the high half: the word &H4241
            ' becomes &H4142 and is read as "A" then "B".
            cls_1 = (chars And 255) * 256 + (chars >> 8)
            If ln = 0 Then
                ' cls_1 >= 64000 (250 * 256) means the first byte is a lead byte, so the whole
                ' word is one character. The word &H2CFB gives (251 - 250) * 256 + &H2C = 300,
                ' which is the 301st character of the table.
                If cls_1 >= 64000 Then
                    chars = ((cls_1 >> 8) - 250) * 256 + (cls_1 And 255)
                    str_space = str_space & Mid(IIf(StrWord_flag, StrWord, StrWord560), chars + 1, 1)
                Else
                    str_space = str_space & Chr(cls_1 >> 8)

                    ' A lead byte in the second position is carried in ln and paired with the
                    ' first byte of the next word.
                    If (cls_1 And 255) >= 250 Then
                        ln = cls_1 And 255
                    Else
                        str_space = str_space & Chr(cls_1 And 255)
                        ln = 0
                    End If
                End If
            Else
                chars = (ln - 250) * 256 + (cls_1 >> 8)
                str_space = str_space & Mid(IIf(StrWord_flag, StrWord, StrWord560), chars + 1, 1)
                If (cls_1 And 255) >= 250 Then
                    ln = cls_1 And 255
                Else
                    str_space = str_space & Chr(cls_1 And 255)
                    ln = 0
                End If
            End If
            config_i += 1
        Loop Until config_i = 10
        Return Trim(str_space)
    End Function

    ''' <summary>
    ''' Inverse of Get_Str_Name: packs the trimmed text into exactly ten words at str_Num in the
    ''' table chosen by Indata_fig. An ASCII character takes one byte. Any other character takes a
    ''' lead byte 250 + index \ 256 and a trail byte index And 255, where index is its 0-based
    ''' position in StrWord, and a character not found becomes two spaces. Bytes pack in order, so a
    ''' two-byte character can straddle two words.
    ''' </summary>
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        Dim config_i As UInt16
        Dim cls As UInt16
        Dim Lang_str As String = ""
        Dim chars_1, chars_2, chars As UInt16
        ' &H1FF marks an empty slot, which no real byte can equal. chars_1 is the low byte of the
        ' word being built, chars_2 is its high byte, and chars is a second byte still pending
        ' from the current character.
        chars_1 = &H1FF
        chars_2 = &H1FF
        chars = &H1FF
        cls = 0
        If (Len(str) > 0) Then
            str = Trim(str)
            For config_i = 1 To Len(str)
                Lang_str = Mid(str, config_i, 1)
                If (AscW(Lang_str) >= 128) Or (AscW(Lang_str) < 0) Then
                    chars_2 = InStr(StrWord, Lang_str, CompareMethod.Text)
                    If chars_2 = 0 Then
                        chars_2 = 32
                        chars = 32
                    Else
                        ' A character at position 301 of StrWord gives index 300 = &H12C, so the
                        ' trail byte is &H2C and the lead byte is (&H12C >> 8) + 250 = 251.
                        chars_2 = chars_2 - 1
                        chars = chars_2 And 255
                        chars_2 = (chars_2 >> 8) + 250
                    End If
                Else
                    chars_2 = CUShort(Asc(Lang_str))
                    chars = &H1FF
                End If
                ' An empty low slot takes this character's first byte, and its pending second byte
                ' moves up to the high slot.
                If chars_1 = &H1FF Then
                    chars_1 = chars_2
                    chars_2 = chars
                    chars = &H1FF
                End If
                If chars_2 <> &H1FF Then
                    ' In the tenth word a lead byte in the high slot would need an eleventh word,
                    ' so it is replaced by a space.
                    If cls = 9 Then
                        If chars_2 >= 250 Then chars_2 = 32
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig(str_Num + cls) = (chars_2 << 8) + chars_1
                        Case 1
                            ModConfig(str_Num + cls) = (chars_2 << 8) + chars_1
                        Case Else
                            IndataConfig(str_Num + cls) = (chars_2 << 8) + chars_1
                    End Select

                    ' After the tenth word the rest of the string is dropped; otherwise a leftover
                    ' trail byte starts the next word.
                    If cls >= 9 Then
                        Exit Sub
                    Else
                        chars_1 = chars
                        chars_2 = &H1FF
                        chars = &H1FF
                    End If
                    cls = cls + 1
                End If
            Next
            ' Pads from the first unwritten word: a lone pending byte keeps its low half with a
            ' space above it, and every later word becomes &H2020.
            If chars_1 = &H1FF Then
                chars_1 = 32
            End If
            chars_2 = 32
            chars = 32
            For config_i = cls To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + config_i) = (chars_2 << 8) + chars_1
                    Case 1
                        ModConfig(str_Num + config_i) = (chars_2 << 8) + chars_1
                    Case Else
                        IndataConfig(str_Num + config_i) = (chars_2 << 8) + chars_1
                End Select
                chars_1 = 32
            Next
        Else
            For config_i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + config_i) = &H2020
                    Case 1
                        ModConfig(str_Num + config_i) = &H2020
                    Case Else
                        IndataConfig(str_Num + config_i) = &H2020
                End Select
            Next

        End If

    End Sub
    ''' <summary>
    ''' Returns Name_Custom with every non-ASCII character that StrWord cannot encode removed;
    ''' Set_Str_Name would otherwise write those as spaces. When Display_Bool is set, the removed
    ''' characters are listed in a message.
    ''' </summary>
    Public Function Str_sd(ByVal Name_Custom As String, Optional ByVal Display_Bool As Boolean = True) As String
        Dim config_i As Integer
        Dim Lang_str As String = ""
        Dim str_1 As String = ""
        Dim str_2 As String = ""
        For config_i = 1 To Len(Name_Custom)
            Lang_str = Mid(Name_Custom, config_i, 1)
            If Lang_str = "" Then Continue For
            If (AscW(Lang_str) < 0) Or (AscW(Lang_str) >= 128) Then
                If InStr(StrWord, Lang_str, CompareMethod.Text) = 0 Then
                    str_1 = str_1 & Lang_str
                Else
                    str_2 = str_2 & Lang_str
                End If
            Else
                str_2 = str_2 & Lang_str
            End If
        Next
        If Len(str_1) > 0 And Display_Bool Then
            MsgBox(" <" & str_1 & ">" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
        Return str_2
    End Function
    Public Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' Formats Data_Num by sensor kind. &H7FFF and &H7FFE (kinds 1-3), or &H7FFF and &HFFFF
        ' (kinds 5-8), give placeholder text, and unknown kinds give an empty string.
        Select Case Config_Sensor_Num
            Case 2
                If Data_Num = &H7FFF Then
                    Return "++++°C,++++°F"
                ElseIf Data_Num = &H7FFE Then
                    Return "####°C,####°F"
                Else
                    ' Kind 2 is signed: &HFFF6 is -10, shown as "-10°C,14°F" from 32 + (-10) *
                    ' 1.8.
                    Return Cint16(Data_Num) & "°C," & Format(32 + Cint16(Data_Num) * 1.8, "###") & "°F"
                End If
            Case 1
                If Data_Num = &H7FFF Then
                    Return "++++kPa,++++Bar,++++Psi"
                ElseIf Data_Num = &H7FFE Then
                    Return "####kPa,####Bar,####Psi"
                Else
                    ' 250 gives "250kPa,2.50Bar,36.25Psi", dividing by 100 for bar and multiplying
                    ' by 0.145 for psi.
                    Return Data_Num & "kPa," & Format(Data_Num / 100, "0.00") & "Bar," & Format(Data_Num * 0.145, "0.00") & "Psi"
                End If
            Case 3
                If Data_Num = &H7FFF Then
                    Return "++++%"
                ElseIf Data_Num = &H7FFE Then
                    Return "####%"
                Else
                    Return Data_Num & "%"
                End If
            Case 5
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Data_Num
                End If
            ' Kinds 6 and 8 scale by 1/10 and kind 7 by 1/100, so 123 shows "12.3" or "1.23".
            Case 6, 8
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Format(Data_Num / 10, "#0.0")
                End If
            Case 7
                If Data_Num = &H7FFF Then
                    Return "+ + +"
                ElseIf Data_Num = &HFFFF Then
                    Return "x x x"
                Else
                    Return Format(Data_Num / 100, "#0.00")
                End If
            Case Else
                Return ""
        End Select
    End Function
    Public Sub Data_dis(ByRef Lab As Label, ByVal Var As UInt16, ByVal Uint As String, ByVal dot As Byte)
        ' 32767 and 32766 show placeholders followed by the unit. Otherwise dot 0, 1 or any other
        ' value selects 0, 1 or 2 decimals, so 1234 with dot 2 shows "12.34".
        If Var = 32767 Then
            Lab.Text = "++++" & Uint
        ElseIf Var = 32766 Then
            Lab.Text = "####" & Uint
        Else
            If dot = 0 Then
                Lab.Text = Format(Var, "#0") & Uint
            ElseIf dot = 1 Then
                Lab.Text = Format(Var / 10, "#0.0") & Uint
            Else
                Lab.Text = Format(Var / 100, "#0.00") & Uint
            End If
        End If
    End Sub

    ''' <summary>
    ''' 获取输入口
    ''' </summary>
    Public Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        ' A value of 1 in ModConfig(Config_I0_Num) lets the user text in
        ' Config_string_define(Data_Num) stand in, provided it is non-empty and Dis_str is set.
        ' Otherwise the configured value indexes the input table for the current language, with
        ' its number prefix kept.
        If ModConfig(Config_I0_Num) = 1 And Len(Config_string_define(Data_Num)) <> 0 And Dis_str Then
            Return Config_string_define(Data_Num)
        ElseIf InitValue(1) = 0 Then
            Return ParaSet.Input_C(ModConfig(Config_I0_Num))
        Else
            Return ParaSet.Input_E(ModConfig(Config_I0_Num))
        End If
    End Function
    ''' <summary>
    ''' Entries 70 to 74 of the shared output tables are rewritten on every call to match
    ''' InitValue(0), so later lookups through OutItemStr see them too. The returned entry keeps its
    ''' number prefix.
    ''' </summary>
    Public Function Get_Output_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        If InitValue(1) = 0 Then
            If InitValue(0) = "EVSADEX" Then
                ParaSet.Output_C(70) = "070 保留"
                ParaSet.Output_C(71) = "071 保留"
                ParaSet.Output_C(72) = "072 保留"
                ParaSet.Output_C(73) = "073 保留"
                ParaSet.Output_C(74) = "074 保留"
            ElseIf InitValue(0) = "EVSADEX-old" Then
                ParaSet.Output_C(70) = "070 超速停机(安保)"
                ParaSet.Output_C(71) = "071 输入口1停机(安保)"
                ParaSet.Output_C(72) = "072 输入口2停机(安保)"
                ParaSet.Output_C(73) = "073 输入口3停机(安保)"
                ParaSet.Output_C(74) = "074 输入口4停机(安保)"
            End If

            Return ParaSet.Output_C(ModConfig(Config_I0_Num))
        Else
            If InitValue(0) = "EVSADEX" Then
                ParaSet.Output_E(70) = "070 Reserved"
                ParaSet.Output_E(71) = "071 Reserved"
                ParaSet.Output_E(72) = "072 Reserved"
                ParaSet.Output_E(73) = "073 Reserved"
                ParaSet.Output_E(74) = "074 Reserved"
            ElseIf InitValue(0) = "EVSADEX-old" Then
                ParaSet.Output_E(70) = "070 Over Speed RPU"
                ParaSet.Output_E(71) = "071 Input1 Shutdown RPU"
                ParaSet.Output_E(72) = "072 Input2 Shutdown RPU"
                ParaSet.Output_E(73) = "073 Input3 Shutdown RPU"
                ParaSet.Output_E(74) = "074 Input4 Shutdown RPU"
            End If
            Return ParaSet.Output_E(ModConfig(Config_I0_Num))
        End If
    End Function

    ''' <summary>
    ''' 获取传感器名称
    ''' </summary>
    Public Function Get_Sensor_String(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        Dim str As String
        Try
            ' Asc raises an error on an empty string, so an empty entry or an out-of-range
            ' Data_Num falls back to the numbered generic name through the Catch, as does an entry
            ' whose first character is code 0.
            str = Config_string_define_dis(Data_Num)
            If Asc(str) <> 0 And Dis_str Then
                Return str
            Else
                If InitValue(1) = 0 Then
                    Return "传感器" & Config_Sensor_Num
                Else
                    Return "Sensor " & Config_Sensor_Num
                End If
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                Return "传感器" & Config_Sensor_Num
            Else
                Return "Sensor " & Config_Sensor_Num
            End If
        End Try
    End Function

    ''' <summary>
    ''' Only Data_Num 0-7 get a prefix, and each pair shares one slot k = Data_Num \ 2 whose source
    ''' is ModConfig(657 + 35 * k). A source of 0, or one outside SensorDataSource, gives the
    ''' generic label for sensor k + 1. For example, Data_Num 5 reads ModConfig(727) and otherwise
    ''' falls back to sensor 3.
    ''' </summary>
    Public Function Get_ECU_String(ByVal ActionName As String, ByVal Data_Num As UInt16) As String
        If Data_Num < 8 Then
            If InitValue(1) = 0 Then
                If ModConfig(657 + 35 * (Data_Num \ 2)) = 0 Then
                    Return "ECU传感器" & (1 + Data_Num \ 2) & ActionName
                Else
                    Try
                        Return ParaSet.SensorDataSource_C(ModConfig(657 + 35 * (Data_Num \ 2))) & ActionName
                    Catch ex As Exception
                        Return "ECU传感器" & (1 + Data_Num \ 2) & ActionName
                    End Try
                End If
            Else
                If ModConfig(657 + 35 * (Data_Num \ 2)) = 0 Then
                    Return "ECU Sensor " & (1 + Data_Num \ 2) & ActionName
                Else
                    Try
                        Return ParaSet.SensorDataSource_E(ModConfig(657 + 35 * (Data_Num \ 2))) & ActionName
                    Catch ex As Exception
                        Return "ECU Sensor " & (1 + Data_Num \ 2) & ActionName
                    End Try
                End If
            End If
        Else
            Return ActionName
        End If
    End Function
End Module
