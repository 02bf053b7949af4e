' Edits per-channel input settings held in the shared array IndataConfig and the
' Config_string_define string tables: ten channels, each with five combo boxes, a track bar, a
' name box and, on one layout, a flag word. ReadValue copies the stored values into the controls
' and WriteValue copies them back. Load fills the drop-down lists and then reads, FormClosed
' writes, and EnabledChanged reads or writes according to ReadWriteFlag. Channel n's words start
' at Add_Start plus 6n when Input_Frm_Num is 1 or 9, and at Add_Start plus 5n when it is 21, 29,
' 41 or 49; read and write must use the same stride. Empty text boxes show a gray hint, which
' WriteValue stores as an empty string.
Partial Friend Class Frm_Input
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Base index in IndataConfig of channel 0's settings. Channel n follows at Add_Start + stride
    ''' × n: words 0-3 hold list selections, word 4 the track bar and, with stride 6, word 5 a check
    ''' box flag.
    ''' </summary>
    Dim Add_Start As Integer = TALDAVEX6000_PY3 '定义数组的起始地址偏移272个
    ''' <summary>
    ''' Six entries, indices 0 to 5, filled in Load from word 0 of channels 0 to 5.
    ''' </summary>
    Dim selectindex(5) As Integer

    ''' <summary>
    ''' ReadWriteFlag turns an Enabled change into a request: 1 reloads the controls from the
    ''' arrays, 2 saves them, and any other value does nothing.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ' The field-0 box of each channel, in channel order; these are the boxes that can get
            ' the gray hint.
            Dim colComboBox() As ComboBox = New ComboBox() {ComboBox1, ComboBox6, ComboBox11, ComboBox16, ComboBox21, ComboBox26, ComboBox31, ComboBox36, ComboBox41, ComboBox46}

            ReadValue()
            For Each Thing As ComboBox In colComboBox
                ' Only boxes still blank after ReadValue get the hint, and the gray color marks it
                ' as a hint rather than data.
                If Len(Trim(Thing.Text)) = 0 Then
                    Thing.Text = Info(info_Text.输入显示内容)
                    Thing.ForeColor = System.Drawing.Color.FromArgb(124, 124, 124)
                End If
            Next 'Thing

        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Clearing the flag makes each request one-shot, so the next Enabled change does nothing
        ' unless the flag is set again.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close keeps any edits made since the last read, even when no save was
        ' requested through EnabledChanged.
        WriteValue()
    End Sub

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position in colComboBox: jj Mod 5 picks the field and jj \ 5 picks the channel.
        Dim jj As Integer = 0

        ' Five boxes per channel in channel order; channel 1 uses ComboBox31-35, so the control
        ' numbers are not in sequence. ReadValue and WriteValue build this same list, and all
        ' three must keep the same order.
        Dim colComboBox() As ComboBox = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
        ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, _
        ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, ComboBox36, ComboBox37, _
        ComboBox38, ComboBox39, ComboBox40, ComboBox41, ComboBox42, ComboBox43, ComboBox44, ComboBox45, ComboBox46, ComboBox47, ComboBox48, ComboBox49, ComboBox50}

        Dim colComboBoxAV() As ComboBox = New ComboBox() {ComboBox1, ComboBox6, ComboBox11, ComboBox16, ComboBox21, ComboBox26, ComboBox31, ComboBox36, ComboBox41, ComboBox46}
        Dim colComboBoxName() As ComboBox = New ComboBox() {ComboBox51, ComboBox52, ComboBox53, ComboBox54, ComboBox55, ComboBox56, ComboBox57, ComboBox58, ComboBox59, ComboBox60}

        For Each Thing As ComboBox In colComboBox
            ' InitValue(1) picks the item language: 0 loads the _C lists and 1 the _E lists. Any
            ' other value adds no items, and setting a SelectedIndex of 0 or more on an empty list
            ' throws, which ReadValue's Catch reports.
            If CDbl(InitValue(1)) = 0 Then


                ' Field 0 is the free-text field, limited to 10 characters.
                If jj Mod 5 = 0 Then
                    Thing.MaxLength = 10
                End If
                If jj Mod 5 = 1 Then
                    Thing.Items.AddRange(Input_C)
                End If

                If jj Mod 5 = 2 Then
                    Thing.Items.AddRange(InputAv_C)
                End If

                '判断通道范围
                If jj Mod 5 = 3 Then
                    Thing.Items.AddRange(InputRange_C)
                End If

                If jj Mod 5 = 4 Then
                    Thing.Items.AddRange(Action_C)
                End If


            ElseIf CDbl(InitValue(1)) = 1 Then

                If jj Mod 5 = 0 Then
                    Thing.MaxLength = 10
                End If
                If jj Mod 5 = 1 Then
                    Thing.Items.AddRange(Input_E)
                End If

                If jj Mod 5 = 2 Then
                    Thing.Items.AddRange(InputAv_E)
                End If

                '判断通道范围
                If jj Mod 5 = 3 Then
                    Thing.Items.AddRange(InputRange_E)
                End If

                If jj Mod 5 = 4 Then
                    Thing.Items.AddRange(Action_E)
                End If
            End If

            ' jj advances for every box whatever branch ran, which keeps the Mod 5 field mapping
            ' aligned.
            jj += 1

        Next 'Thing


        For Each Thing As ComboBox In colComboBoxName
            ' Name boxes accept up to 20 characters.
            Thing.MaxLength = 20
        Next 'Thing

        ' Must run after the lists are filled, because SelectedIndex can only point at an item
        ' that already exists.
        ReadValue()

        Dim kk As Integer

        ' Reads word 0 of channels 0 to 5 with the stride-6 layout, whatever Input_Frm_Num is.
        For kk = 0 To 5
            selectindex(kk) = IndataConfig(Add_Start + 6 * kk)

        Next


        For Each Thing As ComboBox In colComboBoxAV
            ' WriteValue recognizes exactly info_Text_C(47) and info_Text_E(47) and stores either
            ' one as empty text.
            If Len(Trim(Thing.Text)) = 0 Then
                Thing.Text = info_Text_C(47)  ' "Ic(mA)"
                Thing.ForeColor = System.Drawing.Color.FromArgb(124, 124, 124)
            End If
        Next 'Thing


        For Each Thing As ComboBox In colComboBoxName
            ' Name boxes get the info_Text_E(47) hint, which WriteValue also turns into an empty
            ' string.
            If Len(Trim(Thing.Text)) = 0 Then
                Thing.Text = info_Text_E(47)
                Thing.ForeColor = System.Drawing.Color.FromArgb(124, 124, 124)
            End If
        Next 'Thing


    End Sub


    Private Sub ReadValue()
        ' A Byte is wide enough because the loop only counts to 49.
        Dim jj As Byte = 0
        Dim colComboBox() As ComboBox = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
        ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, _
        ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, ComboBox36, ComboBox37, _
        ComboBox38, ComboBox39, ComboBox40, ComboBox41, ComboBox42, ComboBox43, ComboBox44, ComboBox45, ComboBox46, ComboBox47, ComboBox48, ComboBox49, ComboBox50}
        ' Track bars in channel order; channel 1 uses TrackBar7, so index jj is channel jj, not
        ' the control's number.
        Dim colTrackBar() As TrackBar = New TrackBar() {TrackBar1, TrackBar7, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar8, TrackBar9, TrackBar10}
        Dim colCheckBox() As CheckBox = New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10}
        ' Name box for each entry of colComboBox: entry jj maps to ComboBox(51 + jj \ 5), so all
        ' five fields of a channel share one name box.
        Dim colComboBoxNO() As ComboBox = New ComboBox() {ComboBox51, ComboBox51, ComboBox51, ComboBox51, ComboBox51, ComboBox52, ComboBox52, ComboBox52, ComboBox52, ComboBox52, ComboBox53, _
        ComboBox53, ComboBox53, ComboBox53, ComboBox53, ComboBox54, ComboBox54, ComboBox54, ComboBox54, ComboBox54, ComboBox55, ComboBox55, ComboBox55, ComboBox55, ComboBox55, ComboBox56, _
        ComboBox56, ComboBox56, ComboBox56, ComboBox56, ComboBox57, ComboBox57, ComboBox57, ComboBox57, ComboBox57, ComboBox58, ComboBox58, ComboBox58, ComboBox58, ComboBox58, ComboBox59, _
        ComboBox59, ComboBox59, ComboBox59, ComboBox59, ComboBox60, ComboBox60, ComboBox60, ComboBox60, ComboBox60}
        Try
            ' ControlSoftVer 0 hides four labels and group boxes 7-10; any other value shows them.
            If ControlSoftVer = 0 Then
                Label28.Visible = False
                Label29.Visible = False
                Label33.Visible = False
                Label37.Visible = False
                GroupBox7.Visible = False
                GroupBox8.Visible = False
                GroupBox9.Visible = False
                GroupBox10.Visible = False

            Else '版本1.27以后，显示该标志位
                Label28.Visible = True
                Label29.Visible = True
                Label33.Visible = True
                Label37.Visible = True
                GroupBox7.Visible = True
                GroupBox8.Visible = True
                GroupBox9.Visible = True
                GroupBox10.Visible = True

            End If
            For Each Thing As ComboBox In colComboBox
                Dim ii As Byte = CByte(jj Mod 5)
                Dim jj_temp As Byte = CByte(jj \ 5)
                ' Input_Frm_Num picks the layout; a value outside both Case lists loads nothing
                ' into the combo boxes or track bars.
                Select Case Input_Frm_Num
                    Case 1, 9 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                        If ii = 1 Then
                            ' Field ii reads word ii - 1 of its channel. Example: Input_Frm_Num 1
                            ' and jj 12 give channel 2, field 2, so offset 6 × 2 + 1 = 13. An
                            ' index past the item count throws, and the Catch stops the rest of
                            ' the load.
                            Thing.SelectedIndex = IndataConfig(Add_Start + 6 * jj_temp + 0)

                        ElseIf ii = 2 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 6 * jj_temp + 1)
                        ElseIf ii = 3 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 6 * jj_temp + 2)
                        ElseIf ii = 4 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 6 * jj_temp + 3)

                        Else
                            ' Reads the default table, then the CN table; the second call
                            ' overwrites the text, so the CN string is what shows. inputindex is
                            ' Input_Frm_Num plus the channel number.
                            ReadValue(Thing, CByte(Input_Frm_Num + jj_temp), 0)
                            ReadValue(Thing, CByte(Input_Frm_Num + jj_temp), 1)

                            ' The channel's name box is filled from the US table.
                            ReadValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 2)

                        End If

                    ' Stride-5 layout, with no word 5 per channel.
                    Case 21, 29, 41, 49 '无单位标志 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                        If ii = 1 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 5 * jj_temp + 0)

                        ElseIf ii = 2 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 5 * jj_temp + 1)
                        ElseIf ii = 3 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 5 * jj_temp + 2)
                        ElseIf ii = 4 Then
                            Thing.SelectedIndex = IndataConfig(Add_Start + 5 * jj_temp + 3)

                        Else
                            ' Only the CN string is read here. For these Input_Frm_Num values,
                            ' inputindex is 21 or more, which matches no branch of the helper, so
                            ' the box gets empty text.
                            ReadValue(Thing, CByte(Input_Frm_Num + jj_temp), 1)

                            ReadValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 2)

                        End If


                End Select


                jj += 1
            Next 'Thing

            jj = 0
            Select Case Input_Frm_Num
                Case 1, 9 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                    For jj = 0 To 9 '输出方式配置  '十个显示方式
                        ' Word 4 holds the track bar position; a value outside the bar's Minimum
                        ' to Maximum range throws and ends the load in the Catch.
                        colTrackBar(jj).Value = IndataConfig(Add_Start + 6 * jj + 4)

                    Next 'Thing

                Case 21, 29, 41, 49 '无单位标志 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                    For jj = 0 To 9 '输出方式配置  '十个显示方式
                        colTrackBar(jj).Value = IndataConfig(Add_Start + 5 * jj + 4)

                    Next 'Thing

            End Select


            ' Flag words exist only in the stride-6 layout and are read only when Input_Frm_Num is
            ' 1; any nonzero word checks its box.
            If Input_Frm_Num = 1 Then

                '保护模式判断
                CheckBox3.Checked = CBool(IndataConfig(Add_Start + 6 * 2 + 5))
                ' Offset 6 * 2 + 5 = 17 is word 5 of channel 2. The next lines give 23, 29 and 35,
                ' which are channels 3, 4 and 5.
                CheckBox4.Checked = CBool(IndataConfig(Add_Start + 6 * 3 + 5))

                'FM-407 Please add contorl state save
                CheckBox5.Checked = CBool(IndataConfig(Add_Start + 6 * 4 + 5))
                CheckBox6.Checked = CBool(IndataConfig(Add_Start + 6 * 5 + 5))

            End If
        Catch ex As Exception

            ' Any error ends the read early and leaves the remaining controls as they were.
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try

    End Sub

    ''' <summary>
    ''' Maps inputindex to a slot in a string table and puts the trimmed string in the box. flag
    ''' picks the table: 1 for CN, 2 for US, any other value for the default table.
    ''' </summary>
    Private Sub ReadValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer, Optional ByVal flag As Integer = 0)
        Dim readvaluetemp As String = ""

        If flag = 1 Then
            ' inputindex 1 to 6 maps to slots 0 to 5, and 7 to 19 maps to slots 17 to 29 (12 gives
            ' 22). Slots 6-16 are never reached from this form, and values above 19 leave the text
            ' empty.
            If inputindex < 6 + 1 Then
                readvaluetemp = Config_string_define_CN(0 + inputindex - 1)
            ElseIf (inputindex < 19 + 1) Then
                readvaluetemp = Config_string_define_CN(17 + inputindex - 7)

            End If

        ElseIf flag = 2 Then
            If inputindex < 6 + 1 Then
                readvaluetemp = Config_string_define_US(0 + inputindex - 1)
            ElseIf (inputindex < 19 + 1) Then
                readvaluetemp = Config_string_define_US(17 + inputindex - 7)

            End If

        Else
            If inputindex < 6 + 1 Then
                readvaluetemp = Config_string_define(0 + inputindex - 1)
            ElseIf (inputindex < 19 + 1) Then
                readvaluetemp = Config_string_define(17 + inputindex - 7)

            End If

        End If

        ComBox.Text = Trim(readvaluetemp)

    End Sub
    ''' <summary>
    ''' Public so other code can save directly; it mirrors ReadValue with the same control lists,
    ''' offsets and strides.
    ''' </summary>
    Public Sub WriteValue()
        Dim jj As Integer = 0
        Dim colComboBox() As ComboBox = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
        ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, _
        ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30, ComboBox36, ComboBox37, _
        ComboBox38, ComboBox39, ComboBox40, ComboBox41, ComboBox42, ComboBox43, ComboBox44, ComboBox45, ComboBox46, ComboBox47, ComboBox48, ComboBox49, ComboBox50}
        Dim colTrackBar() As TrackBar = New TrackBar() {TrackBar1, TrackBar7, TrackBar2, TrackBar3, TrackBar4, TrackBar5, TrackBar6, TrackBar8, TrackBar9, TrackBar10}
        Dim colCheckBox() As CheckBox = New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10}
        Dim colComboBoxNO() As ComboBox = New ComboBox() {ComboBox51, ComboBox51, ComboBox51, ComboBox51, ComboBox51, ComboBox52, ComboBox52, ComboBox52, ComboBox52, ComboBox52, ComboBox53, _
        ComboBox53, ComboBox53, ComboBox53, ComboBox53, ComboBox54, ComboBox54, ComboBox54, ComboBox54, ComboBox54, ComboBox55, ComboBox55, ComboBox55, ComboBox55, ComboBox55, ComboBox56, _
        ComboBox56, ComboBox56, ComboBox56, ComboBox56, ComboBox57, ComboBox57, ComboBox57, ComboBox57, ComboBox57, ComboBox58, ComboBox58, ComboBox58, ComboBox58, ComboBox58, ComboBox59, _
        ComboBox59, ComboBox59, ComboBox59, ComboBox59, ComboBox60, ComboBox60, ComboBox60, ComboBox60, ComboBox60}
        Try

            For Each Thing As ComboBox In colComboBox '十个显示方式

                Dim ii As Byte = CByte(jj Mod 5)
                Dim jj_temp As Byte = CByte(jj \ 5)
                Select Case Input_Frm_Num
                    Case 1, 9 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                        If ii = 1 Then

                            ' A SelectedIndex of -1 (nothing chosen) cannot convert to UShort; the
                            ' exception goes to the Catch, and every write after it is skipped.
                            IndataConfig(Add_Start + 6 * jj_temp + 0) = CUShort(Thing.SelectedIndex)
                        ElseIf ii = 2 Then

                            IndataConfig(Add_Start + 6 * jj_temp + 1) = CUShort(Thing.SelectedIndex)
                        ElseIf ii = 3 Then

                            IndataConfig(Add_Start + 6 * jj_temp + 2) = CUShort(Thing.SelectedIndex)
                        ElseIf ii = 4 Then

                            IndataConfig(Add_Start + 6 * jj_temp + 3) = CUShort(Thing.SelectedIndex)

                        Else
                            ' The default table gets the field-0 box text when InitValue(1) is 0
                            ' and the name box text when it is 1; any other value leaves that slot
                            ' unchanged.
                            If CDbl(InitValue(1)) = 0 Then
                                WriteValue(Thing, CByte(Input_Frm_Num + jj_temp), 0)

                            ElseIf CDbl(InitValue(1)) = 1 Then
                                WriteValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 0)

                            End If
                            ' The CN table always gets the field-0 box and the US table the name
                            ' box, which is where ReadValue reads them from.
                            WriteValue(Thing, CByte(Input_Frm_Num + jj_temp), 1)

                            WriteValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 2)

                        End If
                        ' jj advances only inside the two Cases; for any other Input_Frm_Num
                        ' nothing is written, so its value does not matter.
                        jj += 1

                        ' This track bar pass runs once for every combo box, and each pass writes
                        ' the same ten values to word 4 of each channel.
                        jj_temp = 0
                        For Each Thing1 As TrackBar In colTrackBar
                            IndataConfig(Add_Start + 6 * jj_temp + 4) = CUShort(Thing1.Value) '保护阈值
                            jj_temp += 1
                        Next 'Thing


                    Case 21, 29, 41, 49 '无单位标志 'INPUT _Frm_Col CH1-10单位显示标志位 保护阈值 保护模式判断
                        If ii = 1 Then
                            IndataConfig(Add_Start + 5 * jj_temp + 0) = CUShort(Thing.SelectedIndex)

                        ElseIf ii = 2 Then

                            IndataConfig(Add_Start + 5 * jj_temp + 1) = CUShort(Thing.SelectedIndex)
                        ElseIf ii = 3 Then

                            IndataConfig(Add_Start + 5 * jj_temp + 2) = CUShort(Thing.SelectedIndex)
                        ElseIf ii = 4 Then

                            IndataConfig(Add_Start + 5 * jj_temp + 3) = CUShort(Thing.SelectedIndex)

                        Else
                            If CDbl(InitValue(1)) = 0 Then
                                WriteValue(Thing, CByte(Input_Frm_Num + jj_temp), 0)

                            ElseIf CDbl(InitValue(1)) = 1 Then
                                WriteValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 0)

                            End If
                            WriteValue(Thing, CByte(Input_Frm_Num + jj_temp), 1)

                            WriteValue(colComboBoxNO(jj), CByte(Input_Frm_Num + jj_temp), 2)

                        End If
                        jj += 1

                        jj_temp = 0
                        For Each Thing1 As TrackBar In colTrackBar
                            IndataConfig(Add_Start + 5 * jj_temp + 4) = CUShort(Thing1.Value) '保护阈值
                            jj_temp += 1
                        Next 'Thing

                End Select

            Next 'Thing
            ' Flags are written only for Input_Frm_Num 1, matching the read; a checked box is
            ' stored as 1 and an unchecked box as 0.
            If Input_Frm_Num = 1 Then

                '保护模式判断
                IndataConfig(Add_Start + 6 * 2 + 5) = CUShort(IIf(CheckBox3.Checked = True, 1, 0))
                IndataConfig(Add_Start + 6 * 3 + 5) = CUShort(IIf(CheckBox4.Checked = True, 1, 0))
                'FM-407 Please add contorl state save
                IndataConfig(Add_Start + 6 * 4 + 5) = CUShort(IIf(CheckBox5.Checked = True, 1, 0))
                IndataConfig(Add_Start + 6 * 5 + 5) = CUShort(IIf(CheckBox6.Checked = True, 1, 0))

            End If


        Catch ex As Exception

            ' Shows the full exception text, unlike the read path's short message.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Stores a box's text in the same slot that ReadValue reads for that inputindex and flag.
    ''' </summary>
    Private Sub WriteValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer, Optional ByVal flag As Integer = 0)
        Dim writevaluetemp As String

        ' Either hint string is saved as empty, so the gray placeholder never reaches the tables.
        ' Real text is trimmed, and the trimmed form is written back to the box as well.
        If Not (ComBox.Text = info_Text_C(47)) And Not (ComBox.Text = info_Text_E(47)) Then

            writevaluetemp = Trim(ComBox.Text)
            ComBox.Text = writevaluetemp
        Else
            writevaluetemp = ""
        End If

        If flag = 1 Then
            ' Same mapping as ReadValue: 1-6 go to slots 0-5 and 7-19 to slots 17-29, while larger
            ' values store nothing.
            If inputindex < 6 + 1 Then
                Config_string_define_CN(0 + inputindex - 1) = writevaluetemp
            ElseIf (inputindex < 19 + 1) Then
                Config_string_define_CN(17 + inputindex - 7) = writevaluetemp

            End If

        ElseIf flag = 2 Then
            If inputindex < 6 + 1 Then
                Config_string_define_US(0 + inputindex - 1) = writevaluetemp
            ElseIf (inputindex < 19 + 1) Then
                Config_string_define_US(17 + inputindex - 7) = writevaluetemp

            End If

        Else
            If inputindex < 6 + 1 Then
                Config_string_define(0 + inputindex - 1) = writevaluetemp
            ElseIf (inputindex < 19 + 1) Then
                Config_string_define(17 + inputindex - 7) = writevaluetemp

            End If

        End If

    End Sub

End Class
