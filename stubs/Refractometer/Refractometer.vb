' Stand-in for the refractometer, a device that this machine lacks. It talks through its standard input
' and output, which stubs/refractometer.sh joins to a pty whose other end is the serial port that LanteLin
' opens. It answers each "*START" line with the next line of the readings file named by its argument
' (after the last line the first comes again) and each "*ZERO" line with "ZERO SET END".
Module Refractometer

    Sub Main(ByVal args() As String)
        Dim readings = System.IO.File.ReadAllLines(args(0)).Where(Function(line) line.Trim() <> "").ToArray()
        Dim nextReading As Integer = 0
        Dim command As String = Console.ReadLine()
        Do Until command Is Nothing
            Select Case command.Trim().ToUpperInvariant()
                Case "*START"
                    Answer(readings(nextReading Mod readings.Length))
                    nextReading += 1
                Case "*ZERO"
                    Answer("ZERO SET END")
            End Select
            command = Console.ReadLine()
        Loop
    End Sub

    Private Sub Answer(ByVal line As String)
        Console.Write(line & vbCrLf)
        Console.Out.Flush()
    End Sub

End Module
