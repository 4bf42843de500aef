' Plain stand-in for the MB braille embosser and writer, which cannot be had here. It sits on the far
' end of a pseudo-terminal pair (made with socat) and answers the program the way the program's own
' parsers expect, from state that it keeps: the code character, version and option, language,
' embosser, echo and network switches, margins, and the files in its memory (a folder). Embossed
' text is appended to a paper file. Lines typed into its standard input are sent to the program as
' text typed on the device. What it receives and does is logged on standard output.
'
'   mono MBDevice.exe MEMORY-FOLDER [-line PATH] [-paper FILE] [-code N] [-version TEXT]
'                     [-language N] [-old]
'
' -line is the path that the program opens (default /tmp/mb-host); -code is the code character that
' answers "pc <port> on" (default 1; 0, 17 or 26 ask for double braces; 0x20 to 0x23 and 0x2A to
' 0x2F are the boot modes, for the software upgrade); -version is the "ver" answer, the version
' followed by the option digit (default 8.051), or for a user-only boot device (0x22, 0x2C) its
' version, serial number, hardware letter and language digit (default V305123 12345678 P 1);
' -old answers the old protocol. In boot mode the flashed image is kept in image.bin beside the
' memory folder, and "mr" sends it (or a blank one).
Module Device

    Private Const Capacity As Integer = 100000
    Private Memory As String
    Private Paper As String
    Private Line As String = "/tmp/mb-host"
    Private Code As Integer = 1
    Private Version As String = "8.051"
    Private Language As Integer = 1
    Private OldProtocol As Boolean
    Private Embosser, EchoOn, Network, PcOn As Boolean
    Private RightMargin As Integer = 40, LeftMargin As Integer = 0, Pitch As Integer = 20
    Private FormLength As Integer = 11, PageNumber As Integer = 1, Lines As Integer = 25, Top As Integer = 0, Grade As Integer = 2
    Private Output As Stream
    Private ReadOnly Writing As New Object
    Private Cancel As Boolean
    Private Storing As String
    Private Stored As MemoryStream
    Private PaperText As New StringBuilder ' embossed text not yet appended to the paper file
    Private Command As StringBuilder
    Private Braces As Integer
    ' Boot mode: the device's answers are single state bytes.
    Private Boot As Boolean
    Private Hardware As String = "P"
    Private Flashing As Integer = -1 ' bytes still to come of an image, -1 when none is coming
    Private FlashSum As Integer
    Private Expected As Integer ' the sum that "flash <length> <sum> <ext>" announced
    Private TestFile As Boolean ' the test-file transfer: bytes until a second of silence
    Private Image As New MemoryStream
    Private LastByte As Date

    Sub Main(ByVal args() As String)
        Dim i As Integer = 0
        Do While i < args.Length
            Select Case args(i)
                Case "-line" : i += 1 : Line = args(i)
                Case "-paper" : i += 1 : Paper = args(i)
                Case "-code" : i += 1 : Code = If(args(i).StartsWith("0x"), Convert.ToInt32(args(i).Substring(2), 16), CInt(args(i)))
                Case "-version" : i += 1 : Version = args(i)
                Case "-language" : i += 1 : Language = CInt(args(i))
                Case "-old" : OldProtocol = True
                Case Else : Memory = Path.GetFullPath(args(i))
            End Select
            i += 1
        Loop
        If Memory Is Nothing Then
            Console.Error.WriteLine("usage: MBDevice.exe MEMORY-FOLDER [-line PATH] [-paper FILE] [-code N] [-version TEXT] [-language N] [-old]")
            Environment.Exit(2)
        End If
        Directory.CreateDirectory(Memory)
        If Paper Is Nothing Then Paper = Path.Combine(Path.GetDirectoryName(Memory), "paper.txt")
        Boot = (Code >= &H20 And Code <= &H23) Or (Code >= &H2A And Code <= &H2F)
        If Boot And (Code = &H22 Or Code = &H2C) And Version = "8.051" Then Version = "V305123" & "12345678" & Hardware & "1"
        If Boot And Version.Length >= 17 Then Hardware = Version.Substring(15, 1)
        If Boot Then Image.Write(Enumerable.Repeat(CByte(&HFF), 256).ToArray(), 0, 256)

        ' Links left by an earlier run that was stopped would point at no terminal.
        File.Delete(Line)
        File.Delete(Line & ".device")
        Dim socat As Process = Process.Start(New ProcessStartInfo("socat", String.Format("pty,link={0},raw,echo=0 pty,link={0}.device,raw,echo=0", Line)) With {.UseShellExecute = False})
        Try
            Do Until File.Exists(Line) And File.Exists(Line & ".device")
                Thread.Sleep(50)
            Loop
            Output = New FileStream(Line & ".device", FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Dim input As New FileStream(Line & ".device", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            Log("line: " & Line)
            Log("memory: " & Memory)
            Log("paper: " & Paper)
            Dim reader As New Thread(Sub() Listen(input))
            reader.IsBackground = True
            reader.Start()
            If Boot Then
                Dim watch As New Thread(AddressOf WatchSilence)
                watch.IsBackground = True
                watch.Start()
            End If
            Do
                Dim typed As String = Console.ReadLine()
                If typed Is Nothing Then Exit Do
                Log("typed: " & typed)
                Send(typed & vbCr)
            Loop
        Finally
            If Not socat.HasExited Then socat.Kill()
            File.Delete(Line)
            File.Delete(Line & ".device")
        End Try
    End Sub

    Private Sub Log(ByVal text As String)
        SyncLock Writing
            Console.WriteLine(text)
            Console.Out.Flush()
        End SyncLock
    End Sub

    Private Sub Send(ByVal text As String)
        Dim bytes() As Byte = Encoding.GetEncoding(28591).GetBytes(text)
        SyncLock Writing
            Output.Write(bytes, 0, bytes.Length)
            Output.Flush()
        End SyncLock
    End Sub

    Private Sub Listen(ByVal input As Stream)
        Dim buffer(4095) As Byte
        Do
            Dim count As Integer
            Try
                count = input.Read(buffer, 0, buffer.Length)
            Catch ex As IOException
                Return ' the line is gone: the stand-in is stopping
            End Try
            If count <= 0 Then
                Thread.Sleep(20)
                Continue Do
            End If
            For i As Integer = 0 To count - 1
                Take(buffer(i))
            Next
            If Storing Is Nothing Then FlushPaper()
        Loop
    End Sub

    ''' <summary>One byte from the program: a brace opens or closes a command, anything else is data.</summary>
    Private Sub Take(ByVal b As Byte)
        Dim c As Char = ChrW(b)
        LastByte = Now
        If TestFile Then
            Image.WriteByte(b)
            Return
        End If
        If Flashing > 0 Then
            Image.WriteByte(b)
            FlashSum = (FlashSum + b) Mod 256
            Flashing -= 1
            If Flashing = 0 Then FlashDone()
            Return
        End If
        If Command Is Nothing Then
            If c = "{"c Then
                Command = New StringBuilder
            ElseIf c = "}"c And Braces > 0 Then
                Braces -= 1 ' the second brace of a double-brace command
            Else
                Data(c)
            End If
        ElseIf c = "{"c And Command.Length = 0 Then
            Braces = 1
        ElseIf c = "}"c Then
            Dim text As String = Command.ToString()
            Command = Nothing
            Log("command: " & text)
            ' The program reads a reply only once it waits for one: after "flash" it sets its
            ' flash state at the end of a 100 ms wait, so that answer comes later than the others.
            Thread.Sleep(If(text.Trim() = "flash", 500, 200))
            Execute(text)
        Else
            Command.Append(c)
        End If
    End Sub

    Private Sub Data(ByVal c As Char)
        If c = ChrW(3) Then Return ' the mimic probe
        If Stored IsNot Nothing Then
            Stored.WriteByte(CByte(AscW(c)))
            Return
        End If
        If Embosser Then PaperText.Append(c)
        If EchoOn Then Send(c)
    End Sub

    Private Sub FlushPaper()
        If PaperText.Length = 0 Then Return
        File.AppendAllText(Paper, PaperText.ToString(), Encoding.GetEncoding(28591))
        Log("embossed: " & PaperText.Length & " bytes")
        PaperText.Clear()
    End Sub

    Private Sub Execute(ByVal text As String)
        Dim words() As String = text.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If words.Length = 0 Then Return
        Dim verb As String = words(0).ToLowerInvariant()
        Dim last As String = words(words.Length - 1).ToLowerInvariant()
        Select Case verb
            Case "pc"
                If words.Length = 3 And last = "on" Then
                    PcOn = True
                    Flashing = -1
                    If Not OldProtocol Then Send("{PC" & ChrW(Code) & "}")
                ElseIf last = "off" Then
                    PcOn = False
                    EchoOn = False
                End If
            Case "pcr"
                If Not OldProtocol Then Send(Report())
            Case "ver"
                If Boot And Version.Length >= 17 Then
                    Send(Version.Substring(0, 15) & Hardware & Version.Substring(16))
                ElseIf OldProtocol Then
                    Send(If(Version.EndsWith("0"), "STANDARD", "OPTION 2") & " VERSION " & Version.Substring(0, Version.Length - 1) & vbCrLf & LanguageName() & vbCrLf)
                Else
                    Send(Version)
                End If
            Case "reportc"
                If OldProtocol Then Send(OldReport())
            Case "em"
                Embosser = last = "on"
                Log("embosser: " & If(Embosser, "on", "off"))
            Case "nw"
                Network = last = "on"
            Case "s1", "s2", "usb", "cs", "ss"
                EchoOn = last = "on"
                Log("echo: " & If(EchoOn, "on", "off"))
            Case "chat"
                EchoOn = Not EchoOn
                Log("echo: " & If(EchoOn, "on", "off"))
            Case "dir"
                Dim listing As New StringBuilder
                For Each f As String In Directory.GetFiles(Memory).OrderBy(Function(n) n)
                    listing.Append(Path.GetFileName(f).ToUpperInvariant() & " #" & BrailleDigits(CInt(New FileInfo(f).Length \ 1000 + 1)) & vbCrLf)
                Next
                Send(listing.ToString())
            Case "free"
                Send("MEMORY FREE #" & BrailleDigits(FreeBytes()))
            Case "pr"
                If words.Length > 1 Then
                    Dim name As String = Path.Combine(Memory, Path.GetFileName(words(1)))
                    Dim found As String = Directory.GetFiles(Memory).FirstOrDefault(Function(f) String.Equals(f, name, StringComparison.OrdinalIgnoreCase))
                    Cancel = False
                    Dim sender As New Thread(Sub() SendFile(found))
                    sender.IsBackground = True
                    sender.Start()
                End If
            Case "a"
                Cancel = True
            Case "begin"
                If words.Length > 1 Then
                    Storing = Path.GetFileName(words(1))
                    Stored = New MemoryStream
                End If
            Case "end"
                If Stored IsNot Nothing Then
                    File.WriteAllBytes(Path.Combine(Memory, Storing), Stored.ToArray())
                    Log("stored: " & Storing & " " & Stored.Length & " bytes")
                    Stored = Nothing
                    Storing = Nothing
                Else
                    FlushPaper()
                    Log("end of text")
                End If
            Case "sbd"
                Log("baud: " & last)
                Send("OK")
            Case "vch", "vch1"
                Change(verb, text.Trim().Substring(verb.Length).Trim())
            Case "flash"
                If words.Length = 4 Then
                    ' flash <length> <sum> <ext>: the image follows.
                    FlashSum = 0
                    Image = New MemoryStream
                    Flashing = CInt(words(1))
                    Expected = CInt(words(2))
                    Log("flash: " & Flashing & " bytes")
                    Send(ChrW(3))
                Else
                    Send(ChrW(2))
                    If Code = &H20 Or Code = &H23 Or Code = &H2A Or Code = &H2D Then
                        Image = New MemoryStream
                        TestFile = True
                    End If
                End If
            Case "foff"
                Flashing = -1
                TestFile = False
                Log("flash off")
            Case "mr"
                Send(Encoding.GetEncoding(28591).GetString(Image.ToArray()))
                Log("memory sent: " & Image.Length & " bytes")
        End Select
    End Sub

    ''' <summary>
    ''' vch NAME SERIAL H[lang]: the 7-character file name, the serial number, the hardware letter
    ''' and, on an MB25C (codes 0x2A to 0x2F), the language digit, all run together. Accepted (4)
    ''' with a serial number and a known letter, else refused (5); vch1 changes the model.
    ''' </summary>
    Private Sub Change(ByVal verb As String, ByVal rest As String)
        Dim mb25c As Boolean = Code > &H28
        Dim tail As Integer = If(mb25c, 2, 1)
        If rest.Length < 7 + tail Then
            Log(verb & ": refused")
            Send(ChrW(5))
            Return
        End If
        Dim letter As String = rest.Substring(rest.Length - tail, 1)
        Dim number As String = rest.Substring(7, rest.Length - 7 - tail)
        Log(verb & ": " & rest.Substring(0, 7) & " " & number & " " & letter & If(mb25c, " " & rest.Substring(rest.Length - 1), ""))
        If number = "" Or Not "FPWL".Contains(letter) Then
            Send(ChrW(5))
            Return
        End If
        If verb = "vch1" Then
            Hardware = letter
            Log("model: " & Hardware)
        End If
        Send(ChrW(4))
    End Sub

    Private Sub FlashDone()
        File.WriteAllBytes(Path.Combine(Path.GetDirectoryName(Memory), "image.bin"), Image.ToArray())
        Flashing = -1
        If FlashSum = Expected Then
            Log("flashed: " & Image.Length & " bytes, sum " & FlashSum)
            Send(ChrW(4))
        Else
            Log("flash sum wrong: " & FlashSum & " for " & Expected)
            Send(ChrW(7))
        End If
    End Sub

    ''' <summary>The test file ends with a second of silence; then the device answers 4.</summary>
    Private Sub WatchSilence()
        Do
            Thread.Sleep(100)
            If TestFile AndAlso Image.Length > 0 AndAlso Now - LastByte > TimeSpan.FromSeconds(1) Then
                TestFile = False
                File.WriteAllBytes(Path.Combine(Path.GetDirectoryName(Memory), "image.bin"), Image.ToArray())
                Log("test file: " & Image.Length & " bytes")
                Send(ChrW(4))
            End If
        Loop
    End Sub

    Private Sub SendFile(ByVal found As String)
        If found IsNot Nothing Then
            For Each b As Byte In File.ReadAllBytes(found)
                If Cancel Then
                    Log("cancelled")
                    Return
                End If
                Send(ChrW(b))
            Next
            Log("sent: " & Path.GetFileName(found))
        End If
        Send("{PC" & ChrW(&HFD) & "}")
    End Sub

    Private Function FreeBytes() As Integer
        Return Capacity - CInt(Directory.GetFiles(Memory).Sum(Function(f) New FileInfo(f).Length))
    End Function

    ''' <summary>Braille digits: A to I are 1 to 9, J is 0.</summary>
    Private Function BrailleDigits(ByVal value As Integer) As String
        Return New String(value.ToString().Select(Function(d) If(d = "0"c, "J"c, ChrW(AscW(d) - AscW("1"c) + AscW("A"c)))).ToArray())
    End Function

    ''' <summary>The new protocol's report: one line of fields in the order NVersionRout1 reads them.</summary>
    Private Function Report() As String
        Dim fields As New List(Of Integer) From {Code, RightMargin, LeftMargin, Pitch \ 5, FormLength, PageNumber, Lines, Top, Language}
        For channel As Integer = 0 To 3
            fields.AddRange({If(channel = 3, If(Embosser, 1, 0), If(channel = 0 And PcOn, 1, 0)), 0, 0})
        Next
        fields.AddRange({Grade + 1, Language + 1, 1, 1, 0})
        Return String.Join(", ", fields)
    End Function

    Private Function LanguageName() As String
        Return If(Language = 4, "FRANCAIS", If(Language = 6, "ITALIANO", "ENGLISH"))
    End Function

    ''' <summary>The old protocol's report, in the words RepAllCmd's old branch looks for.</summary>
    Private Function OldReport() As String
        Return "CODE NABCC" & vbCrLf & _
            "RIGHT MARGIN #" & BrailleDigits(RightMargin) & vbCrLf & _
            "LEFT MARGIN #" & BrailleDigits(LeftMargin) & vbCrLf & _
            "CHAR PITCH #" & BrailleDigits(Pitch) & vbCrLf & _
            "FORM LENGTH #" & BrailleDigits(FormLength) & vbCrLf & _
            "PAGE #" & BrailleDigits(PageNumber) & vbCrLf & _
            "LINE #" & BrailleDigits(Lines) & vbCrLf & _
            "ROUTING " & If(Embosser, "ON", "OFF") & vbCrLf & _
            "GRADE #" & BrailleDigits(Grade) & vbCrLf & _
            "LANGUAGE " & LanguageName() & vbCrLf
    End Function

End Module
