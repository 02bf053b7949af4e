<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("实时数据")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("转速设置")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("输入口设置")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("参数设置", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3})
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CommMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaudMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModuleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TALDAVEX6000MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RPU560MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadConfigMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteConfigMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadEventLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearEventLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommMenuItem, Me.ModuleMenuItem, Me.ConfigMenuItem, Me.EventLogMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'CommMenuItem
        '
        Me.CommMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaudMenuItem})
        Me.CommMenuItem.Name = "CommMenuItem"
        Me.CommMenuItem.Text = "通讯"
        '
        'BaudMenuItem
        '
        Me.BaudMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.BaudMenuItem.Name = "BaudMenuItem"
        Me.BaudMenuItem.Text = "波特率"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "2400"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "4800"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "9600"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "19200"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "38400"
        '
        'ModuleMenuItem
        '
        Me.ModuleMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TALDAVEX6000MenuItem, Me.RPU560MenuItem})
        Me.ModuleMenuItem.Name = "ModuleMenuItem"
        Me.ModuleMenuItem.Text = "模块"
        '
        'TALDAVEX6000MenuItem
        '
        Me.TALDAVEX6000MenuItem.Name = "TALDAVEX6000MenuItem"
        Me.TALDAVEX6000MenuItem.Text = "EVSADEX"
        '
        'RPU560MenuItem
        '
        Me.RPU560MenuItem.Name = "RPU560MenuItem"
        Me.RPU560MenuItem.Text = "RPU560"
        '
        'ConfigMenuItem
        '
        Me.ConfigMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadConfigMenuItem, Me.WriteConfigMenuItem})
        Me.ConfigMenuItem.Name = "ConfigMenuItem"
        Me.ConfigMenuItem.Text = "配置"
        '
        'ReadConfigMenuItem
        '
        Me.ReadConfigMenuItem.Name = "ReadConfigMenuItem"
        Me.ReadConfigMenuItem.Text = "读取配置"
        '
        'WriteConfigMenuItem
        '
        Me.WriteConfigMenuItem.Name = "WriteConfigMenuItem"
        Me.WriteConfigMenuItem.Text = "写入配置"
        '
        'EventLogMenuItem
        '
        Me.EventLogMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadEventLogMenuItem, Me.ClearEventLogMenuItem})
        Me.EventLogMenuItem.Name = "EventLogMenuItem"
        Me.EventLogMenuItem.Text = "记录"
        '
        'ReadEventLogMenuItem
        '
        Me.ReadEventLogMenuItem.Name = "ReadEventLogMenuItem"
        Me.ReadEventLogMenuItem.Text = "读取记录"
        '
        'ClearEventLogMenuItem
        '
        Me.ClearEventLogMenuItem.Name = "ClearEventLogMenuItem"
        Me.ClearEventLogMenuItem.Text = "清除记录"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripTextBox4, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Visible = False
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.AutoSize = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(200, 21)
        Me.ToolStripTextBox4.Visible = False
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Node0"
        TreeNode1.Tag = 1114112
        TreeNode2.Name = "Node2"
        TreeNode2.Tag = 2101248
        TreeNode3.Name = "Node3"
        TreeNode3.Tag = 2105344
        TreeNode4.Name = "Node1"
        TreeNode4.Tag = 2097152
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode4})
        Me.TreeView1.Size = New System.Drawing.Size(170, 700)
        Me.TreeView1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(4, 700)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "取消"
        Me.Button1.Visible = False
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 200
        '
        'FrmMain
        '
        Me.ClientSize = New System.Drawing.Size(1250, 750)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.Text = "EVSADEX"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CommMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaudMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TALDAVEX6000MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPU560MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadConfigMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteConfigMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EventLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadEventLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearEventLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TmrMain As System.Windows.Forms.Timer

End Class
