Partial Module Define

    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim AlarmNum As String
    End Structure
    Public Const EventCount As UShort = 99
    ''' <summary>
    ''' ReadAlarmLog_Dis adds one grid row per element, in array order; a For Each over a Nothing
    ''' array throws.
    ''' </summary>
    Public EventRecord() As _EventRecord
End Module
