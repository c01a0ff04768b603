''' <summary>
''' A stand-in for the water-quality data logger, which is a device: it is not the logger's
''' firmware, only a plain program that answers the serial commands the program sends, as
''' shared/NOTES.md sets them out. It reads the program's bytes on stdin and answers on stdout;
''' socat puts it on a pseudo-terminal named like a USB serial port.
'''
''' Its memory is a folder named on the command line, so what one connection changes the next one
''' reads: records.txt (one record a line, 321 characters), settings.txt (the 14 settings bytes as
''' numbers), serial.txt (the nine serial digits) and battery.txt (the battery reading, 0-65535).
''' </summary>
Module LoggerStandIn

    Private folder As String
    Private ReadOnly input As Stream = Console.OpenStandardInput()
    Private ReadOnly output As Stream = Console.OpenStandardOutput()

    Sub Main(ByVal args() As String)
        folder = args(0)
        Do
            Dim command = input.ReadByte()
            If command < 0 Then Exit Do
            Select Case ChrW(command)
                Case "l"c
                    Upload()
                Case "a"c
                    Send("$$", Settings(), "$$")
                Case "b"c
                    Send("$$")
                    Dim received(13) As Byte
                    For index = 0 To 13
                        received(index) = CByte(input.ReadByte())
                    Next
                    ' A logger with probe cleaning adds 15 to the sensor code it reports: that is
                    ' its hardware, which the program does not send.
                    If Settings()(8) > 14 Then received(8) = CByte(received(8) Mod 15 + 15)
                    File.WriteAllText(MemoryFile("settings.txt"), String.Join(" ", received) & vbLf)
                    Send("$$", Settings(), "$$")
                Case "c"c
                    File.WriteAllText(MemoryFile("records.txt"), "")
                    Send("$$")
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' "$$", the record count in five digits, the battery reading (msb, lsb), the serial number
    ''' as nine raw values 0-9, then each record and "$$"; with no records, neither follows.
    ''' </summary>
    Private Sub Upload()
        Dim records = Array.FindAll(File.ReadAllLines(MemoryFile("records.txt")), Function(line) line <> "")
        Dim battery = CInt(File.ReadAllText(MemoryFile("battery.txt")))
        Dim serial = File.ReadAllText(MemoryFile("serial.txt")).Trim()
        Dim header As New List(Of Byte)(Text.Encoding.ASCII.GetBytes(Format(records.Length, "00000")))
        header.Add(CByte(battery \ 256))
        header.Add(CByte(battery Mod 256))
        For Each digit In serial
            header.Add(CByte(Val(digit)))
        Next
        Send("$$", header.ToArray())
        If records.Length = 0 Then Exit Sub
        Send(String.Join("", records), "$$")
    End Sub

    Private Function Settings() As Byte()
        Dim numbers = File.ReadAllText(MemoryFile("settings.txt")).Split({" "c, vbTab(0), vbCr(0), vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
        Return Array.ConvertAll(numbers, Function(number) CByte(number))
    End Function

    Private Function MemoryFile(ByVal name As String) As String
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>Writes each part, text as ASCII or bytes as they are, and flushes.</summary>
    Private Sub Send(ByVal ParamArray parts() As Object)
        For Each part In parts
            Dim bytes = If(TypeOf part Is String, Text.Encoding.ASCII.GetBytes(CStr(part)), CType(part, Byte()))
            output.Write(bytes, 0, bytes.Length)
        Next
        output.Flush()
    End Sub

End Module
