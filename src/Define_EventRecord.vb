Partial Module Define

    ''' <summary>
    ''' All fields are kept as text.
    ''' </summary>
    Public Structure _EventRecord
        Dim EventType As String
        Dim EventItem As String
        Dim EventDate As String
        Dim EventTime As String
        Dim AlarmNum As String
    End Structure
    Public Const EventCount As UShort = 99
    ''' <summary>
    ''' Stays Nothing until it is dimensioned.
    ''' </summary>
    Public EventRecord() As _EventRecord
End Module
