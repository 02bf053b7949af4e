Public Class Frm_Display_Event

    ''' <summary>
    ''' Shows EventRecord, one row a record in its order, with headers in the language of
    ''' InitValue(1).
    ''' </summary>
    Public Sub ReadAlarmLog_Dis()
        Dim English As Boolean = (InitValue(1) = 1)
        Me.Text = IIf(English, "Event Log", "事件记录")
        Column1.HeaderText = IIf(English, "Type", "类型")
        Column2.HeaderText = IIf(English, "Item", "项目")
        Column3.HeaderText = IIf(English, "Date", "日期")
        Column4.HeaderText = IIf(English, "Time", "时间")
        Column5.HeaderText = IIf(English, "Alarm No.", "报警编号")
        DataGridView1.Rows.Clear()
        For Each record As _EventRecord In EventRecord
            DataGridView1.Rows.Add(record.EventType, record.EventItem, record.EventDate, record.EventTime, record.AlarmNum)
        Next
    End Sub
End Class
