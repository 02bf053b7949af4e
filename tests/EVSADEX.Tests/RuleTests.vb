Imports System.IO

''' <summary>
''' The rules the jobs rest on, called directly with the module cycle stopped.
''' </summary>
<Collection("Program")>
Public Class RuleTests

    ''' <summary>
    ''' These tests call the routines the jobs are built from one at a time, outside the running
    ''' cycle. Each sets module registers and globals first, then reads back registers, globals or
    ''' the collected Messages. Several change shared state such as InitValue, ControlSoftVer,
    ''' IndataConfig or a file beside the program, and restore it in Finally so later tests in the
    ''' Program collection see the state they expect. The register numbers in the asserts are worked
    ''' out with the same base + slot - offset sums the configuration write uses.
    ''' </summary>
    <Fact>
    Public Sub Crc_OfAKnownModbusFrame()
        OnUi(Sub()
                 ' CRCH and CRCL start at 255 each, the Modbus seed 0xFFFF, and Calc_CRC folds in
                 ' one byte per call. For the frame 01 03 00 00 00 0A the result is low byte C5
                 ' and high byte CD.
                 CRCH = 255
                 CRCL = 255
                 For Each b As Byte In New Byte() {1, 3, 0, 0, 0, 10}
                     Calc_CRC(b)
                 Next
                 Assert.Equal(&HC5, CInt(CRCL))
                 Assert.Equal(&HCD, CInt(CRCH))
             End Sub)
    End Sub

    <Fact>
    Public Sub DisplayHelpers_SetTheirImages()
        OnUi(Sub()
                 Quiet()
                 Dim box As New PictureBox
                 Dim button As New Button
                 DigitalDisplayN(box, 1, 0)
                 Assert.NotNull(box.Image)
                 ' The image is cleared so the next assert shows that LedDisplayN_3c set it, not
                 ' DigitalDisplayN.
                 box.Image = Nothing
                 LedDisplayN_3c(box, 0, 0, 2)
                 Assert.NotNull(box.Image)
                 LedDisplayN_Green_L(button, 1, 0)
                 Assert.NotNull(button.BackgroundImage)
             End Sub)
    End Sub

    <Fact>
    Public Sub Names_KeepTheFontsCharactersAndDropOthers()
        OnUi(Sub()
                 Quiet()
                 ' The name is packed into the words from slot 794. 水温A高 leaves 0x14FA in the
                 ' first word and reads back whole, so letters and font characters can be mixed.
                 Set_Str_Name(794, "水温A高", 2)
                 Assert.Equal(&H14FA, CInt(IndataConfig(794)))
                 Assert.Equal("水温A高", Get_Str_Name(794, 2))
                 ' Str_sd drops a character the font lacks, here 鱼. It adds exactly one message
                 ' naming the character in angle brackets after a leading space.
                 Assert.Equal("水温", Str_sd("水鱼温"))
                 Assert.Equal(" <鱼>" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), Messages.Single())
                 ' A name made only of missing characters is stored as empty.
                 Set_Str_Name(794, "鱼", 2)
                 Assert.Equal("", Get_Str_Name(794, 2))
             End Sub)
    End Sub

    <Fact>
    Public Sub InitValues_FromInitIniOrTheDefaults()
        OnUi(Sub()
                 ' Init.ini is moved aside so ReadInitValue falls back to COM1 at 9600. The
                 ' Finally moves it back even if an assert fails; without it, later tests would
                 ' start with no file.
                 Dim ini As String = BesideExe("Init.ini")
                 Try
                     File.Move(ini, ini & ".away")
                     ReadInitValue()
                     Assert.Equal("COM1", InitValue(2))
                     Assert.Equal("9600", InitValue(3))
                 Finally
                     File.Move(ini & ".away", ini)
                 End Try
                 ' Reading again after the restore gives the file's values: USB, language 0, and
                 ' the entries 1111, 2222 and 8888, which the dialog test maps to powers 2, 3 and
                 ' 1.
                 ReadInitValue()
                 Assert.Equal("USB", InitValue(2))
                 Assert.Equal("0", InitValue(1))
                 Assert.Equal("1111", OperatePW(0, 0))
                 Assert.Equal("2222", OperatePW(0, 1))
                 Assert.Equal("8888", OperatePW(1, 0))
             End Sub)
    End Sub

    <Fact>
    Public Sub OpenCom_ShowsAFailedPortOnceAndTheCycleWaits()
        OnUi(Sub()
                 Quiet()
                 ' A port that cannot open returns False on each call but adds only one message.
                 ' With WorkNum 0, the cycle then stays at 0. USB is restored in Finally so the
                 ' last OpenCom, and later tests, connect.
                 InitValue(2) = "COM99"
                 Try
                     Assert.False(OpenCom())
                     Assert.False(OpenCom())
                     Assert.Single(Messages)
                     WorkNum = 0
                     TALDAVEX6000_Main()
                     Assert.Equal(0, CInt(WorkNum))
                 Finally
                     InitValue(2) = "USB"
                 End Try
                 Assert.True(OpenCom())
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteConfig_MapsSlotsToRegistersAndSkipsItsRanges()
        OnUi(Sub()
                 Quiet()
                 Dim kept() As UShort = CType(IndataConfig.Clone(), UShort())
                 ' With no registers given, any nonzero register afterwards was written by
                 ' WriteConfig. RealTimeData(26) = 20, the EVSADEX name and ControlSoftVer 1 fix
                 ' which ranges are written in this setup.
                 SetModule()
                 OpenCom()
                 RealTimeData(26) = 20
                 InitValue(0) = "EVSADEX"
                 ControlSoftVer = 1
                 ' ReDim gives 1214 zeroed slots in each array, and only the seven slots below are
                 ' set to 7.
                 ReDim ModConfig(1213)
                 ReDim IndataConfig(1213)
                 For Each slot As Integer In {100, 58, 620, 700, 920, 1000, 1050}
                     IndataConfig(slot) = 7
                 Next
                 Try
                     Assert.True(WriteConfig())
                 Finally
                     IndataConfig = kept
                 End Try
                 ' Written: slot 100 to 4864 + 38 = 4902, slot 1000 to 32768 + 206 = 32974, and
                 ' slot 1050 to 36864 + 46 = 36910. Left at 0: slots 58, 620, 700 and 920, at
                 ' 4396, 13580, 9518 and 32894. Slot 920 shares the 32768 base with slot 1000 but
                 ' falls in a skipped range.
                 Assert.Equal(7, Register(4864 + 100 - 62))
                 Assert.Equal(7, Register(32768 + 1000 - 794))
                 Assert.Equal(7, Register(36864 + 1050 - 1004))
                 Assert.Equal(0, Register(4352 + 58 - 14))
                 Assert.Equal(0, Register(13568 + 620 - 608))
                 Assert.Equal(0, Register(9472 + 700 - 654))
                 Assert.Equal(0, Register(32768 + 920 - 794))
             End Sub)
    End Sub

    <Fact>
    Public Sub AlarmLog_DecodesRecordsAndReversesThem()
        OnUi(Sub()
                 Quiet()
                 OpenCom()
                 ComCmd.RConfig = False
                 ComCmd.RModeConfig = False
                 ' The count is 2. The first record is 257, 6668, 266, 5150, 513, and the second
                 ' starts with 512. Reversed, 512 comes first as 机旁起动 with an empty alarm number.
                 ' The words 6668, 266 and 5150 are 0x1A0C, 0x010A and 0x141E, whose bytes 26, 12,
                 ' 1, 10, 20, 30 give 2026-12-01 10:20:30. The word 513 (0x0201) shows as 258
                 ' (0x0102), with its bytes swapped.
                 SetModule("24576=2", "24578=257", "24579=6668", "24580=266", "24581=5150", "24582=513", "24583=512")
                 Assert.True(ReadAlarmlog())
                 Assert.Equal("起停机事件", EventRecord(0).EventType)
                 Assert.Equal("机旁起动", EventRecord(0).EventItem)
                 Assert.Equal("", EventRecord(0).AlarmNum)
                 Assert.Equal("停机报警", EventRecord(1).EventType)
                 Assert.Equal("超速停机", EventRecord(1).EventItem)
                 Assert.Equal("2026-12-01", EventRecord(1).EventDate)
                 Assert.Equal("10:20:30", EventRecord(1).EventTime)
                 Assert.Equal("258", EventRecord(1).AlarmNum)
                 Assert.Equal(2, EventWindow.DataGridView1.Rows.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub AlarmLog_AFullLogReadsAndReversesBothRunsOfItsRing()
        OnUi(Sub()
                 Quiet()
                 OpenCom()
                 ComCmd.RConfig = False
                 ComCmd.RModeConfig = False
                 ' This is a full log: count 99, 24577 = 30, and record i has a fifth word of i *
                 ' 256, which swaps to alarm number i. Newest first yields records 29 down to 0,
                 ' then 98 down to 30, so the index in 24577 splits the ring into two runs, each
                 ' read backwards.
                 Dim lines As New List(Of String) From {"24576=99", "24577=30"}
                 For i As Integer = 0 To 98
                     lines.Add((24578 + 5 * i) & "=257")
                     lines.Add((24582 + 5 * i) & "=" & (i * 256))
                 Next
                 SetModule(lines.ToArray())
                 Assert.True(ReadAlarmlog())
                 Assert.Equal(99, EventRecord.Length)
                 Assert.Equal("29", EventRecord(0).AlarmNum)
                 Assert.Equal("0", EventRecord(29).AlarmNum)
                 Assert.Equal("98", EventRecord(30).AlarmNum)
                 Assert.Equal("30", EventRecord(98).AlarmNum)
             End Sub)
    End Sub

    <Fact>
    Public Sub PasswordDialog_SetsThePowerOfWhoseEntryItIsAndAWrongOneRefusesAWrite()
        OnUi(Sub()
                 Quiet()
                 ' The dialog sets OperatePower from the entry that matches: 8888 gives 1, 1111
                 ' gives 2, 2222 gives 3.
                 Dim dialog As InPW = EVSADEX.My.MyProject.Forms.InPW
                 For Each entry As KeyValuePair(Of String, Byte) In {New KeyValuePair(Of String, Byte)("8888", 1),
                                                                     New KeyValuePair(Of String, Byte)("1111", 2),
                                                                     New KeyValuePair(Of String, Byte)("2222", 3)}
                     OperatePower = 0
                     Password = entry.Key
                     dialog.ShowDialog()
                     Assert.Equal(entry.Value, OperatePower)
                 Next
                 ' A wrong entry and Nothing both leave the power set by the last good entry, 3.
                 Password = "0000"
                 dialog.ShowDialog()
                 Password = Nothing
                 dialog.ShowDialog()
                 Assert.Equal(3, CInt(OperatePower))

                 ' With the cycle at 5 and WConfig set, a wrong password refuses the write: there
                 ' is one message, the power stays 0 and register 4366 (slot 28) is left
                 ' unwritten.
                 SetModule("41=6160", "42=30")
                 OperatePower = 0
                 Password = "0000"
                 ComCmd.WConfig = True
                 WorkNum = 5
                 TALDAVEX6000_Main()
                 Assert.Equal(Info(ParaSet.info_Text.密码错误或无权操作), Messages.Single())
                 Assert.Equal(0, CInt(OperatePower))
                 Assert.Equal(0, Register(4352 + 28 - 14))
             End Sub)
    End Sub

    <Fact>
    Public Sub Language_PicksTextsListsAndAlarmNames()
        OnUi(Sub()
                 Quiet()
                 Try
                     ' Language 1 switches texts, action names, page captions and list items to
                     ' English. ControlSoftVer 0 with InitConfig_Init gives English names at slots
                     ' 984 and 994.
                     InitValue(1) = "1"
                     AlarmName()
                     Assert.Equal("Information", Info(ParaSet.info_Text.提示))
                     Assert.Equal("Emergency Stop", GetActionName(16))
                     Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                     Assert.Equal("Set Value", CType(Main.fr, Frm_Engine_Speed).MyControl1.CName)
                     Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(1)
                     Assert.Equal("18 High Speed Oil Pump", CType(Main.fr, Frm_Input).ComboBox2.Items(18))
                     ControlSoftVer = 0
                     InitConfig_Init()
                     Assert.Equal({"Over Ride Mode", "Fuel Leakage Input"}, {Get_Str_Name(984), Get_Str_Name(994)})
                 Finally
                     ' The Finally restores Chinese and ControlSoftVer 1 and rebuilds both the
                     ' defaults and the alarm names, because the asserts below and later tests
                     ' expect them.
                     InitValue(1) = "0"
                     ControlSoftVer = 1
                     InitConfig_Init()
                     AlarmName()
                 End Try
                 Assert.Equal("提示", Info(ParaSet.info_Text.提示))
                 Assert.Equal({"紧急停机", "油压低停机", "起动失败", "转速断线警告", "RPU560输入口1断线警告"},
                              {GetActionName(16), GetActionName(57), GetActionName(68), GetActionName(109), GetActionName(118)})
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 Dim page As Frm_Engine_Speed = CType(Main.fr, Frm_Engine_Speed)
                 Assert.Equal("阈值", page.MyControl1.CName)
                 ' GroupBox9 is blanked so the check shows that changeLanguage rewrites the
                 ' captions of a page that is already open.
                 page.GroupBox9.Text = ""
                 changeLanguage("zh-CN", Main)
                 Assert.Equal("超速停机", page.GroupBox9.Text)
             End Sub)
    End Sub
End Class
