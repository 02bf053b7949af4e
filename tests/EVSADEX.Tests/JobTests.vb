''' <summary>
''' One test a job, each through the program's own window, menus, pages and module cycle, against
''' the USB stand-in whose registers lie in module.txt.
''' </summary>
<Collection("Program")>
Public Class JobTests

    ''' <summary>
    ''' Each test runs a job from end to end. It sets the module's registers, brings the link up
    ''' through Identified, then starts the job with a command flag, a menu click or a tree
    ''' selection, and pumps the cycle until a flag clears or a status text appears. Finally it
    ''' checks the registers, the program's globals and the open page. All tests share the program's
    ''' globals and main window, so the Program collection stops them from running in parallel, and
    ''' a test that swaps a global puts it back. Identity holds registers 41 and 42, which are read
    ''' into RealTimeData(25) and RealTimeData(26).
    ''' </summary>
    Private Shared ReadOnly Identity() As String = {"41=6160", "42=30"}

    ''' <summary>
    ''' Runs states 1 and 2 again: the link opens and the module is identified and its configuration read.
    ''' </summary>
    Private Shared Sub Identified()
        ' Started comes first so the window and cycle exist. Setting RModeConfig with WorkNum at 0
        ' sends the cycle back to its first state. The cycle clears RModeConfig once the link is
        ' up and the configuration is read, so a True from Pump means both states ran.
        Started()
        ComCmd.RModeConfig = True
        WorkNum = 0
        Assert.True(Pump(Function() Not ComCmd.RModeConfig))
    End Sub

    <Fact>
    Public Sub Start_ReadsInitAndFontsAndBuildsTheDefaults()
        OnUi(Sub()
                 Started()
                 ' These come from Init.ini: port USB and the password table, whose row 1, entry 0
                 ' is 8888.
                 Assert.Equal("USB", InitValue(2))
                 Assert.Equal("8888", OperatePW(1, 0))
                 Assert.True(Main.ToolStripMenuItem3.Checked)
                 ' InitConfig(15) = 1500 and the name of slot 794 come from the built defaults,
                 ' because no module has been read yet.
                 Assert.Equal(1500, InitConfig(15))
                 Assert.Equal("可编程输入口1", Get_Str_Name(794, 0))
                 Assert.Equal("实时数据", Main.TreeView1.Nodes(0).Text)
                 ' Start leaves the main timer running and opens the engine-speed page first.
                 Assert.True(Main.TmrMain.Enabled)
                 Assert.IsType(Of Frm_Engine_Speed)(Main.fr)
             End Sub)
    End Sub

    <Fact>
    Public Sub ConnectAndIdentify_ReadsVersionAndConfiguration()
        OnUi(Sub()
                 ' Configuration slots map to registers as 4352 + slot - 14, so 4353 is slot 15
                 ' and ModConfig(15) reads 1800. A value of 6160 in register 41 yields ControlType
                 ' 6000.
                 SetModule("41=6160", "42=30", "4353=1800")
                 Identified()
                 Assert.Equal(30, RealTimeData(26))
                 Assert.Equal(6000, ControlType)
                 Assert.Equal(1800, ModConfig(15))
             End Sub)
    End Sub

    <Fact>
    Public Sub Poll_ReadsStatusAndModelOfTheLiveDataNode()
        OnUi(Sub()
                 ' Once the live-data node is selected, register 0 feeds BitData(0) and register
                 ' 41 feeds RealTimeData(25). A value of 6100 in register 41 makes ControlTypeStr
                 ' EVSADEX-old.
                 SetModule("0=4660", "41=6100", "42=30")
                 Identified()
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
                 Assert.True(Pump(Function() ControlTypeStr = "EVSADEX-old"))
                 Assert.Equal(4660, BitData(0))
                 Assert.Equal(6100, RealTimeData(25))
                 ' Tag_treeview moves the poll to another block. Registers 30720 and 30802 land in
                 ' RealTimeData(80) and RealTimeData(162), which are 82 apart on both sides.
                 SetModule("30720=5", "30802=7", "41=6100", "42=30")
                 Tag_treeview = 1134592
                 Assert.True(Pump(Function() RealTimeData(80) = 5))
                 Assert.Equal(7, RealTimeData(162))
             End Sub)
    End Sub

    <Fact>
    Public Sub RemoteControl_WritesTheCoil()
        OnUi(Sub()
                 SetModule(Identity)
                 Identified()
                 ' Command 6 ends up as a write of the Modbus ON value 0xFF00 to coil address 5,
                 ' one below the command. The cycle zeroes the command when it is done.
                 ComCmd.RemoteControl = 6
                 Assert.True(Pump(Function() ComCmd.RemoteControl = 0))
                 Assert.Equal(&HFF00, Register(5))
             End Sub)
    End Sub

    <Fact>
    Public Sub ReadConfiguration_FillsIndataConfigAndReloadsThePage()
        OnUi(Sub()
                 ' Register 4366 is slot 28 (4352 + 28 - 14). Waiting for RealTimeData(25) to show
                 ' 6160 makes sure polling has run before the menu is used.
                 SetModule("41=6160", "42=30", "4366=118")
                 Identified()
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
                 Assert.True(Pump(Function() RealTimeData(25) = 6160))
                 ' The engine-speed page is opened first, so the CTrackValue check shows that the
                 ' read also reloads the open page.
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 Main.ReadConfigMenuItem.PerformClick()
                 Assert.True(Pump(Saw(ParaSet.info_Text.读取配置完成)))
                 Assert.Equal(118, IndataConfig(28))
                 Assert.Equal(118, CType(Main.fr, Frm_Engine_Speed).MyControl1.CTrackValue)
                 Assert.Equal("EVSADEX模块", Main.ToolStripTextBox4.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteConfiguration_SendsThePageEditToTheModule()
        OnUi(Sub()
                 SetModule(Identity)
                 Identified()
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 ' The edit made on the page must reach slot 28 and register 4366 through the
                 ' write. With power 0, the write asks for a password, and 1111 raises the power
                 ' to 2.
                 CType(Main.fr, Frm_Engine_Speed).MyControl1.CTrackValue = 120
                 OperatePower = 0
                 Password = "1111"
                 Main.WriteConfigMenuItem.PerformClick()
                 Assert.True(Pump(Saw(ParaSet.info_Text.模块配置写入完成), 120))
                 Assert.Equal(2, OperatePower)
                 ' 4352 + 28 - 14 = 4366. Both the register and ModConfig(28) must hold the edited
                 ' 120.
                 Assert.Equal(120, Register(4352 + 28 - 14))
                 Assert.Equal(120, ModConfig(28))
                 Assert.False(Main.Button1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ReadEventLog_ShowsEveryRecordNewestFirst()
        OnUi(Sub()
                 ' Register 24576 is the record count, and five-word records start at 24578, so
                 ' 24588 is the first word of the third record. Reversed, that record shows first
                 ' as 机旁停机. The first record shows last: its words 6668, 266 and 5150 give
                 ' 2026-12-01, and its fifth word 256 (0x0100) gives alarm number 1.
                 SetModule("41=6160", "42=30", "24576=3", "24578=257", "24579=6668", "24580=266", "24581=5150", "24582=256",
                           "24583=512", "24588=513")
                 Identified()
                 Main.ReadEventLogMenuItem.PerformClick()
                 Assert.True(Pump(Saw(ParaSet.info_Text.读记录成功)))
                 Dim rows As DataGridViewRowCollection = EventWindow.DataGridView1.Rows
                 Assert.Equal(3, rows.Count)
                 Assert.Equal("机旁停机", rows(0).Cells(1).Value)
                 Assert.Equal("2026-12-01", rows(2).Cells(2).Value)
                 Assert.Equal("1", rows(2).Cells(4).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub ClearEventLog_EmptiesTheModulesLogAndTheGrid()
        OnUi(Sub()
                 ' Clearing must zero both 24576 and 24577. The row added beforehand shows the
                 ' grid is emptied too. The entry 2222 gives power 3.
                 SetModule("41=6160", "42=30", "24576=3", "24577=2", "24578=257")
                 Identified()
                 EventWindow.DataGridView1.Rows.Add("x")
                 OperatePower = 0
                 Password = "2222"
                 Main.ClearEventLogMenuItem.PerformClick()
                 Assert.True(Pump(Saw(ParaSet.info_Text.清除记录成功)))
                 Assert.Equal(0, Register(24576))
                 Assert.Equal(0, Register(24577))
                 Assert.Equal(0, EventWindow.DataGridView1.Rows.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteCalibration_WritesConsecutiveRegisters()
        OnUi(Sub()
                 SetModule(Identity)
                 Identified()
                 OperatePower = 0
                 ' Only the second write's values are checked. The data is found at 6400 and 6401,
                 ' the start address put in WriteJZData, and not at the addresses held in
                 ' JZAddrBuf.
                 JZDataBuf = New UShort() {33, 44}
                 JZAddrBuf = New UShort() {6500, 6501}
                 ComCmd.WriteJZData = 6400
                 WorkNum = 8
                 Assert.True(Pump(Function() ComCmd.WriteJZData = 0))
                 ' The second write sets Password to 2222, the entry that gives power 3, before
                 ' the same command runs again.
                 Password = "2222"
                 JZDataBuf = New UShort() {11, 22}
                 ComCmd.WriteJZData = 6400
                 WorkNum = 8
                 Assert.True(Pump(Function() ComCmd.WriteJZData = 0))
                 Assert.Equal(11, Register(6400))
                 Assert.Equal(22, Register(6401))
             End Sub)
    End Sub

    <Fact>
    Public Sub EngineSpeedPage_KeepsAnEditAcrossReopening()
        OnUi(Sub()
                 Quiet()
                 ' Leaving the page writes the NumericUpDown value back to IndataConfig(28), and
                 ' reopening reads it again. So 115 is shown, 130 is entered, and 130 is kept.
                 IndataConfig(28) = 115
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 Dim page As Frm_Engine_Speed = CType(Main.fr, Frm_Engine_Speed)
                 Assert.Equal(115D, page.MyControl1.NumericUpDown1.Value)
                 page.MyControl1.NumericUpDown1.Value = 130
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(1)
                 Assert.Equal(130, IndataConfig(28))
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 Assert.Equal(130, CType(Main.fr, Frm_Engine_Speed).MyControl1.CTrackValue)
             End Sub)
    End Sub

    <Fact>
    Public Sub InputPage_KeepsListDelayAndNameAcrossReopening()
        OnUi(Sub()
                 Quiet()
                 Config_To_String()
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(1)
                 Dim page As Frm_Input = CType(Main.fr, Frm_Input)
                 Assert.Equal("可编程输入口1", page.ComboBox1.Text)
                 Assert.Equal(CInt(IndataConfig(272)), page.ComboBox2.SelectedIndex)
                 ' For input 1, the list index, delay and name are kept in slot 272, slot 276 and
                 ' the name text. The name only reaches slot 794's words when
                 ' String_To_IndataConfig runs, so it is checked after that call.
                 page.ComboBox2.SelectedIndex = 5
                 page.TrackBar1.Value = 300
                 page.ComboBox1.Text = "水温"
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
                 Assert.Equal(5, IndataConfig(272))
                 Assert.Equal(300, IndataConfig(276))
                 Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(1)
                 Assert.Equal("水温", CType(Main.fr, Frm_Input).ComboBox1.Text)
                 String_To_IndataConfig()
                 Assert.Equal("水温", Get_Str_Name(794, 2))
                 ' The clone and the Finally put back the array and Input_Frm_Num 1, because every
                 ' later test shares these globals.
                 Dim kept() As UShort = CType(IndataConfig.Clone(), UShort())
                 Array.Clear(IndataConfig, 272, 50)
                 ' After clearing 50 slots from 272, slot 321 (272 + 5 * 9 + 4) is set to 400.
                 ' Opening and closing input 21's page must leave it unchanged.
                 IndataConfig(272 + 5 * 9 + 4) = 400
                 Input_Frm_Num = 21
                 Try
                     Dim fiveWords As New Frm_Input
                     fiveWords.Show()
                     fiveWords.Close()
                     Assert.Equal(400, IndataConfig(272 + 5 * 9 + 4))
                 Finally
                     Input_Frm_Num = 1
                     IndataConfig = kept
                 End Try
             End Sub)
    End Sub
End Class
