Imports System.Reflection

''' <summary>Jobs 15 and 16, and job 10's boot-mode form: the device in boot mode.</summary>
Public Class UpgradeTests

    ''' <summary>
    ''' The image every well-formed test file carries. It is 33 ASCII bytes, which WriteHex splits
    ''' into a 16-byte record and a 17-byte record. The upgrade tests compare it byte for byte with
    ''' image.bin.
    ''' </summary>
    Private Shared ReadOnly Data() As Byte = Text.Encoding.ASCII.GetBytes("MB SOFTWARE 8.06 IMAGE 0123456789")

    ''' <summary>One Intel HEX record: count, address, type, data and the checksum that makes their sum 0.</summary>
    Private Shared Function Record(ByVal address As Integer, ByVal type As Integer, ByVal data() As Byte) As String
        ' The first four bytes are the byte count, the address as high and low byte, and the
        ' record type. CByte throws if the address is above 65535 or the data is longer than 255
        ' bytes, so callers must stay within those limits.
        Dim bytes As New List(Of Byte) From {CByte(data.Length), CByte(address >> 8), CByte(address And 255), CByte(type)}
        bytes.AddRange(data)
        ' Mod binds tighter than subtraction, so this is 256 minus the sum's low byte, and the
        ' outer Mod turns 256 into 0. For Record(0, 1, {}) the sum is 1 and the checksum 255,
        ' giving ":00000001FF". For Record(0, 0, {&H41}) the sum is 66 and the checksum 190.
        bytes.Add(CByte((256 - bytes.Sum(Function(b) CInt(b)) Mod 256) Mod 256))
        ' Each byte becomes two upper-case hex digits after the colon. CRLF ends the line, so
        ' records join by plain concatenation.
        Return ":" & String.Concat(bytes.Select(Function(b) b.ToString("X2"))) & vbCrLf
    End Function

    Private Shared Function WriteHex(ByVal folder As String, ByVal name As String) As String
        Dim hex As String = Path.Combine(folder, name)
        ' Bytes 0 to 15 go at address 0 and bytes 16 to 32 at address 16, followed by the type 1
        ' end record. Read back, these give Data with no gap.
        File.WriteAllText(hex, Record(0, 0, Data.Take(16).ToArray()) & Record(16, 0, Data.Skip(16).ToArray()) & Record(0, 1, {}))
        Return hex
    End Function

    ''' <summary>
    ''' Reads image.bin from the StandIn's folder. The tests expect it to hold the bytes the MB was
    ''' sent for flashing, and to be absent when nothing was flashed.
    ''' </summary>
    Private Shared Function Flashed(ByVal device As StandIn) As Byte()
        Return File.ReadAllBytes(Path.Combine(device.Folder, "image.bin"))
    End Function

    <Fact>
    Public Sub UpgradeSendsTheConvertedImage()
        ' With these arguments the program connects in boot mode, as the first two asserts inside
        ' the form check.
        Using device As New StandIn("-code", "0x21")
            Dim hex As String = WriteHex(device.Folder, "mb80600.hex")
            Dim seen As New List(Of String)
            WithDevice(device, Sub(form)
                Assert.True(Module1.BootVersion)
                Assert.Equal("MB in boot mode", form.Settings.Text)
                ' The PagingSet answer types the serial number and picks the first flow option.
                ' The file dialog gets the hex path, and the final message box is answered OK with
                ' its text kept in seen.
                Dim answers As Answers = Answer(OnForm(Of PagingSet)(Sub(p)
                                                                        p.Text3.Text = "12345678"
                                                                        p.optFlow1.Checked = True
                                                                        p.Command1.PerformClick()
                                                                    End Sub), FileName(hex), Message("OK", seen))
                form.mnuUpgradeMB.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            ' The vch line carries the upper-cased file name without its extension, the serial
            ' typed into PagingSet and the letter P.
            Assert.True(device.Saw("vch: MB80600 12345678 P"))
            ' Data is 33 bytes long, so the expected line reads "flashed: 33 bytes".
            Assert.True(device.Saw("flashed: " & Data.Length & " bytes"))
            Assert.Equal(Data, Flashed(device))
            Assert.Equal("The MB software has been upgraded.", seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeEndsWhenTheFileCannotBeConverted()
        Using device As New StandIn("-code", "0x21")
            ' A record whose bytes do not sum to 0: the conversion fails while the program waits
            ' for the MB's answer to flash.
            Dim hex As String = Path.Combine(device.Folder, "mb80600.hex")
            ' The replacement raises the record's type byte from 0 to 1 while the checksum stays
            ' 190, so the bytes sum to 1.
            File.WriteAllText(hex, Record(0, 0, {&H41}).Replace(":01000000", ":01000001") & Record(0, 1, {}))
            WithDevice(device, Sub(form)
                Dim answers As Answers = Answer(OnForm(Of PagingSet)(Sub(p)
                                                                        p.Text3.Text = "12345678"
                                                                        p.Command1.PerformClick()
                                                                    End Sub), FileName(hex))
                form.mnuUpgradeMB.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            ' The failed conversion must leave no image.bin behind.
            Assert.False(File.Exists(Path.Combine(device.Folder, "image.bin")))
        End Using
    End Sub

    <Fact>
    Public Sub UserOnlyModelChangeSendsVch1()
        ' Here the serial and model letter come from the device at connect, as the first two
        ' asserts show. The upgrade then follows the model-change path chosen by optFlow2, with no
        ' file dialog.
        Using device As New StandIn("-code", "0x2C")
            Dim seen As New List(Of String)
            Dim question As String = Nothing
            WithDevice(device, Sub(form)
                Assert.Equal("12345678", Module1.SerialOld)
                Assert.Equal("P", Module1.HVersion)
                Dim answers As Answers = Answer(OnForm(Of frmUpdate)(Sub(u)
                                                                        u.optFlow2.Checked = True
                                                                        u.Command1.PerformClick()
                                                                    End Sub),
                                                OnForm(Of frmModel)(Sub(m)
                                                                        ' The question text is kept so it can be checked
                                                                        ' after the form has closed.
                                                                        question = m.Label1.Text
                                                                        m.Command1.PerformClick()
                                                                    End Sub),
                                                OnForm(Of SelLanguage)(Sub(l) l.Command1.PerformClick()),
                                                Message("OK", seen))
                form.mnuUpgradeMB.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            Assert.True(device.Saw("vch1: V305123 12345678 W 1"))
            Assert.True(device.Saw("model: W"))
            ' With HVersion P, the question names Writer Plus as the current model. The W in the
            ' vch1 and model lines is the Writer it changes to.
            Assert.Equal("Change the model from Writer Plus to Writer?", question)
            Assert.Equal("The model has been changed. Switch the MB off and on, then connect again.", seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub UserOnlyUpgradeConfirmedInLineSpace()
        ' The -version value splits into V305123, serial 12345678, model letter L and a trailing
        ' 1. The vch line below reuses the serial and L with the file's name, V309999.
        Using device As New StandIn("-code", "0x22", "-version", "V30512312345678L1")
            Dim hex As String = WriteHex(device.Folder, "v309999.hex")
            Dim seen As New List(Of String)
            WithDevice(device, Sub(form)
                ' Only lineSpace is answered before the file dialog, unlike the PagingSet path in
                ' boot mode.
                Dim answers As Answers = Answer(OnForm(Of lineSpace)(Sub(l) l.Command1.PerformClick()), FileName(hex), Message("OK", seen))
                form.mnuUpgradeMB.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            Assert.True(device.Saw("vch: V309999 12345678 L"))
            Assert.Equal(Data, Flashed(device))
            Assert.Equal("The MB software has been upgraded.", seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeEndsWhenTheMBFallsSilent()
        ' The hex file gets a folder of its own because the StandIn is disposed partway through.
        ' Finally deletes the folder whatever the outcome.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "hex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim hex As String = WriteHex(folder, "v309999.hex")
        Dim device As New StandIn("-code", "0x22", "-version", "V30512312345678L1")
        Dim seen As New List(Of String)
        Try
            ' UI.Run with StartProgram, Connect and CloseProgram replaces WithDevice, so the
            ' program is closed here, after the line has gone dead.
            UI.Run(Sub()
                       Dim form As frmTerminal = StartProgram()
                       Connect(form, device)
                       ' The MB is switched off before the version check is sent. The port's own
                       ' errors for the dead line, up to the program's closing, are answered too.
                       Dim answers As Answers = Answer({OnForm(Of lineSpace)(Sub(l)
                                                                                device.Dispose()
                                                                                l.Command1.PerformClick()
                                                                            End Sub), FileName(hex)}.Concat(Enumerable.Repeat(Message("OK", seen), 12)).ToArray())
                       form.mnuUpgradeMB.PerformClick()
                       CloseProgram(form)
                       answers.Done()
                   End Sub)
            ' seen may also hold the port's error messages, so the test only requires one message
            ' starting "The upgrade failed.".
            Assert.Contains(seen, Function(m) m.StartsWith("The upgrade failed."))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub TestFileIsSentWhole()
        Using device As New StandIn("-code", "0x20")
            Dim sfx As String = Path.Combine(device.Folder, "check.sfx")
            ' The 15 header bytes and 300 filler bytes make a 315-byte file. Without the fifteenth
            ' byte, X, 314 bytes are sent.
            File.WriteAllBytes(sfx, Text.Encoding.ASCII.GetBytes("HEADER123ABCDEX" & New String("t"c, 300)))
            Dim seen As New List(Of String)
            WithDevice(device, Sub(form)
                ' With code 0x20 the program connects with TestVer 1. The file dialog is then the
                ' only form the upgrade opens before its final message.
                Assert.Equal(1, Module1.TestVer)
                Dim answers As Answers = Answer(FileName(sfx), Message("OK", seen))
                form.mnuUpgradeMB.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            ' The fifteenth byte is read past and not sent.
            Assert.True(device.Saw("test file: 314 bytes"))
            Assert.Equal("HEADER123ABCDE" & New String("t"c, 300), Text.Encoding.ASCII.GetString(Flashed(device)))
            Assert.Equal("The MB software has been upgraded.", seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub PortSettingsChangeTheRateAndTheBuffer()
        Using device As New StandIn("-code", "0x21")
            WithDevice(device, Sub(form)
                Assert.True(form.mnuPortSettings.Visible)
                form.mnuPortSettings.PerformClick()
                ' The settings dialog is still open after the menu click and is found among the
                ' open forms. Single fails if there is none or more than one.
                Dim settings As frmPortProperty = Application.OpenForms.OfType(Of frmPortProperty).Single()
                settings.Combo1.Text = "38400"
                settings.Text1.Text = "256"
                settings.Command1.PerformClick()
                Assert.True(device.Saw("baud: 38400"))
                Assert.Equal(38400, form.AxMSCom.BaudRate)
                ' BufferSize is compared as a Short, hence the 256S literal.
                Assert.Equal(256S, Module1.BufferSize)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub BootModeReceiveSavesTheMemory()
        Using device As New StandIn("-code", "0x21")
            Dim saved As String = Path.Combine(device.Folder, "memory.bin")
            WithDevice(device, Sub(form)
                Assert.True(form.mnuReceiveFile.Enabled)
                Dim answers As Answers = Answer(FileName(saved))
                form.mnuReceiveFile.PerformClick()
                Assert.True(answers.Done())
                Assert.True(device.Saw("memory sent: 256 bytes"))
            End Sub)
            ' Each of the 256 saved bytes is FF, matching the count the StandIn reported.
            Assert.Equal(Enumerable.Repeat(CByte(&HFF), 256).ToArray(), File.ReadAllBytes(saved))
        End Using
    End Sub

    ''' <summary>
    ''' Finds a non-public instance method by its name and the run-time types of args, then calls it
    ''' on form. Each argument must not be Nothing, since GetType on Nothing throws. If no parameter
    ''' list matches those types, GetMethod returns Nothing and the Invoke call fails.
    ''' </summary>
    Private Shared Function CallHidden(ByVal form As frmTerminal, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return GetType(frmTerminal).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(form, args)
    End Function

    <Fact>
    Public Sub HexToBinRules()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "hex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            WithProgram(Sub(form)
                Dim hex As String = Path.Combine(folder, "in.hex")
                Dim bin As String = Path.Combine(folder, "out.bin")
                ' HexToBin sets the private field flash_cmd. Reading it after each call checks the
                ' command built from the image.
                Dim flashCmd As FieldInfo = GetType(frmTerminal).GetField("flash_cmd", BindingFlags.Instance Or BindingFlags.NonPublic)

                ' A gap between records is padded with FF, and counts as FF in the sum.
                File.WriteAllText(hex, Record(0, 0, {&H41, &H42}) & Record(4, 0, {&H43}) & Record(0, 1, {}))
                File.WriteAllBytes(bin, {})
                Assert.True(CBool(CallHidden(form, "HexToBin", hex, bin)))
                ' The records cover addresses 0 to 1 and 4, so bytes 2 and 3 are FF and the image
                ' is 5 bytes long.
                Assert.Equal(New Byte() {&H41, &H42, &HFF, &HFF, &H43}, File.ReadAllBytes(bin))
                ' The fields are the length 5, the sum 65+66+255+255+67 = 708 taken mod 256, which
                ' is 196, and the upper-address field 0.
                Assert.Equal(" 5 196 0", flashCmd.GetValue(form))

                ' A type 4 record sets the upper address of the records after it.
                File.WriteAllText(hex, Record(0, 4, {0, 1}) & Record(2, 0, {&H44}) & Record(0, 1, {}))
                File.WriteAllBytes(bin, {})
                Assert.True(CBool(CallHidden(form, "HexToBin", hex, bin)))
                Dim image() As Byte = File.ReadAllBytes(bin)
                ' Upper address 1 places the record at 0x10000 + 2. Its one byte lands at 0x10002,
                ' and the image, starting at 0, is 0x10003 bytes long.
                Assert.Equal(&H10003, image.Length)
                Assert.Equal(CByte(&H44), image(&H10002))

                ' An upper address of 16 or more keeps its low digit; the rest, 0x18 \ 16, is the
                ' flash command's last field.
                File.WriteAllText(hex, Record(0, 4, {0, &H18}) & Record(2, 0, {&H44}) & Record(0, 1, {}))
                File.WriteAllBytes(bin, {})
                Assert.True(CBool(CallHidden(form, "HexToBin", hex, bin)))
                ' 0x18 keeps its low digit 8, so the record sits at 0x80000 + 2 and the image is
                ' 0x80003 bytes long.
                Assert.Equal(&H80003, New FileInfo(bin).Length)
                Assert.EndsWith(" 1", CStr(flashCmd.GetValue(form)))

                ' A record whose bytes do not sum to 0 stops the conversion.
                File.WriteAllText(hex, Record(0, 0, {&H41}).Replace(":01000000", ":01000001") & Record(0, 1, {}))
                File.WriteAllBytes(bin, {})
                Assert.False(CBool(CallHidden(form, "HexToBin", hex, bin)))
            End Sub)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub VersionConflictAsksOnlyForTheSameOrAnOlderVersion()
        WithProgram(Sub(form)
            ' VersionOld holds the MB's version. Each case below sets the file's version in
            ' SendFileName and answers any question ver_conflit asks.
            Module1.VersionOld = "V305123"
            Dim seen As New List(Of String)

            Module1.SendFileName = "V305123"
            Dim answers As Answers = Answer(Message("No", seen))
            ' With the same version, the question is answered No and ver_conflit returns True.
            Assert.True(CBool(CallHidden(form, "ver_conflit")))
            Assert.True(answers.Done())

            Module1.SendFileName = "V304000"
            answers = Answer(Message("Yes", seen))
            ' An older file version raises the second question. Answered Yes, ver_conflit returns
            ' False.
            Assert.False(CBool(CallHidden(form, "ver_conflit")))
            Assert.True(answers.Done())
            Assert.Equal({"The MB already has this version. Install it again?", "The file holds an older version than the MB has. Install it anyway?"}, seen)

            Module1.SendFileName = "V309999"
            ' A newer version returns False without asking, so seen still holds only the two
            ' earlier questions.
            Assert.False(CBool(CallHidden(form, "ver_conflit")))
            Assert.Equal(2, seen.Count)
        End Sub)
    End Sub

End Class
