<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Engine_Speed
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Engine_Speed))
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MyControl19 = New EVSADEX.MyControl()
        Me.MyControl16 = New EVSADEX.MyControl()
        Me.MyControl17 = New EVSADEX.MyControl()
        Me.MyControl18 = New EVSADEX.MyControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MyControl15 = New EVSADEX.MyControl()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.MyControl12 = New EVSADEX.MyControl()
        Me.MyControl13 = New EVSADEX.MyControl()
        Me.MyControl14 = New EVSADEX.MyControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyControl9 = New EVSADEX.MyControl()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MyControl2 = New EVSADEX.MyControl()
        Me.MyControl1 = New EVSADEX.MyControl()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MyControl4 = New EVSADEX.MyControl()
        Me.MyControl3 = New EVSADEX.MyControl()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.MyControl10 = New EVSADEX.MyControl()
        Me.MyControl6 = New EVSADEX.MyControl()
        Me.MyControl5 = New EVSADEX.MyControl()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.MyControl11 = New EVSADEX.MyControl()
        Me.MyControl8 = New EVSADEX.MyControl()
        Me.MyControl7 = New EVSADEX.MyControl()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.GroupBox3)
        Me.Panel5.Controls.Add(Me.GroupBox2)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Controls.Add(Me.GroupBox9)
        Me.Panel5.Controls.Add(Me.GroupBox10)
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Controls.Add(Me.GroupBox7)
        Me.Panel5.Name = "Panel5"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MyControl19)
        Me.GroupBox3.Controls.Add(Me.MyControl16)
        Me.GroupBox3.Controls.Add(Me.MyControl17)
        Me.GroupBox3.Controls.Add(Me.MyControl18)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'MyControl19
        '
        Me.MyControl19.CName = "下垂转速"
        Me.MyControl19.CNTScale = CType(1, Long)
        Me.MyControl19.CNumIncrement = 1.0R
        Me.MyControl19.CNumMax = 100.0R
        Me.MyControl19.CNumMin = 1.0R
        Me.MyControl19.CNumPoint = 0.0R
        Me.MyControl19.CNumRightMove = CType(-52, Long)
        Me.MyControl19.CRange = "(1-100)r/min"
        Me.MyControl19.CRangeRightMove = CType(10, Long)
        Me.MyControl19.CTrackBarRightMove = CType(10, Long)
        Me.MyControl19.CTrackValue = CType(1, Long)
        Me.MyControl19.CTrackValue_init = 0.0R
        Me.MyControl19.CUnit = "r/min"
        Me.MyControl19.CUnit_init = "r/min"
        Me.MyControl19.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl19, "MyControl19")
        Me.MyControl19.Name = "MyControl19"
        '
        'MyControl16
        '
        Me.MyControl16.CName = "调速下限"
        Me.MyControl16.CNTScale = CType(1, Long)
        Me.MyControl16.CNumIncrement = 1.0R
        Me.MyControl16.CNumMax = 200.0R
        Me.MyControl16.CNumMin = 0.0R
        Me.MyControl16.CNumPoint = 0.0R
        Me.MyControl16.CNumRightMove = CType(-52, Long)
        Me.MyControl16.CRange = "(0-200)%"
        Me.MyControl16.CRangeRightMove = CType(10, Long)
        Me.MyControl16.CTrackBarRightMove = CType(10, Long)
        Me.MyControl16.CTrackValue = CType(0, Long)
        Me.MyControl16.CTrackValue_init = 0.0R
        Me.MyControl16.CUnit = "%"
        Me.MyControl16.CUnit_init = ""
        Me.MyControl16.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl16, "MyControl16")
        Me.MyControl16.Name = "MyControl16"
        '
        'MyControl17
        '
        Me.MyControl17.CName = "调速上限"
        Me.MyControl17.CNTScale = CType(1, Long)
        Me.MyControl17.CNumIncrement = 1.0R
        Me.MyControl17.CNumMax = 200.0R
        Me.MyControl17.CNumMin = 0.0R
        Me.MyControl17.CNumPoint = 0.0R
        Me.MyControl17.CNumRightMove = CType(-52, Long)
        Me.MyControl17.CRange = "(0-200)%"
        Me.MyControl17.CRangeRightMove = CType(10, Long)
        Me.MyControl17.CTrackBarRightMove = CType(10, Long)
        Me.MyControl17.CTrackValue = CType(0, Long)
        Me.MyControl17.CTrackValue_init = 0.0R
        Me.MyControl17.CUnit = "%"
        Me.MyControl17.CUnit_init = ""
        Me.MyControl17.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl17, "MyControl17")
        Me.MyControl17.Name = "MyControl17"
        '
        'MyControl18
        '
        Me.MyControl18.CName = "调速速率"
        Me.MyControl18.CNTScale = CType(1, Long)
        Me.MyControl18.CNumIncrement = 1.0R
        Me.MyControl18.CNumMax = 100.0R
        Me.MyControl18.CNumMin = 1.0R
        Me.MyControl18.CNumPoint = 0.0R
        Me.MyControl18.CNumRightMove = CType(-52, Long)
        Me.MyControl18.CRange = "(1-100)"
        Me.MyControl18.CRangeRightMove = CType(10, Long)
        Me.MyControl18.CTrackBarRightMove = CType(10, Long)
        Me.MyControl18.CTrackValue = CType(1, Long)
        Me.MyControl18.CTrackValue_init = 0.0R
        Me.MyControl18.CUnit = ""
        Me.MyControl18.CUnit_init = ""
        Me.MyControl18.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl18, "MyControl18")
        Me.MyControl18.Name = "MyControl18"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyControl15)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.MyControl12)
        Me.GroupBox2.Controls.Add(Me.MyControl13)
        Me.GroupBox2.Controls.Add(Me.MyControl14)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'MyControl15
        '
        Me.MyControl15.CName = "稳定度"
        Me.MyControl15.CNTScale = CType(100, Long)
        Me.MyControl15.CNumIncrement = 0.01R
        Me.MyControl15.CNumMax = 1.6R
        Me.MyControl15.CNumMin = 0.05R
        Me.MyControl15.CNumPoint = 2.0R
        Me.MyControl15.CNumRightMove = CType(-52, Long)
        Me.MyControl15.CRange = "(0.05-1.60)s"
        Me.MyControl15.CRangeRightMove = CType(10, Long)
        Me.MyControl15.CTrackBarRightMove = CType(10, Long)
        Me.MyControl15.CTrackValue = CType(5, Long)
        Me.MyControl15.CTrackValue_init = 0.0R
        Me.MyControl15.CUnit = "s"
        Me.MyControl15.CUnit_init = "CUnit_init"
        Me.MyControl15.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl15, "MyControl15")
        Me.MyControl15.Name = "MyControl15"
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'MyControl12
        '
        Me.MyControl12.CName = "响应"
        Me.MyControl12.CNTScale = CType(100, Long)
        Me.MyControl12.CNumIncrement = 0.01R
        Me.MyControl12.CNumMax = 4.0R
        Me.MyControl12.CNumMin = 0.25R
        Me.MyControl12.CNumPoint = 2.0R
        Me.MyControl12.CNumRightMove = CType(-52, Long)
        Me.MyControl12.CRange = "(0.25-4.00)"
        Me.MyControl12.CRangeRightMove = CType(10, Long)
        Me.MyControl12.CTrackBarRightMove = CType(10, Long)
        Me.MyControl12.CTrackValue = CType(25, Long)
        Me.MyControl12.CTrackValue_init = 0.0R
        Me.MyControl12.CUnit = ""
        Me.MyControl12.CUnit_init = "CUnit_init"
        Me.MyControl12.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl12, "MyControl12")
        Me.MyControl12.Name = "MyControl12"
        '
        'MyControl13
        '
        Me.MyControl13.CName = "增益"
        Me.MyControl13.CNTScale = CType(1, Long)
        Me.MyControl13.CNumIncrement = 1.0R
        Me.MyControl13.CNumMax = 100.0R
        Me.MyControl13.CNumMin = 0.0R
        Me.MyControl13.CNumPoint = 0.0R
        Me.MyControl13.CNumRightMove = CType(-52, Long)
        Me.MyControl13.CRange = "(0-100)%"
        Me.MyControl13.CRangeRightMove = CType(10, Long)
        Me.MyControl13.CTrackBarRightMove = CType(10, Long)
        Me.MyControl13.CTrackValue = CType(0, Long)
        Me.MyControl13.CTrackValue_init = 0.0R
        Me.MyControl13.CUnit = "%"
        Me.MyControl13.CUnit_init = "r/min"
        Me.MyControl13.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl13, "MyControl13")
        Me.MyControl13.Name = "MyControl13"
        '
        'MyControl14
        '
        Me.MyControl14.CName = "不工作区"
        Me.MyControl14.CNTScale = CType(10, Long)
        Me.MyControl14.CNumIncrement = 0.1R
        Me.MyControl14.CNumMax = 10.0R
        Me.MyControl14.CNumMin = 0.0R
        Me.MyControl14.CNumPoint = 1.0R
        Me.MyControl14.CNumRightMove = CType(-52, Long)
        Me.MyControl14.CRange = "(0-10.0)%"
        Me.MyControl14.CRangeRightMove = CType(10, Long)
        Me.MyControl14.CTrackBarRightMove = CType(10, Long)
        Me.MyControl14.CTrackValue = CType(0, Long)
        Me.MyControl14.CTrackValue_init = 0.0R
        Me.MyControl14.CUnit = "%"
        Me.MyControl14.CUnit_init = "r/min"
        Me.MyControl14.CViewStyle = EVSADEX.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl14, "MyControl14")
        Me.MyControl14.Name = "MyControl14"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyControl9)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'MyControl9
        '
        Me.MyControl9.CName = "延时值"
        Me.MyControl9.CNTScale = CType(1, Long)
        Me.MyControl9.CNumIncrement = 1.0R
        Me.MyControl9.CNumMax = 3600.0R
        Me.MyControl9.CNumMin = 0.0R
        Me.MyControl9.CNumPoint = 0.0R
        Me.MyControl9.CNumRightMove = CType(-52, Long)
        Me.MyControl9.CRange = "(0-3600)s"
        Me.MyControl9.CRangeRightMove = CType(10, Long)
        Me.MyControl9.CTrackBarRightMove = CType(10, Long)
        Me.MyControl9.CTrackValue = CType(0, Long)
        Me.MyControl9.CTrackValue_init = 0.0R
        Me.MyControl9.CUnit = "s"
        Me.MyControl9.CUnit_init = "CUnit_init"
        Me.MyControl9.CViewStyle = EVSADEX.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl9, "MyControl9")
        Me.MyControl9.Name = "MyControl9"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.MyControl2)
        Me.GroupBox9.Controls.Add(Me.MyControl1)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MyControl2
        '
        Me.MyControl2.CName = "延时值"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1.0R
        Me.MyControl2.CNumMax = 3600.0R
        Me.MyControl2.CNumMin = 0.0R
        Me.MyControl2.CNumPoint = 0.0R
        Me.MyControl2.CNumRightMove = CType(-52, Long)
        Me.MyControl2.CRange = "(0-3600)s"
        Me.MyControl2.CRangeRightMove = CType(10, Long)
        Me.MyControl2.CTrackBarRightMove = CType(10, Long)
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CTrackValue_init = 0.0R
        Me.MyControl2.CUnit = "s"
        Me.MyControl2.CUnit_init = "CUnit_init"
        Me.MyControl2.CViewStyle = EVSADEX.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "阈值"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1.0R
        Me.MyControl1.CNumMax = 200.0R
        Me.MyControl1.CNumMin = 0.0R
        Me.MyControl1.CNumPoint = 0.0R
        Me.MyControl1.CNumRightMove = CType(-52, Long)
        Me.MyControl1.CRange = "(0-200)%"
        Me.MyControl1.CRangeRightMove = CType(10, Long)
        Me.MyControl1.CTrackBarRightMove = CType(10, Long)
        Me.MyControl1.CTrackValue = CType(0, Long)
        Me.MyControl1.CTrackValue_init = 0.0R
        Me.MyControl1.CUnit = "%"
        Me.MyControl1.CUnit_init = "r/min"
        Me.MyControl1.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.GroupBox10.Controls.Add(Me.MyControl4)
        Me.GroupBox10.Controls.Add(Me.MyControl3)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'MyControl4
        '
        Me.MyControl4.CName = "延时值"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1.0R
        Me.MyControl4.CNumMax = 3600.0R
        Me.MyControl4.CNumMin = 0.0R
        Me.MyControl4.CNumPoint = 0.0R
        Me.MyControl4.CNumRightMove = CType(-52, Long)
        Me.MyControl4.CRange = "(0-3600)s"
        Me.MyControl4.CRangeRightMove = CType(10, Long)
        Me.MyControl4.CTrackBarRightMove = CType(10, Long)
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CTrackValue_init = 0.0R
        Me.MyControl4.CUnit = "s"
        Me.MyControl4.CUnit_init = "CUnit_init"
        Me.MyControl4.CViewStyle = EVSADEX.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "阈值"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1.0R
        Me.MyControl3.CNumMax = 200.0R
        Me.MyControl3.CNumMin = 0.0R
        Me.MyControl3.CNumPoint = 0.0R
        Me.MyControl3.CNumRightMove = CType(-52, Long)
        Me.MyControl3.CRange = "(0-200)%"
        Me.MyControl3.CRangeRightMove = CType(10, Long)
        Me.MyControl3.CTrackBarRightMove = CType(10, Long)
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CTrackValue_init = 0.0R
        Me.MyControl3.CUnit = "%"
        Me.MyControl3.CUnit_init = "r/min"
        Me.MyControl3.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.MyControl10)
        Me.GroupBox6.Controls.Add(Me.MyControl6)
        Me.GroupBox6.Controls.Add(Me.MyControl5)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'MyControl10
        '
        Me.MyControl10.CName = "延时值"
        Me.MyControl10.CNTScale = CType(1, Long)
        Me.MyControl10.CNumIncrement = 1.0R
        Me.MyControl10.CNumMax = 3600.0R
        Me.MyControl10.CNumMin = 0.0R
        Me.MyControl10.CNumPoint = 0.0R
        Me.MyControl10.CNumRightMove = CType(-52, Long)
        Me.MyControl10.CRange = "(0-3600)s"
        Me.MyControl10.CRangeRightMove = CType(10, Long)
        Me.MyControl10.CTrackBarRightMove = CType(10, Long)
        Me.MyControl10.CTrackValue = CType(0, Long)
        Me.MyControl10.CTrackValue_init = 0.0R
        Me.MyControl10.CUnit = "s"
        Me.MyControl10.CUnit_init = "CUnit_init"
        Me.MyControl10.CViewStyle = EVSADEX.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl10, "MyControl10")
        Me.MyControl10.Name = "MyControl10"
        '
        'MyControl6
        '
        Me.MyControl6.CName = "返回值"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1.0R
        Me.MyControl6.CNumMax = 200.0R
        Me.MyControl6.CNumMin = 0.0R
        Me.MyControl6.CNumPoint = 0.0R
        Me.MyControl6.CNumRightMove = CType(-52, Long)
        Me.MyControl6.CRange = "(0-200)%"
        Me.MyControl6.CRangeRightMove = CType(10, Long)
        Me.MyControl6.CTrackBarRightMove = CType(10, Long)
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CTrackValue_init = 0.0R
        Me.MyControl6.CUnit = "%"
        Me.MyControl6.CUnit_init = "r/min"
        Me.MyControl6.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "阈值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1.0R
        Me.MyControl5.CNumMax = 200.0R
        Me.MyControl5.CNumMin = 0.0R
        Me.MyControl5.CNumPoint = 0.0R
        Me.MyControl5.CNumRightMove = CType(-52, Long)
        Me.MyControl5.CRange = "(0-200)%"
        Me.MyControl5.CRangeRightMove = CType(10, Long)
        Me.MyControl5.CTrackBarRightMove = CType(10, Long)
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CTrackValue_init = 0.0R
        Me.MyControl5.CUnit = "%"
        Me.MyControl5.CUnit_init = "r/min"
        Me.MyControl5.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.MyControl11)
        Me.GroupBox7.Controls.Add(Me.MyControl8)
        Me.GroupBox7.Controls.Add(Me.MyControl7)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'MyControl11
        '
        Me.MyControl11.CName = "延时值"
        Me.MyControl11.CNTScale = CType(1, Long)
        Me.MyControl11.CNumIncrement = 1.0R
        Me.MyControl11.CNumMax = 3600.0R
        Me.MyControl11.CNumMin = 0.0R
        Me.MyControl11.CNumPoint = 0.0R
        Me.MyControl11.CNumRightMove = CType(-52, Long)
        Me.MyControl11.CRange = "(0-3600)s"
        Me.MyControl11.CRangeRightMove = CType(10, Long)
        Me.MyControl11.CTrackBarRightMove = CType(10, Long)
        Me.MyControl11.CTrackValue = CType(0, Long)
        Me.MyControl11.CTrackValue_init = 0.0R
        Me.MyControl11.CUnit = "s"
        Me.MyControl11.CUnit_init = "CUnit_init"
        Me.MyControl11.CViewStyle = EVSADEX.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl11, "MyControl11")
        Me.MyControl11.Name = "MyControl11"
        '
        'MyControl8
        '
        Me.MyControl8.CName = "返回值"
        Me.MyControl8.CNTScale = CType(1, Long)
        Me.MyControl8.CNumIncrement = 1.0R
        Me.MyControl8.CNumMax = 200.0R
        Me.MyControl8.CNumMin = 0.0R
        Me.MyControl8.CNumPoint = 0.0R
        Me.MyControl8.CNumRightMove = CType(-52, Long)
        Me.MyControl8.CRange = "(0-200)%"
        Me.MyControl8.CRangeRightMove = CType(10, Long)
        Me.MyControl8.CTrackBarRightMove = CType(10, Long)
        Me.MyControl8.CTrackValue = CType(0, Long)
        Me.MyControl8.CTrackValue_init = 0.0R
        Me.MyControl8.CUnit = "%"
        Me.MyControl8.CUnit_init = "r/min"
        Me.MyControl8.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl8, "MyControl8")
        Me.MyControl8.Name = "MyControl8"
        '
        'MyControl7
        '
        Me.MyControl7.CName = "阈值"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1.0R
        Me.MyControl7.CNumMax = 200.0R
        Me.MyControl7.CNumMin = 0.0R
        Me.MyControl7.CNumPoint = 0.0R
        Me.MyControl7.CNumRightMove = CType(-52, Long)
        Me.MyControl7.CRange = "(0-200)%"
        Me.MyControl7.CRangeRightMove = CType(10, Long)
        Me.MyControl7.CTrackBarRightMove = CType(10, Long)
        Me.MyControl7.CTrackValue = CType(0, Long)
        Me.MyControl7.CTrackValue_init = 0.0R
        Me.MyControl7.CUnit = "%"
        Me.MyControl7.CUnit_init = "r/min"
        Me.MyControl7.CViewStyle = EVSADEX.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl7, "MyControl7")
        Me.MyControl7.Name = "MyControl7"
        '
        'Frm_Engine_Speed
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel5)
        Me.Name = "Frm_Engine_Speed"
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyControl2 As EVSADEX.MyControl
    Friend WithEvents MyControl1 As EVSADEX.MyControl
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl4 As EVSADEX.MyControl
    Friend WithEvents MyControl3 As EVSADEX.MyControl
    Friend WithEvents MyControl6 As EVSADEX.MyControl
    Friend WithEvents MyControl5 As EVSADEX.MyControl
    Friend WithEvents MyControl8 As EVSADEX.MyControl
    Friend WithEvents MyControl7 As EVSADEX.MyControl
    Friend WithEvents MyControl9 As EVSADEX.MyControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl10 As EVSADEX.MyControl
    Friend WithEvents MyControl11 As EVSADEX.MyControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl12 As EVSADEX.MyControl
    Friend WithEvents MyControl13 As EVSADEX.MyControl
    Friend WithEvents MyControl14 As EVSADEX.MyControl
    Friend WithEvents MyControl15 As EVSADEX.MyControl
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl19 As EVSADEX.MyControl
    Friend WithEvents MyControl16 As EVSADEX.MyControl
    Friend WithEvents MyControl17 As EVSADEX.MyControl
    Friend WithEvents MyControl18 As EVSADEX.MyControl

End Class
