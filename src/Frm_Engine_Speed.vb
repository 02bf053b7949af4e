''' <summary>
''' Binds the controls of an engine speed settings form to a block of slots in the shared
''' IndataConfig array, at offsets relative to Start_Add. ReadValue copies slots into the controls
''' and WriteValue copies them back. These run on load, on close, and whenever an EnabledChanged
''' event finds a request in the shared ReadWriteFlag. Each of CheckBox1 to CheckBox4 stores its
''' flag one slot before the values it gates: CheckBox1 sits at +13 and gates MyControl1/2 at
''' +14/+15, and CheckBox3 sits at +16 and gates MyControl5/6/10 at +17 to +19.
''' CheckBoxNum_CheckedChanged keeps those controls enabled only while their box is ticked.
''' </summary>
Public Class Frm_Engine_Speed
    Dim Start_Add As Integer = TALDAVEX6000_PY1 '定义数组的起始地址偏移14个

    ''' <summary>
    ''' ReadWriteFlag is shared state set elsewhere: 1 reloads the controls from IndataConfig, 2
    ''' saves them into it, and any other value does nothing.
    ''' </summary>
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf (ReadWriteFlag = 2) Then
            WriteValue()
        End If
        ' Clearing the flag makes each request run once, so a later enable toggle does not reload
        ' or save again.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close so edits made since the last save reach IndataConfig.
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Syncs enable states with the check boxes' initial states. CheckedChanged fires only when
        ' a value actually changes, so ReadValue's later assignments would not correct a box that
        ' is already in its target state.
        MyControl1.Enabled = CheckBox1.Checked
        MyControl2.Enabled = CheckBox1.Checked
        MyControl3.Enabled = CheckBox2.Checked
        MyControl4.Enabled = CheckBox2.Checked
        MyControl5.Enabled = CheckBox3.Checked
        MyControl6.Enabled = CheckBox3.Checked
        MyControl10.Enabled = CheckBox3.Checked
        MyControl7.Enabled = CheckBox4.Checked
        MyControl8.Enabled = CheckBox4.Checked
        MyControl11.Enabled = CheckBox4.Checked
        ' GroupBox3 is shown only when RealTimeData(26) is at least 25, or zero, and InitValue(0)
        ' also equals "EVSADEX".
        If RealTimeData(26) >= 25 Or RealTimeData(26) = 0 Then   '0用于调试
            If (InitValue(0) = "EVSADEX") Then
                GroupBox3.Visible = True
            Else
                GroupBox3.Visible = False
            End If
        Else
            GroupBox3.Visible = False
        End If
        ' Must run before ReadValue. ReadValue sets ComboBox2.SelectedIndex, which is out of range
        ' on an empty item list and would end in the read-error message.
        Language_Translate()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Six controls take their CTrackValue_init from the same slot, Start_Add + 1.
            MyControl1.CTrackValue_init = IndataConfig(Start_Add + 1)
            MyControl3.CTrackValue_init = IndataConfig(Start_Add + 1)
            MyControl5.CTrackValue_init = IndataConfig(Start_Add + 1)
            MyControl6.CTrackValue_init = IndataConfig(Start_Add + 1)
            MyControl7.CTrackValue_init = IndataConfig(Start_Add + 1)
            MyControl8.CTrackValue_init = IndataConfig(Start_Add + 1)

            MyControl1.CTrackValue = IndataConfig(Start_Add + 14)
            MyControl2.CTrackValue = IndataConfig(Start_Add + 15)
            MyControl3.CTrackValue = IndataConfig(Start_Add + 7)
            MyControl4.CTrackValue = IndataConfig(Start_Add + 8)
            MyControl5.CTrackValue = IndataConfig(Start_Add + 17)
            MyControl6.CTrackValue = IndataConfig(Start_Add + 18)
            MyControl10.CTrackValue = IndataConfig(Start_Add + 19)
            MyControl7.CTrackValue = IndataConfig(Start_Add + 10)
            MyControl8.CTrackValue = IndataConfig(Start_Add + 11)
            MyControl11.CTrackValue = IndataConfig(Start_Add + 12)
            MyControl9.CTrackValue = IndataConfig(Start_Add + 20)
            ComboBox2.SelectedIndex = IndataConfig(Start_Add + 21)
            ' A nonzero slot converts to True. WriteValue stores these flags back as 1 or 0.
            CheckBox1.Checked = IndataConfig(Start_Add + 13)
            CheckBox2.Checked = IndataConfig(Start_Add + 6)
            CheckBox3.Checked = IndataConfig(Start_Add + 16)
            CheckBox4.Checked = IndataConfig(Start_Add + 9)

            ' The slots at +34 to +37 and +44 to +47 have no check box and stay enabled.
            MyControl14.CTrackValue = IndataConfig(Start_Add + 34)
            MyControl13.CTrackValue = IndataConfig(Start_Add + 35)
            MyControl12.CTrackValue = IndataConfig(Start_Add + 36)
            MyControl15.CTrackValue = IndataConfig(Start_Add + 37)

            MyControl19.CTrackValue = IndataConfig(Start_Add + 44)
            MyControl18.CTrackValue = IndataConfig(Start_Add + 45)
            MyControl17.CTrackValue = IndataConfig(Start_Add + 46)
            MyControl16.CTrackValue = IndataConfig(Start_Add + 47)


        Catch ex As Exception
            ' Any exception stops the copy part-way, so the controls before the failing slot keep
            ' their new values and later ones keep their old ones.
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue slot for slot, so a read followed by a write with no edits leaves those
    ''' slots unchanged, apart from check box flags becoming 0 or 1.
    ''' </summary>
    Sub WriteValue()
        Try
            IndataConfig(Start_Add + 14) = MyControl1.CTrackValue
            IndataConfig(Start_Add + 15) = MyControl2.CTrackValue
            IndataConfig(Start_Add + 7) = MyControl3.CTrackValue
            IndataConfig(Start_Add + 8) = MyControl4.CTrackValue
            IndataConfig(Start_Add + 17) = MyControl5.CTrackValue
            IndataConfig(Start_Add + 18) = MyControl6.CTrackValue
            IndataConfig(Start_Add + 19) = MyControl10.CTrackValue
            IndataConfig(Start_Add + 10) = MyControl7.CTrackValue
            IndataConfig(Start_Add + 11) = MyControl8.CTrackValue
            IndataConfig(Start_Add + 12) = MyControl11.CTrackValue
            IndataConfig(Start_Add + 20) = MyControl9.CTrackValue
            IndataConfig(Start_Add + 21) = ComboBox2.SelectedIndex
            IndataConfig(Start_Add + 13) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig(Start_Add + 6) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(Start_Add + 16) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(Start_Add + 9) = IIf(CheckBox4.Checked, 1, 0)

            IndataConfig(Start_Add + 34) = MyControl14.CTrackValue
            IndataConfig(Start_Add + 35) = MyControl13.CTrackValue
            IndataConfig(Start_Add + 36) = MyControl12.CTrackValue
            IndataConfig(Start_Add + 37) = MyControl15.CTrackValue

            IndataConfig(Start_Add + 44) = MyControl19.CTrackValue
            IndataConfig(Start_Add + 45) = MyControl18.CTrackValue
            IndataConfig(Start_Add + 46) = MyControl17.CTrackValue
            IndataConfig(Start_Add + 47) = MyControl16.CTrackValue

        Catch ex As Exception
            ' As with reading, a failure leaves the slots before it written and the rest
            ' untouched.
            MsgBox(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Fills ComboBox2 from Action1_C or Action1_E. Only the English branch renames the controls,
    ''' and any other language value leaves the combo box empty.
    ''' </summary>
    Private Sub Language_Translate()
        ' InitValue(1) is converted with CDbl, so a non-numeric value throws here, not in
        ' ReadValue's handler.
        If CDbl(InitValue(1)) = 语言选择.中文 Then
            ComboBox2.Items.AddRange(Action1_C)

        ElseIf CDbl(InitValue(1)) = 语言选择.英文 Then
            ComboBox2.Items.AddRange(Action1_E)

            MyControl1.CName = "Set Value"
            MyControl2.CName = "Delay"

            MyControl3.CName = "Set Value"
            MyControl4.CName = "Delay"

            MyControl5.CName = "Set Value"
            MyControl6.CName = "ReturnVal"

            MyControl7.CName = "Set Value"
            MyControl8.CName = "ReturnVal"

            MyControl9.CName = "Delay"
            MyControl10.CName = "Delay"
            MyControl11.CName = "Delay"

            MyControl14.CName = "Dead Band"
            MyControl13.CName = "Gain"
            MyControl12.CName = "Response"
            MyControl15.CName = "Stability"

            MyControl19.CName = "Drop Speed"
            MyControl18.CName = "Adjust Speed Rate"
            MyControl17.CName = "Upper Limit SetVal"
            MyControl16.CName = "Lower Limit SetVal"
        End If
    End Sub


    ''' <summary>
    ''' Dispatches on the sender's Name, so renaming a box in the designer silently drops its case.
    ''' CheckBox5 is wired in but toggles nothing.
    ''' </summary>
    Private Sub CheckBoxNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged
        Dim TempCheckBox As CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Select Case (TempCheckBox.Name)
            Case "CheckBox1"
                MyControl1.Enabled = TempCheckBox.Checked
                MyControl2.Enabled = TempCheckBox.Checked
            Case "CheckBox2"
                MyControl3.Enabled = TempCheckBox.Checked
                MyControl4.Enabled = TempCheckBox.Checked
            Case "CheckBox3"
                MyControl5.Enabled = TempCheckBox.Checked
                MyControl6.Enabled = TempCheckBox.Checked
                MyControl10.Enabled = TempCheckBox.Checked
            Case "CheckBox4"
                MyControl7.Enabled = TempCheckBox.Checked
                MyControl8.Enabled = TempCheckBox.Checked
                MyControl11.Enabled = TempCheckBox.Checked
            Case "CheckBox5"

        End Select
    End Sub

End Class
