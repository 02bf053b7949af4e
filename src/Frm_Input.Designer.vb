Partial Class Frm_Input
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code " 
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	'Form 重写 Dispose，以清理组件列表。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Input))
		Me.Panel1 = New System.Windows.Forms.Panel
		Me._Frame2_16 = New System.Windows.Forms.GroupBox
		Me.Label37 = New System.Windows.Forms.Label
		Me.GroupBox10 = New System.Windows.Forms.GroupBox
		Me.Label60 = New System.Windows.Forms.Label
		Me.ComboBox46 = New System.Windows.Forms.ComboBox
		Me.Label51 = New System.Windows.Forms.Label
		Me.ComboBox60 = New System.Windows.Forms.ComboBox
		Me.ComboBox47 = New System.Windows.Forms.ComboBox
		Me.ComboBox48 = New System.Windows.Forms.ComboBox
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.TrackBar10 = New System.Windows.Forms.TrackBar
		Me.CheckBox10 = New System.Windows.Forms.CheckBox
		Me.Label38 = New System.Windows.Forms.Label
		Me.ComboBox49 = New System.Windows.Forms.ComboBox
		Me.ComboBox50 = New System.Windows.Forms.ComboBox
		Me.Label33 = New System.Windows.Forms.Label
		Me.GroupBox9 = New System.Windows.Forms.GroupBox
		Me.Label59 = New System.Windows.Forms.Label
		Me.Label50 = New System.Windows.Forms.Label
		Me.ComboBox59 = New System.Windows.Forms.ComboBox
		Me.CheckBox9 = New System.Windows.Forms.CheckBox
		Me.Label34 = New System.Windows.Forms.Label
		Me.ComboBox41 = New System.Windows.Forms.ComboBox
		Me.ComboBox42 = New System.Windows.Forms.ComboBox
		Me.ComboBox43 = New System.Windows.Forms.ComboBox
		Me.ComboBox44 = New System.Windows.Forms.ComboBox
		Me.ComboBox45 = New System.Windows.Forms.ComboBox
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.TrackBar9 = New System.Windows.Forms.TrackBar
		Me.Label29 = New System.Windows.Forms.Label
		Me.GroupBox8 = New System.Windows.Forms.GroupBox
		Me.Label58 = New System.Windows.Forms.Label
		Me.Label49 = New System.Windows.Forms.Label
		Me.ComboBox58 = New System.Windows.Forms.ComboBox
		Me.CheckBox8 = New System.Windows.Forms.CheckBox
		Me.Label30 = New System.Windows.Forms.Label
		Me.ComboBox36 = New System.Windows.Forms.ComboBox
		Me.ComboBox37 = New System.Windows.Forms.ComboBox
		Me.ComboBox38 = New System.Windows.Forms.ComboBox
		Me.ComboBox39 = New System.Windows.Forms.ComboBox
		Me.ComboBox40 = New System.Windows.Forms.ComboBox
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.TrackBar8 = New System.Windows.Forms.TrackBar
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.ComboBox52 = New System.Windows.Forms.ComboBox
		Me.CheckBox2 = New System.Windows.Forms.CheckBox
		Me.Label25 = New System.Windows.Forms.Label
		Me.ComboBox31 = New System.Windows.Forms.ComboBox
		Me.ComboBox32 = New System.Windows.Forms.ComboBox
		Me.ComboBox33 = New System.Windows.Forms.ComboBox
		Me.ComboBox34 = New System.Windows.Forms.ComboBox
		Me.ComboBox35 = New System.Windows.Forms.ComboBox
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.TrackBar7 = New System.Windows.Forms.TrackBar
		Me.Label12 = New System.Windows.Forms.Label
		Me.GroupBox7 = New System.Windows.Forms.GroupBox
		Me.Label57 = New System.Windows.Forms.Label
		Me.Label48 = New System.Windows.Forms.Label
		Me.ComboBox57 = New System.Windows.Forms.ComboBox
		Me.CheckBox7 = New System.Windows.Forms.CheckBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.ComboBox26 = New System.Windows.Forms.ComboBox
		Me.ComboBox27 = New System.Windows.Forms.ComboBox
		Me.ComboBox28 = New System.Windows.Forms.ComboBox
		Me.ComboBox29 = New System.Windows.Forms.ComboBox
		Me.ComboBox30 = New System.Windows.Forms.ComboBox
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.TrackBar6 = New System.Windows.Forms.TrackBar
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me.Label56 = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.ComboBox56 = New System.Windows.Forms.ComboBox
		Me.CheckBox6 = New System.Windows.Forms.CheckBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.ComboBox21 = New System.Windows.Forms.ComboBox
		Me.ComboBox22 = New System.Windows.Forms.ComboBox
		Me.ComboBox23 = New System.Windows.Forms.ComboBox
		Me.ComboBox24 = New System.Windows.Forms.ComboBox
		Me.ComboBox25 = New System.Windows.Forms.ComboBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.TrackBar5 = New System.Windows.Forms.TrackBar
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.Label55 = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.ComboBox55 = New System.Windows.Forms.ComboBox
		Me.CheckBox5 = New System.Windows.Forms.CheckBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.ComboBox16 = New System.Windows.Forms.ComboBox
		Me.ComboBox17 = New System.Windows.Forms.ComboBox
		Me.ComboBox18 = New System.Windows.Forms.ComboBox
		Me.ComboBox19 = New System.Windows.Forms.ComboBox
		Me.ComboBox20 = New System.Windows.Forms.ComboBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.TrackBar4 = New System.Windows.Forms.TrackBar
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.Label54 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.ComboBox54 = New System.Windows.Forms.ComboBox
		Me.CheckBox4 = New System.Windows.Forms.CheckBox
		Me.ComboBox12 = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.ComboBox11 = New System.Windows.Forms.ComboBox
		Me.ComboBox13 = New System.Windows.Forms.ComboBox
		Me.ComboBox14 = New System.Windows.Forms.ComboBox
		Me.ComboBox15 = New System.Windows.Forms.ComboBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.TrackBar3 = New System.Windows.Forms.TrackBar
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.ComboBox53 = New System.Windows.Forms.ComboBox
		Me.CheckBox3 = New System.Windows.Forms.CheckBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.ComboBox6 = New System.Windows.Forms.ComboBox
		Me.ComboBox7 = New System.Windows.Forms.ComboBox
		Me.ComboBox8 = New System.Windows.Forms.ComboBox
		Me.ComboBox9 = New System.Windows.Forms.ComboBox
		Me.ComboBox10 = New System.Windows.Forms.ComboBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.TrackBar2 = New System.Windows.Forms.TrackBar
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Label42 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.ComboBox51 = New System.Windows.Forms.ComboBox
		Me.CheckBox1 = New System.Windows.Forms.CheckBox
		Me.ComboBox2 = New System.Windows.Forms.ComboBox
		Me.ComboBox3 = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.ComboBox1 = New System.Windows.Forms.ComboBox
		Me.ComboBox4 = New System.Windows.Forms.ComboBox
		Me.ComboBox5 = New System.Windows.Forms.ComboBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.TrackBar1 = New System.Windows.Forms.TrackBar
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Panel1.SuspendLayout()
		Me._Frame2_16.SuspendLayout()
		Me.GroupBox10.SuspendLayout()
		CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox9.SuspendLayout()
		CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox8.SuspendLayout()
		CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox7.SuspendLayout()
		CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox6.SuspendLayout()
		CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox5.SuspendLayout()
		CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox4.SuspendLayout()
		CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox3.SuspendLayout()
		CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Panel1
		'
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.Controls.Add(Me._Frame2_16)
		Me.Panel1.Name = "Panel1"
		'
		'_Frame2_16
		'
		Me._Frame2_16.Controls.Add(Me.Label37)
		Me._Frame2_16.Controls.Add(Me.GroupBox10)
		Me._Frame2_16.Controls.Add(Me.Label33)
		Me._Frame2_16.Controls.Add(Me.GroupBox9)
		Me._Frame2_16.Controls.Add(Me.Label29)
		Me._Frame2_16.Controls.Add(Me.GroupBox8)
		Me._Frame2_16.Controls.Add(Me.Label28)
		Me._Frame2_16.Controls.Add(Me.Label17)
		Me._Frame2_16.Controls.Add(Me.Label16)
		Me._Frame2_16.Controls.Add(Me.Label15)
		Me._Frame2_16.Controls.Add(Me.Label14)
		Me._Frame2_16.Controls.Add(Me.Label13)
		Me._Frame2_16.Controls.Add(Me.GroupBox2)
		Me._Frame2_16.Controls.Add(Me.Label12)
		Me._Frame2_16.Controls.Add(Me.GroupBox7)
		Me._Frame2_16.Controls.Add(Me.GroupBox6)
		Me._Frame2_16.Controls.Add(Me.GroupBox5)
		Me._Frame2_16.Controls.Add(Me.GroupBox4)
		Me._Frame2_16.Controls.Add(Me.GroupBox3)
		Me._Frame2_16.Controls.Add(Me.GroupBox1)
		resources.ApplyResources(Me._Frame2_16, "_Frame2_16")
		Me._Frame2_16.ForeColor = System.Drawing.Color.Blue
		Me._Frame2_16.Name = "_Frame2_16"
		Me._Frame2_16.TabStop = False
		'
		'Label37
		'
		resources.ApplyResources(Me.Label37, "Label37")
		Me.Label37.ForeColor = System.Drawing.Color.Black
		Me.Label37.Name = "Label37"
		'
		'GroupBox10
		'
		Me.GroupBox10.Controls.Add(Me.Label60)
		Me.GroupBox10.Controls.Add(Me.ComboBox46)
		Me.GroupBox10.Controls.Add(Me.Label51)
		Me.GroupBox10.Controls.Add(Me.ComboBox60)
		Me.GroupBox10.Controls.Add(Me.ComboBox47)
		Me.GroupBox10.Controls.Add(Me.ComboBox48)
		Me.GroupBox10.Controls.Add(Me.Label39)
		Me.GroupBox10.Controls.Add(Me.Label40)
		Me.GroupBox10.Controls.Add(Me.TrackBar10)
		Me.GroupBox10.Controls.Add(Me.CheckBox10)
		Me.GroupBox10.Controls.Add(Me.Label38)
		Me.GroupBox10.Controls.Add(Me.ComboBox49)
		Me.GroupBox10.Controls.Add(Me.ComboBox50)
		resources.ApplyResources(Me.GroupBox10, "GroupBox10")
		Me.GroupBox10.Name = "GroupBox10"
		Me.GroupBox10.TabStop = False
		'
		'Label60
		'
		resources.ApplyResources(Me.Label60, "Label60")
		Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label60.Name = "Label60"
		'
		'ComboBox46
		'
		Me.ComboBox46.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox46, "ComboBox46")
		Me.ComboBox46.Name = "ComboBox46"
		'
		'Label51
		'
		resources.ApplyResources(Me.Label51, "Label51")
		Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label51.Name = "Label51"
		'
		'ComboBox60
		'
		Me.ComboBox60.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox60, "ComboBox60")
		Me.ComboBox60.Name = "ComboBox60"
		'
		'ComboBox47
		'
		Me.ComboBox47.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox47.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox47, "ComboBox47")
		Me.ComboBox47.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox47.Name = "ComboBox47"
		Me.ComboBox47.Tag = "0"
		'
		'ComboBox48
		'
		Me.ComboBox48.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox48.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox48, "ComboBox48")
		Me.ComboBox48.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox48.Name = "ComboBox48"
		'
		'Label39
		'
		resources.ApplyResources(Me.Label39, "Label39")
		Me.Label39.ForeColor = System.Drawing.Color.Blue
		Me.Label39.Name = "Label39"
		'
		'Label40
		'
		resources.ApplyResources(Me.Label40, "Label40")
		Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label40.Name = "Label40"
		'
		'TrackBar10
		'
		resources.ApplyResources(Me.TrackBar10, "TrackBar10")
		Me.TrackBar10.LargeChange = 1
		Me.TrackBar10.Maximum = 1000
		Me.TrackBar10.Name = "TrackBar10"
		Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'CheckBox10
		'
		resources.ApplyResources(Me.CheckBox10, "CheckBox10")
		Me.CheckBox10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox10.Name = "CheckBox10"
		Me.CheckBox10.UseVisualStyleBackColor = True
		'
		'Label38
		'
		resources.ApplyResources(Me.Label38, "Label38")
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Name = "Label38"
		'
		'ComboBox49
		'
		Me.ComboBox49.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox49.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox49, "ComboBox49")
		Me.ComboBox49.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox49.Name = "ComboBox49"
		'
		'ComboBox50
		'
		Me.ComboBox50.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox50.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox50, "ComboBox50")
		Me.ComboBox50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox50.Name = "ComboBox50"
		'
		'Label33
		'
		resources.ApplyResources(Me.Label33, "Label33")
		Me.Label33.ForeColor = System.Drawing.Color.Black
		Me.Label33.Name = "Label33"
		'
		'GroupBox9
		'
		Me.GroupBox9.Controls.Add(Me.Label59)
		Me.GroupBox9.Controls.Add(Me.Label50)
		Me.GroupBox9.Controls.Add(Me.ComboBox59)
		Me.GroupBox9.Controls.Add(Me.CheckBox9)
		Me.GroupBox9.Controls.Add(Me.Label34)
		Me.GroupBox9.Controls.Add(Me.ComboBox41)
		Me.GroupBox9.Controls.Add(Me.ComboBox42)
		Me.GroupBox9.Controls.Add(Me.ComboBox43)
		Me.GroupBox9.Controls.Add(Me.ComboBox44)
		Me.GroupBox9.Controls.Add(Me.ComboBox45)
		Me.GroupBox9.Controls.Add(Me.Label35)
		Me.GroupBox9.Controls.Add(Me.Label36)
		Me.GroupBox9.Controls.Add(Me.TrackBar9)
		resources.ApplyResources(Me.GroupBox9, "GroupBox9")
		Me.GroupBox9.Name = "GroupBox9"
		Me.GroupBox9.TabStop = False
		'
		'Label59
		'
		resources.ApplyResources(Me.Label59, "Label59")
		Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label59.Name = "Label59"
		'
		'Label50
		'
		resources.ApplyResources(Me.Label50, "Label50")
		Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label50.Name = "Label50"
		'
		'ComboBox59
		'
		Me.ComboBox59.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox59, "ComboBox59")
		Me.ComboBox59.Name = "ComboBox59"
		'
		'CheckBox9
		'
		resources.ApplyResources(Me.CheckBox9, "CheckBox9")
		Me.CheckBox9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox9.Name = "CheckBox9"
		Me.CheckBox9.UseVisualStyleBackColor = True
		'
		'Label34
		'
		resources.ApplyResources(Me.Label34, "Label34")
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Name = "Label34"
		'
		'ComboBox41
		'
		Me.ComboBox41.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox41, "ComboBox41")
		Me.ComboBox41.Name = "ComboBox41"
		'
		'ComboBox42
		'
		Me.ComboBox42.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox42.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox42, "ComboBox42")
		Me.ComboBox42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox42.Name = "ComboBox42"
		Me.ComboBox42.Tag = "0"
		'
		'ComboBox43
		'
		Me.ComboBox43.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox43.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox43, "ComboBox43")
		Me.ComboBox43.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox43.Name = "ComboBox43"
		'
		'ComboBox44
		'
		Me.ComboBox44.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox44.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox44, "ComboBox44")
		Me.ComboBox44.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox44.Name = "ComboBox44"
		'
		'ComboBox45
		'
		Me.ComboBox45.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox45.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox45, "ComboBox45")
		Me.ComboBox45.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox45.Name = "ComboBox45"
		'
		'Label35
		'
		resources.ApplyResources(Me.Label35, "Label35")
		Me.Label35.ForeColor = System.Drawing.Color.Blue
		Me.Label35.Name = "Label35"
		'
		'Label36
		'
		resources.ApplyResources(Me.Label36, "Label36")
		Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label36.Name = "Label36"
		'
		'TrackBar9
		'
		resources.ApplyResources(Me.TrackBar9, "TrackBar9")
		Me.TrackBar9.LargeChange = 1
		Me.TrackBar9.Maximum = 1000
		Me.TrackBar9.Name = "TrackBar9"
		Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'Label29
		'
		resources.ApplyResources(Me.Label29, "Label29")
		Me.Label29.ForeColor = System.Drawing.Color.Black
		Me.Label29.Name = "Label29"
		'
		'GroupBox8
		'
		Me.GroupBox8.Controls.Add(Me.Label58)
		Me.GroupBox8.Controls.Add(Me.Label49)
		Me.GroupBox8.Controls.Add(Me.ComboBox58)
		Me.GroupBox8.Controls.Add(Me.CheckBox8)
		Me.GroupBox8.Controls.Add(Me.Label30)
		Me.GroupBox8.Controls.Add(Me.ComboBox36)
		Me.GroupBox8.Controls.Add(Me.ComboBox37)
		Me.GroupBox8.Controls.Add(Me.ComboBox38)
		Me.GroupBox8.Controls.Add(Me.ComboBox39)
		Me.GroupBox8.Controls.Add(Me.ComboBox40)
		Me.GroupBox8.Controls.Add(Me.Label31)
		Me.GroupBox8.Controls.Add(Me.Label32)
		Me.GroupBox8.Controls.Add(Me.TrackBar8)
		resources.ApplyResources(Me.GroupBox8, "GroupBox8")
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.TabStop = False
		'
		'Label58
		'
		resources.ApplyResources(Me.Label58, "Label58")
		Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label58.Name = "Label58"
		'
		'Label49
		'
		resources.ApplyResources(Me.Label49, "Label49")
		Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label49.Name = "Label49"
		'
		'ComboBox58
		'
		Me.ComboBox58.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox58, "ComboBox58")
		Me.ComboBox58.Name = "ComboBox58"
		'
		'CheckBox8
		'
		resources.ApplyResources(Me.CheckBox8, "CheckBox8")
		Me.CheckBox8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox8.Name = "CheckBox8"
		Me.CheckBox8.UseVisualStyleBackColor = True
		'
		'Label30
		'
		resources.ApplyResources(Me.Label30, "Label30")
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Name = "Label30"
		'
		'ComboBox36
		'
		Me.ComboBox36.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox36, "ComboBox36")
		Me.ComboBox36.Name = "ComboBox36"
		'
		'ComboBox37
		'
		Me.ComboBox37.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox37.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox37, "ComboBox37")
		Me.ComboBox37.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox37.Name = "ComboBox37"
		Me.ComboBox37.Tag = "0"
		'
		'ComboBox38
		'
		Me.ComboBox38.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox38.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox38, "ComboBox38")
		Me.ComboBox38.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox38.Name = "ComboBox38"
		'
		'ComboBox39
		'
		Me.ComboBox39.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox39.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox39, "ComboBox39")
		Me.ComboBox39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox39.Name = "ComboBox39"
		'
		'ComboBox40
		'
		Me.ComboBox40.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox40.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox40, "ComboBox40")
		Me.ComboBox40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox40.Name = "ComboBox40"
		'
		'Label31
		'
		resources.ApplyResources(Me.Label31, "Label31")
		Me.Label31.ForeColor = System.Drawing.Color.Blue
		Me.Label31.Name = "Label31"
		'
		'Label32
		'
		resources.ApplyResources(Me.Label32, "Label32")
		Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label32.Name = "Label32"
		'
		'TrackBar8
		'
		resources.ApplyResources(Me.TrackBar8, "TrackBar8")
		Me.TrackBar8.LargeChange = 1
		Me.TrackBar8.Maximum = 1000
		Me.TrackBar8.Name = "TrackBar8"
		Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'Label28
		'
		resources.ApplyResources(Me.Label28, "Label28")
		Me.Label28.ForeColor = System.Drawing.Color.Black
		Me.Label28.Name = "Label28"
		'
		'Label17
		'
		resources.ApplyResources(Me.Label17, "Label17")
		Me.Label17.ForeColor = System.Drawing.Color.Black
		Me.Label17.Name = "Label17"
		'
		'Label16
		'
		resources.ApplyResources(Me.Label16, "Label16")
		Me.Label16.ForeColor = System.Drawing.Color.Black
		Me.Label16.Name = "Label16"
		'
		'Label15
		'
		resources.ApplyResources(Me.Label15, "Label15")
		Me.Label15.ForeColor = System.Drawing.Color.Black
		Me.Label15.Name = "Label15"
		'
		'Label14
		'
		resources.ApplyResources(Me.Label14, "Label14")
		Me.Label14.ForeColor = System.Drawing.Color.Black
		Me.Label14.Name = "Label14"
		'
		'Label13
		'
		resources.ApplyResources(Me.Label13, "Label13")
		Me.Label13.ForeColor = System.Drawing.Color.Black
		Me.Label13.Name = "Label13"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Label52)
		Me.GroupBox2.Controls.Add(Me.Label43)
		Me.GroupBox2.Controls.Add(Me.ComboBox52)
		Me.GroupBox2.Controls.Add(Me.CheckBox2)
		Me.GroupBox2.Controls.Add(Me.Label25)
		Me.GroupBox2.Controls.Add(Me.ComboBox31)
		Me.GroupBox2.Controls.Add(Me.ComboBox32)
		Me.GroupBox2.Controls.Add(Me.ComboBox33)
		Me.GroupBox2.Controls.Add(Me.ComboBox34)
		Me.GroupBox2.Controls.Add(Me.ComboBox35)
		Me.GroupBox2.Controls.Add(Me.Label26)
		Me.GroupBox2.Controls.Add(Me.Label27)
		Me.GroupBox2.Controls.Add(Me.TrackBar7)
		resources.ApplyResources(Me.GroupBox2, "GroupBox2")
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.TabStop = False
		'
		'Label52
		'
		resources.ApplyResources(Me.Label52, "Label52")
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Name = "Label52"
		'
		'Label43
		'
		resources.ApplyResources(Me.Label43, "Label43")
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Name = "Label43"
		'
		'ComboBox52
		'
		Me.ComboBox52.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox52, "ComboBox52")
		Me.ComboBox52.Name = "ComboBox52"
		'
		'CheckBox2
		'
		resources.ApplyResources(Me.CheckBox2, "CheckBox2")
		Me.CheckBox2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.UseVisualStyleBackColor = True
		'
		'Label25
		'
		resources.ApplyResources(Me.Label25, "Label25")
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Name = "Label25"
		'
		'ComboBox31
		'
		Me.ComboBox31.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox31, "ComboBox31")
		Me.ComboBox31.Name = "ComboBox31"
		'
		'ComboBox32
		'
		Me.ComboBox32.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox32.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox32, "ComboBox32")
		Me.ComboBox32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox32.Name = "ComboBox32"
		Me.ComboBox32.Tag = "0"
		'
		'ComboBox33
		'
		Me.ComboBox33.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox33.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox33, "ComboBox33")
		Me.ComboBox33.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox33.Name = "ComboBox33"
		'
		'ComboBox34
		'
		Me.ComboBox34.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox34.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox34, "ComboBox34")
		Me.ComboBox34.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox34.Name = "ComboBox34"
		'
		'ComboBox35
		'
		Me.ComboBox35.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox35.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox35, "ComboBox35")
		Me.ComboBox35.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox35.Name = "ComboBox35"
		'
		'Label26
		'
		resources.ApplyResources(Me.Label26, "Label26")
		Me.Label26.ForeColor = System.Drawing.Color.Blue
		Me.Label26.Name = "Label26"
		'
		'Label27
		'
		resources.ApplyResources(Me.Label27, "Label27")
		Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label27.Name = "Label27"
		'
		'TrackBar7
		'
		resources.ApplyResources(Me.TrackBar7, "TrackBar7")
		Me.TrackBar7.LargeChange = 1
		Me.TrackBar7.Maximum = 1000
		Me.TrackBar7.Name = "TrackBar7"
		Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'Label12
		'
		resources.ApplyResources(Me.Label12, "Label12")
		Me.Label12.ForeColor = System.Drawing.Color.Black
		Me.Label12.Name = "Label12"
		'
		'GroupBox7
		'
		Me.GroupBox7.Controls.Add(Me.Label57)
		Me.GroupBox7.Controls.Add(Me.Label48)
		Me.GroupBox7.Controls.Add(Me.ComboBox57)
		Me.GroupBox7.Controls.Add(Me.CheckBox7)
		Me.GroupBox7.Controls.Add(Me.Label10)
		Me.GroupBox7.Controls.Add(Me.ComboBox26)
		Me.GroupBox7.Controls.Add(Me.ComboBox27)
		Me.GroupBox7.Controls.Add(Me.ComboBox28)
		Me.GroupBox7.Controls.Add(Me.ComboBox29)
		Me.GroupBox7.Controls.Add(Me.ComboBox30)
		Me.GroupBox7.Controls.Add(Me.Label24)
		Me.GroupBox7.Controls.Add(Me.Label11)
		Me.GroupBox7.Controls.Add(Me.TrackBar6)
		resources.ApplyResources(Me.GroupBox7, "GroupBox7")
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.TabStop = False
		'
		'Label57
		'
		resources.ApplyResources(Me.Label57, "Label57")
		Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label57.Name = "Label57"
		'
		'Label48
		'
		resources.ApplyResources(Me.Label48, "Label48")
		Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label48.Name = "Label48"
		'
		'ComboBox57
		'
		Me.ComboBox57.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox57.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox57, "ComboBox57")
		Me.ComboBox57.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox57.Name = "ComboBox57"
		'
		'CheckBox7
		'
		resources.ApplyResources(Me.CheckBox7, "CheckBox7")
		Me.CheckBox7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox7.Name = "CheckBox7"
		Me.CheckBox7.UseVisualStyleBackColor = True
		'
		'Label10
		'
		resources.ApplyResources(Me.Label10, "Label10")
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Name = "Label10"
		'
		'ComboBox26
		'
		Me.ComboBox26.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox26.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox26, "ComboBox26")
		Me.ComboBox26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox26.Name = "ComboBox26"
		'
		'ComboBox27
		'
		Me.ComboBox27.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox27.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox27, "ComboBox27")
		Me.ComboBox27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox27.Name = "ComboBox27"
		Me.ComboBox27.Tag = "0"
		'
		'ComboBox28
		'
		Me.ComboBox28.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox28.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox28, "ComboBox28")
		Me.ComboBox28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox28.Name = "ComboBox28"
		'
		'ComboBox29
		'
		Me.ComboBox29.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox29.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox29, "ComboBox29")
		Me.ComboBox29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox29.Name = "ComboBox29"
		'
		'ComboBox30
		'
		Me.ComboBox30.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox30.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox30, "ComboBox30")
		Me.ComboBox30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox30.Name = "ComboBox30"
		'
		'Label24
		'
		resources.ApplyResources(Me.Label24, "Label24")
		Me.Label24.ForeColor = System.Drawing.Color.Blue
		Me.Label24.Name = "Label24"
		'
		'Label11
		'
		resources.ApplyResources(Me.Label11, "Label11")
		Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label11.Name = "Label11"
		'
		'TrackBar6
		'
		resources.ApplyResources(Me.TrackBar6, "TrackBar6")
		Me.TrackBar6.LargeChange = 1
		Me.TrackBar6.Maximum = 1000
		Me.TrackBar6.Name = "TrackBar6"
		Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.Label56)
		Me.GroupBox6.Controls.Add(Me.Label47)
		Me.GroupBox6.Controls.Add(Me.ComboBox56)
		Me.GroupBox6.Controls.Add(Me.CheckBox6)
		Me.GroupBox6.Controls.Add(Me.Label8)
		Me.GroupBox6.Controls.Add(Me.ComboBox21)
		Me.GroupBox6.Controls.Add(Me.ComboBox22)
		Me.GroupBox6.Controls.Add(Me.ComboBox23)
		Me.GroupBox6.Controls.Add(Me.ComboBox24)
		Me.GroupBox6.Controls.Add(Me.ComboBox25)
		Me.GroupBox6.Controls.Add(Me.Label23)
		Me.GroupBox6.Controls.Add(Me.Label9)
		Me.GroupBox6.Controls.Add(Me.TrackBar5)
		resources.ApplyResources(Me.GroupBox6, "GroupBox6")
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.TabStop = False
		'
		'Label56
		'
		resources.ApplyResources(Me.Label56, "Label56")
		Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label56.Name = "Label56"
		'
		'Label47
		'
		resources.ApplyResources(Me.Label47, "Label47")
		Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label47.Name = "Label47"
		'
		'ComboBox56
		'
		Me.ComboBox56.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox56.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox56, "ComboBox56")
		Me.ComboBox56.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox56.Name = "ComboBox56"
		'
		'CheckBox6
		'
		resources.ApplyResources(Me.CheckBox6, "CheckBox6")
		Me.CheckBox6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox6.Name = "CheckBox6"
		Me.CheckBox6.UseVisualStyleBackColor = True
		'
		'Label8
		'
		resources.ApplyResources(Me.Label8, "Label8")
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Name = "Label8"
		'
		'ComboBox21
		'
		Me.ComboBox21.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox21.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox21, "ComboBox21")
		Me.ComboBox21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox21.Name = "ComboBox21"
		'
		'ComboBox22
		'
		Me.ComboBox22.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox22.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox22, "ComboBox22")
		Me.ComboBox22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox22.Name = "ComboBox22"
		Me.ComboBox22.Tag = "0"
		'
		'ComboBox23
		'
		Me.ComboBox23.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox23.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox23, "ComboBox23")
		Me.ComboBox23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox23.Name = "ComboBox23"
		'
		'ComboBox24
		'
		Me.ComboBox24.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox24.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox24, "ComboBox24")
		Me.ComboBox24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox24.Name = "ComboBox24"
		'
		'ComboBox25
		'
		Me.ComboBox25.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox25.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox25, "ComboBox25")
		Me.ComboBox25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox25.Name = "ComboBox25"
		'
		'Label23
		'
		resources.ApplyResources(Me.Label23, "Label23")
		Me.Label23.ForeColor = System.Drawing.Color.Blue
		Me.Label23.Name = "Label23"
		'
		'Label9
		'
		resources.ApplyResources(Me.Label9, "Label9")
		Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label9.Name = "Label9"
		'
		'TrackBar5
		'
		resources.ApplyResources(Me.TrackBar5, "TrackBar5")
		Me.TrackBar5.LargeChange = 1
		Me.TrackBar5.Maximum = 1000
		Me.TrackBar5.Name = "TrackBar5"
		Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.Label55)
		Me.GroupBox5.Controls.Add(Me.Label46)
		Me.GroupBox5.Controls.Add(Me.ComboBox55)
		Me.GroupBox5.Controls.Add(Me.CheckBox5)
		Me.GroupBox5.Controls.Add(Me.Label6)
		Me.GroupBox5.Controls.Add(Me.ComboBox16)
		Me.GroupBox5.Controls.Add(Me.ComboBox17)
		Me.GroupBox5.Controls.Add(Me.ComboBox18)
		Me.GroupBox5.Controls.Add(Me.ComboBox19)
		Me.GroupBox5.Controls.Add(Me.ComboBox20)
		Me.GroupBox5.Controls.Add(Me.Label22)
		Me.GroupBox5.Controls.Add(Me.Label7)
		Me.GroupBox5.Controls.Add(Me.TrackBar4)
		resources.ApplyResources(Me.GroupBox5, "GroupBox5")
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.TabStop = False
		'
		'Label55
		'
		resources.ApplyResources(Me.Label55, "Label55")
		Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label55.Name = "Label55"
		'
		'Label46
		'
		resources.ApplyResources(Me.Label46, "Label46")
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Name = "Label46"
		'
		'ComboBox55
		'
		Me.ComboBox55.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox55.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox55, "ComboBox55")
		Me.ComboBox55.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox55.Name = "ComboBox55"
		'
		'CheckBox5
		'
		resources.ApplyResources(Me.CheckBox5, "CheckBox5")
		Me.CheckBox5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox5.Name = "CheckBox5"
		Me.CheckBox5.UseVisualStyleBackColor = True
		'
		'Label6
		'
		resources.ApplyResources(Me.Label6, "Label6")
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Name = "Label6"
		'
		'ComboBox16
		'
		Me.ComboBox16.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox16.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox16, "ComboBox16")
		Me.ComboBox16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox16.Name = "ComboBox16"
		'
		'ComboBox17
		'
		Me.ComboBox17.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox17.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox17, "ComboBox17")
		Me.ComboBox17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox17.Name = "ComboBox17"
		Me.ComboBox17.Tag = "0"
		'
		'ComboBox18
		'
		Me.ComboBox18.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox18.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox18, "ComboBox18")
		Me.ComboBox18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox18.Name = "ComboBox18"
		'
		'ComboBox19
		'
		Me.ComboBox19.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox19.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox19, "ComboBox19")
		Me.ComboBox19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox19.Name = "ComboBox19"
		'
		'ComboBox20
		'
		Me.ComboBox20.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox20.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox20, "ComboBox20")
		Me.ComboBox20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox20.Name = "ComboBox20"
		'
		'Label22
		'
		resources.ApplyResources(Me.Label22, "Label22")
		Me.Label22.ForeColor = System.Drawing.Color.Blue
		Me.Label22.Name = "Label22"
		'
		'Label7
		'
		resources.ApplyResources(Me.Label7, "Label7")
		Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label7.Name = "Label7"
		'
		'TrackBar4
		'
		resources.ApplyResources(Me.TrackBar4, "TrackBar4")
		Me.TrackBar4.LargeChange = 1
		Me.TrackBar4.Maximum = 1000
		Me.TrackBar4.Name = "TrackBar4"
		Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.Label54)
		Me.GroupBox4.Controls.Add(Me.Label45)
		Me.GroupBox4.Controls.Add(Me.ComboBox54)
		Me.GroupBox4.Controls.Add(Me.CheckBox4)
		Me.GroupBox4.Controls.Add(Me.ComboBox12)
		Me.GroupBox4.Controls.Add(Me.Label4)
		Me.GroupBox4.Controls.Add(Me.ComboBox11)
		Me.GroupBox4.Controls.Add(Me.ComboBox13)
		Me.GroupBox4.Controls.Add(Me.ComboBox14)
		Me.GroupBox4.Controls.Add(Me.ComboBox15)
		Me.GroupBox4.Controls.Add(Me.Label21)
		Me.GroupBox4.Controls.Add(Me.Label5)
		Me.GroupBox4.Controls.Add(Me.TrackBar3)
		resources.ApplyResources(Me.GroupBox4, "GroupBox4")
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.TabStop = False
		'
		'Label54
		'
		resources.ApplyResources(Me.Label54, "Label54")
		Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label54.Name = "Label54"
		'
		'Label45
		'
		resources.ApplyResources(Me.Label45, "Label45")
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Name = "Label45"
		'
		'ComboBox54
		'
		Me.ComboBox54.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox54.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox54, "ComboBox54")
		Me.ComboBox54.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox54.Name = "ComboBox54"
		'
		'CheckBox4
		'
		resources.ApplyResources(Me.CheckBox4, "CheckBox4")
		Me.CheckBox4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox4.Name = "CheckBox4"
		Me.CheckBox4.UseVisualStyleBackColor = True
		'
		'ComboBox12
		'
		Me.ComboBox12.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox12.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox12, "ComboBox12")
		Me.ComboBox12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox12.Name = "ComboBox12"
		Me.ComboBox12.Tag = "0"
		'
		'Label4
		'
		resources.ApplyResources(Me.Label4, "Label4")
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Name = "Label4"
		'
		'ComboBox11
		'
		Me.ComboBox11.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox11.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox11, "ComboBox11")
		Me.ComboBox11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox11.Name = "ComboBox11"
		'
		'ComboBox13
		'
		Me.ComboBox13.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox13.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox13, "ComboBox13")
		Me.ComboBox13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox13.Name = "ComboBox13"
		'
		'ComboBox14
		'
		Me.ComboBox14.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox14.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox14, "ComboBox14")
		Me.ComboBox14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox14.Name = "ComboBox14"
		'
		'ComboBox15
		'
		Me.ComboBox15.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox15.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox15, "ComboBox15")
		Me.ComboBox15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox15.Name = "ComboBox15"
		'
		'Label21
		'
		resources.ApplyResources(Me.Label21, "Label21")
		Me.Label21.ForeColor = System.Drawing.Color.Blue
		Me.Label21.Name = "Label21"
		'
		'Label5
		'
		resources.ApplyResources(Me.Label5, "Label5")
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label5.Name = "Label5"
		'
		'TrackBar3
		'
		resources.ApplyResources(Me.TrackBar3, "TrackBar3")
		Me.TrackBar3.LargeChange = 1
		Me.TrackBar3.Maximum = 1000
		Me.TrackBar3.Name = "TrackBar3"
		Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.Label53)
		Me.GroupBox3.Controls.Add(Me.Label44)
		Me.GroupBox3.Controls.Add(Me.ComboBox53)
		Me.GroupBox3.Controls.Add(Me.CheckBox3)
		Me.GroupBox3.Controls.Add(Me.Label2)
		Me.GroupBox3.Controls.Add(Me.ComboBox6)
		Me.GroupBox3.Controls.Add(Me.ComboBox7)
		Me.GroupBox3.Controls.Add(Me.ComboBox8)
		Me.GroupBox3.Controls.Add(Me.ComboBox9)
		Me.GroupBox3.Controls.Add(Me.ComboBox10)
		Me.GroupBox3.Controls.Add(Me.Label20)
		Me.GroupBox3.Controls.Add(Me.Label3)
		Me.GroupBox3.Controls.Add(Me.TrackBar2)
		resources.ApplyResources(Me.GroupBox3, "GroupBox3")
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.TabStop = False
		'
		'Label53
		'
		resources.ApplyResources(Me.Label53, "Label53")
		Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label53.Name = "Label53"
		'
		'Label44
		'
		resources.ApplyResources(Me.Label44, "Label44")
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Name = "Label44"
		'
		'ComboBox53
		'
		Me.ComboBox53.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox53.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox53, "ComboBox53")
		Me.ComboBox53.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox53.Name = "ComboBox53"
		'
		'CheckBox3
		'
		resources.ApplyResources(Me.CheckBox3, "CheckBox3")
		Me.CheckBox3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.UseVisualStyleBackColor = True
		'
		'Label2
		'
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Name = "Label2"
		'
		'ComboBox6
		'
		Me.ComboBox6.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox6.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox6, "ComboBox6")
		Me.ComboBox6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox6.Name = "ComboBox6"
		'
		'ComboBox7
		'
		Me.ComboBox7.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox7.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox7, "ComboBox7")
		Me.ComboBox7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox7.Name = "ComboBox7"
		Me.ComboBox7.Tag = "0"
		'
		'ComboBox8
		'
		Me.ComboBox8.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox8.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox8, "ComboBox8")
		Me.ComboBox8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox8.Name = "ComboBox8"
		'
		'ComboBox9
		'
		Me.ComboBox9.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox9.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox9, "ComboBox9")
		Me.ComboBox9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox9.Name = "ComboBox9"
		'
		'ComboBox10
		'
		Me.ComboBox10.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox10.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox10, "ComboBox10")
		Me.ComboBox10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox10.Name = "ComboBox10"
		'
		'Label20
		'
		resources.ApplyResources(Me.Label20, "Label20")
		Me.Label20.ForeColor = System.Drawing.Color.Blue
		Me.Label20.Name = "Label20"
		'
		'Label3
		'
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label3.Name = "Label3"
		'
		'TrackBar2
		'
		resources.ApplyResources(Me.TrackBar2, "TrackBar2")
		Me.TrackBar2.LargeChange = 1
		Me.TrackBar2.Maximum = 1000
		Me.TrackBar2.Name = "TrackBar2"
		Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Label42)
		Me.GroupBox1.Controls.Add(Me.Label41)
		Me.GroupBox1.Controls.Add(Me.ComboBox51)
		Me.GroupBox1.Controls.Add(Me.CheckBox1)
		Me.GroupBox1.Controls.Add(Me.ComboBox2)
		Me.GroupBox1.Controls.Add(Me.ComboBox3)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.ComboBox1)
		Me.GroupBox1.Controls.Add(Me.ComboBox4)
		Me.GroupBox1.Controls.Add(Me.ComboBox5)
		Me.GroupBox1.Controls.Add(Me.Label18)
		Me.GroupBox1.Controls.Add(Me.Label19)
		Me.GroupBox1.Controls.Add(Me.TrackBar1)
		resources.ApplyResources(Me.GroupBox1, "GroupBox1")
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.TabStop = False
		'
		'Label42
		'
		resources.ApplyResources(Me.Label42, "Label42")
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Name = "Label42"
		'
		'Label41
		'
		resources.ApplyResources(Me.Label41, "Label41")
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Name = "Label41"
		'
		'ComboBox51
		'
		Me.ComboBox51.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox51.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox51, "ComboBox51")
		Me.ComboBox51.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox51.Name = "ComboBox51"
		'
		'CheckBox1
		'
		resources.ApplyResources(Me.CheckBox1, "CheckBox1")
		Me.CheckBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.UseVisualStyleBackColor = True
		'
		'ComboBox2
		'
		Me.ComboBox2.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox2, "ComboBox2")
		Me.ComboBox2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox2.Name = "ComboBox2"
		Me.ComboBox2.Tag = "0"
		'
		'ComboBox3
		'
		Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox3, "ComboBox3")
		Me.ComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox3.Name = "ComboBox3"
		'
		'Label1
		'
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		'
		'ComboBox1
		'
		Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		resources.ApplyResources(Me.ComboBox1, "ComboBox1")
		Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox1.Name = "ComboBox1"
		'
		'ComboBox4
		'
		Me.ComboBox4.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox4, "ComboBox4")
		Me.ComboBox4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox4.Name = "ComboBox4"
		'
		'ComboBox5
		'
		Me.ComboBox5.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.ComboBox5, "ComboBox5")
		Me.ComboBox5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox5.Name = "ComboBox5"
		'
		'Label18
		'
		resources.ApplyResources(Me.Label18, "Label18")
		Me.Label18.ForeColor = System.Drawing.Color.Blue
		Me.Label18.Name = "Label18"
		'
		'Label19
		'
		resources.ApplyResources(Me.Label19, "Label19")
		Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label19.Name = "Label19"
		'
		'TrackBar1
		'
		resources.ApplyResources(Me.TrackBar1, "TrackBar1")
		Me.TrackBar1.LargeChange = 1
		Me.TrackBar1.Maximum = 1000
		Me.TrackBar1.Name = "TrackBar1"
		Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'Frm_Input
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.Panel1)
		Me.Name = "Frm_Input"
		Me.Panel1.ResumeLayout(False)
		Me._Frame2_16.ResumeLayout(False)
		Me._Frame2_16.PerformLayout()
		Me.GroupBox10.ResumeLayout(False)
		Me.GroupBox10.PerformLayout()
		CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox9.ResumeLayout(False)
		Me.GroupBox9.PerformLayout()
		CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox8.ResumeLayout(False)
		Me.GroupBox8.PerformLayout()
		CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox7.ResumeLayout(False)
		Me.GroupBox7.PerformLayout()
		CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
