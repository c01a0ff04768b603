Imports System.IO

''' <summary>
''' Puts the logger stand-in (stubs/), on a fresh copy of the sample memory, on a pseudo-terminal
''' named like a USB serial port, for the length of one test. The tests run one at a time.
''' </summary>
Friend Class LoggerPort
    Implements IDisposable

    Public Const PortName As String = "/dev/ttyUSB9"
    Public Shared ReadOnly Stubs As String = FindStubs()
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly socat As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
        For Each file In Directory.GetFiles(Path.Combine(Stubs, "sample"))
            IO.File.Copy(file, Path.Combine(Folder, Path.GetFileName(file)))
        Next
        Dim standIn = Path.Combine(Stubs, "bin", "LoggerStandIn.exe")
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,raw,echo=0,link={PortName} ""EXEC:mono {standIn} {Folder}""") With {.UseShellExecute = False})
        Dialogs.PumpUntil(Function() IO.File.Exists(PortName), 10000)
        ' socat makes the port before it starts the stand-in, and the program waits only 200 ms
        ' for an answer: wait for the stand-in's answer to "a" ("$$", 14 settings bytes, "$$").
        Using probe As New Ports.SerialPort(PortName, 57600) With {.ReadTimeout = 10000}
            probe.Open()
            probe.Write("a")
            For count = 1 To 18
                probe.ReadByte()
            Next
        End Using
    End Sub

    ''' <summary>Writes one of the stand-in's memory files, which it reads at each command.</summary>
    Public Sub SetMemory(name As String, text As String)
        IO.File.WriteAllText(Path.Combine(Folder, name), text)
    End Sub

    Public Shared Function SampleRecords() As String()
        Return IO.File.ReadAllLines(Path.Combine(Stubs, "sample", "records.txt"))
    End Function

    Private Shared Function FindStubs() As String
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return Path.Combine(dir, "stubs")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
        IO.File.Delete(PortName)
        Directory.Delete(Folder, True)
    End Sub
End Class
