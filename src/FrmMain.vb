Public Class FrmMain

    ''' <summary>
    ''' The page shown now. TALDAVEX6000_Main toggles its Enabled so that the page reloads from
    ''' IndataConfig (ReadWriteFlag 1) or saves into it (ReadWriteFlag 2); Load opens the first page,
    ''' so it is never Nothing.
    ''' </summary>
    Public fr As Form

    <STAThread()> _
    Shared Sub Main()
        Application.Run(My.Forms.FrmMain)
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Works()
        OpenCom()
        TreeLanguage()
        OpenPage(New Frm_Engine_Speed)
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    ''' <summary>
    ''' One module step a tick. The timer stops during the step, so that a tick that comes while
    ''' ReadWriteData waits cannot start a second one.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        TmrMain.Enabled = False
        TALDAVEX6000_Main()
        TmrMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes the page before, which saves it into IndataConfig, and shows the new one inside.
    ''' </summary>
    Private Sub OpenPage(ByVal page As Form)
        If fr IsNot Nothing Then
            ' Mono empties the combo box texts of an MDI child before its FormClosed, where the page
            ' saves; closed as a hidden top-level form it keeps them.
            fr.Hide()
            fr.MdiParent = Nothing
            fr.Close()
        End If
        fr = page
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Tag_treeview = CInt(e.Node.Tag)
        If e.Node Is TreeView1.Nodes(1).Nodes(0) Then
            OpenPage(New Frm_Engine_Speed)
        ElseIf e.Node Is TreeView1.Nodes(1).Nodes(1) Then
            Input_Frm_Num = 1
            OpenPage(New Frm_Input)
        End If
    End Sub

    ''' <summary>
    ''' The node and menu texts in the language of InitValue(1): 0 Chinese, 1 English.
    ''' </summary>
    Public Sub TreeLanguage()
        Dim English As Boolean = (InitValue(1) = 1)
        TreeView1.Nodes(0).Text = IIf(English, "Live Data", "实时数据")
        TreeView1.Nodes(1).Text = IIf(English, "Parameters", "参数设置")
        TreeView1.Nodes(1).Nodes(0).Text = IIf(English, "Engine Speed", "转速设置")
        TreeView1.Nodes(1).Nodes(1).Text = IIf(English, "Inputs", "输入口设置")
        CommMenuItem.Text = IIf(English, "Communication", "通讯")
        BaudMenuItem.Text = IIf(English, "Baud Rate", "波特率")
        ModuleMenuItem.Text = IIf(English, "Module", "模块")
        ConfigMenuItem.Text = IIf(English, "Configuration", "配置")
        ReadConfigMenuItem.Text = IIf(English, "Read Configuration", "读取配置")
        WriteConfigMenuItem.Text = IIf(English, "Write Configuration", "写入配置")
        EventLogMenuItem.Text = IIf(English, "Event Log", "记录")
        ReadEventLogMenuItem.Text = IIf(English, "Read Event Log", "读取记录")
        ClearEventLogMenuItem.Text = IIf(English, "Clear Event Log", "清除记录")
        Button1.Text = IIf(English, "Cancel", "取消")
    End Sub

    Private Sub BaudRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        For Each item As ToolStripMenuItem In BaudMenuItem.DropDownItems
            item.Checked = item Is sender
        Next
        InitValue(3) = CType(sender, ToolStripMenuItem).Text
        COM.BaudRate = CInt(InitValue(3))
    End Sub

    Private Sub ReadConfigMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadConfigMenuItem.Click
        ComCmd.RConfig = True
        WorkNum = 4
    End Sub

    Private Sub WriteConfigMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteConfigMenuItem.Click
        ComCmd.WConfig = True
        WorkNum = 5
    End Sub

    Private Sub ReadEventLogMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadEventLogMenuItem.Click
        ComCmd.ReadEventLog = True
        ComCmd.ReadAlarmOrEventLog = True
        WorkNum = 6
        Frm_Display_Event.Show()
    End Sub

    Private Sub ClearEventLogMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEventLogMenuItem.Click
        ComCmd.ClrEventLog = True
        ComCmd.ReadAlarmOrEventLog = True
        WorkNum = 7
    End Sub

    ''' <summary>
    ''' Cancels a configuration write: WriteConfig stops at its next slot.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CancelFlag = 0
    End Sub
End Class
