' Stand-in for a device: the USB HID adapter together with the EVSADEX module behind it. It is
' not the adapter's driver; it answers the program's Modbus RTU frames itself, so that the program
' runs on a machine without the module.
'
' The module's 65536 registers live in the text file module.txt beside the exe, one
' register=value a line in decimal; a register that has no line holds 0. The file is read for each
' request and written back after each write, so it always shows what the module holds.
Imports System.IO

Module USB_HID

    ' The reply to the last request, handed out by the next ReadReport.
    Private Reply() As Byte

    Private Function RegisterFile() As String
        Return Path.Combine(Application.StartupPath, "module.txt")
    End Function

    Private Function LoadRegisters() As UShort()
        Dim registers(65535) As UShort
        If File.Exists(RegisterFile()) Then
            For Each line As String In File.ReadAllLines(RegisterFile())
                Dim parts() As String = line.Split("="c)
                If parts.Length = 2 Then registers(CInt(parts(0))) = CUShort(parts(1))
            Next
        End If
        Return registers
    End Function

    Private Sub SaveRegisters(ByVal registers() As UShort)
        Dim lines As New List(Of String)
        For i As Integer = 0 To registers.Length - 1
            If registers(i) <> 0 Then lines.Add(i & "=" & registers(i))
        Next
        File.WriteAllLines(RegisterFile(), lines)
    End Sub

    ''' <summary>
    ''' Appends the Modbus CRC of the frame, low byte first, as Common.Calc_CRC computes it.
    ''' </summary>
    Private Sub AddCrc(ByVal frame As List(Of Byte))
        CRCH = 255
        CRCL = 255
        For Each b As Byte In frame
            Calc_CRC(b)
        Next
        frame.Add(CRCL)
        frame.Add(CRCH)
    End Sub

    ''' <summary>
    ''' Takes an 8-byte request and returns its length, or 0 when it is not one. A request with a
    ''' bad CRC, or of another function than 3, 5 or 6, is taken and gets no reply.
    ''' </summary>
    Public Function WriteReport(ByVal frame() As Byte) As Integer
        Reply = Nothing
        If frame Is Nothing OrElse frame.Length <> 8 Then Return 0
        Dim request As New List(Of Byte)(frame)
        request.RemoveRange(6, 2)
        AddCrc(request)
        If request(6) <> frame(6) Or request(7) <> frame(7) Then Return frame.Length

        Dim address As Integer = frame(2) * 256 + frame(3)
        Dim value As Integer = frame(4) * 256 + frame(5)
        Dim registers() As UShort = LoadRegisters()
        Select Case frame(1)
            Case 3
                Dim answer As New List(Of Byte) From {frame(0), 3, CByte(value * 2 And 255)}
                For i As Integer = address To address + value - 1
                    answer.Add(CByte(registers(i And 65535) >> 8))
                    answer.Add(CByte(registers(i And 65535) And 255))
                Next
                AddCrc(answer)
                Reply = answer.ToArray()
            Case 5, 6
                registers(address) = CUShort(value)
                SaveRegisters(registers)
                Reply = frame
        End Select
        Return frame.Length
    End Function

    ''' <summary>
    ''' Copies the reply into buffer and returns True, or returns False while there is none.
    ''' </summary>
    Public Function ReadReport(ByVal buffer() As Byte) As Boolean
        If Reply Is Nothing Then Return False
        Array.Copy(Reply, buffer, Math.Min(Reply.Length, buffer.Length))
        Reply = Nothing
        Return True
    End Function
End Module
