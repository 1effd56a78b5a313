' Stand-in for the CT2000 timing device (a device: not rebuilt, only its lines). It makes a pseudo-terminal
' pair with socat, links one end as the serial port given (/dev/ttyUSB<n>, where the program's port list
' finds it) and writes the device's lines to the other end: for each channel and time, a channel line
' STX "X1C  nn" CR, then a time line STX "X1G" count(4) + 3 spaces + the time (8 characters) CR.
'   mono CT2000.exe /dev/ttyUSB0 [channel time]...
' Once "ready" is printed, an empty input line sends the pairs given on the command line, and a line
' "channel time" sends that pair. The end of input stops it and removes the port.
Module CT2000
    ReadOnly counts As New Dictionary(Of Integer, Integer)

    Function Main(args As String()) As Integer
        Dim link As String = args(0)
        Dim socat As New Process With {.StartInfo = New ProcessStartInfo("socat", "-d -d pty,raw,echo=0,link=" & link & " pty,raw,echo=0") With {
            .UseShellExecute = False, .RedirectStandardError = True}}
        socat.Start()
        ' socat names each pty it makes ("... PTY is /dev/pts/3"): the second is this end.
        Dim ptys As New List(Of String)
        Do
            Dim line As String = socat.StandardError.ReadLine()
            If line Is Nothing Then Return 1
            Dim at As Integer = line.IndexOf("PTY is ")
            If at >= 0 Then ptys.Add(line.Substring(at + 7).Trim())
            If line.Contains("starting data transfer loop") Then Exit Do
        Loop
        Dim drain As New Threading.Thread(Sub() socat.StandardError.ReadToEnd()) With {.IsBackground = True}
        drain.Start()
        Using port As New FileStream(ptys(1), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Console.WriteLine("CT2000 ready on " & link)
            Do
                Dim line As String = Console.ReadLine()
                If line Is Nothing Then Exit Do
                Dim pairs As String() = If(line.Trim() = "", args.Skip(1).ToArray(), line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
                For i As Integer = 0 To pairs.Length - 2 Step 2
                    Send(port, Integer.Parse(pairs(i)), pairs(i + 1))
                Next
            Loop
        End Using
        Process.Start("kill", socat.Id.ToString()).WaitForExit()
        socat.WaitForExit()
        Return 0
    End Function

    Sub Send(port As Stream, channel As Integer, time As String)
        Dim count As Integer = 0
        counts.TryGetValue(channel, count)
        counts(channel) = count + 1
        Dim lines As String = ChrW(2) & "X1C  " & channel.ToString("00") & vbCr &
            ChrW(2) & "X1G" & (count + 1).ToString("0000") & "   " & time.PadLeft(8) & vbCr
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(lines)
        port.Write(bytes, 0, bytes.Length)
        port.Flush()
        Console.WriteLine("CH" & channel.ToString("00") & " " & time)
    End Sub
End Module
