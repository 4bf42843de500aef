''' <summary>Jobs 10, 11, 12 and 14: the device directory dialog and the file jobs that open it.</summary>
Public Class FileTests

    Private Shared Function Greeting(ByVal device As StandIn) As String
        Directory.CreateDirectory(device.Memory)
        File.WriteAllText(Path.Combine(device.Memory, "greeting.txt"), "HELLO FROM THE MB" & vbCrLf)
        Return "HELLO FROM THE MB" & vbCrLf
    End Function

    <Fact>
    Public Sub ReceiveSavesTheDeviceFile()
        Using device As New StandIn()
            Dim text As String = Greeting(device)
            Dim saved As String = Path.Combine(device.Folder, "received.txt")
            WithDevice(device, Sub(form)
                ' Two steps in order: Command1 on the directory view, then the save dialog given
                ' the saved path.
                Dim answers As Answers = Answer(OnForm(Of MBDirView)(Sub(d) d.Command1.PerformClick()), FileName(saved))
                form.mnuReceiveFile.PerformClick()
                Assert.True(answers.Done())
                ' The name is expected upper-cased although the file was written in lower case.
                Assert.Equal("GREETING.TXT", Module1.ReceiveFileName)
                Assert.True(device.Saw("sent: greeting.txt"))
            End Sub)
            ' This is checked after WithDevice has returned and the window is closed.
            Assert.Equal(text, File.ReadAllText(saved))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayShowsTheFileThenTheMenusComeBack()
        Using device As New StandIn()
            Greeting(device)
            WithDevice(device, Sub(form)
                ' Only the directory view is answered here; no save dialog is expected for
                ' display.
                Dim answers As Answers = Answer(OnForm(Of MBDirView)(Sub(d) d.Command1.PerformClick()))
                form.mnuDisplayFile.PerformClick()
                Assert.True(answers.Done())
                ' The display menu is expected disabled while the file is shown.
                Assert.False(form.mnuDisplayFile.Enabled)
                Assert.True(WaitFor(Function() form.txtTerm.Text.Contains("HELLO FROM THE MB")))
                ' Timer4 gives the menus back after five seconds of silence.
                Assert.True(WaitFor(Function() form.mnuDisplayFile.Enabled, 15))
                Assert.True(form.txtTerm.ReadOnly)
                Assert.Equal(0S, Module1.DisplayFile)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SendTextStoresItUnderTheTypedName()
        Using device As New StandIn()
            Dim note As String = Path.Combine(device.Folder, "note.txt")
            File.WriteAllText(note, "A NOTE FOR THE MB" & vbCrLf)
            WithDevice(device, Sub(form)
                ' The file dialog comes first, then the directory view, where "note" is typed as
                ' the name and Store pressed.
                Dim answers As Answers = Answer(FileName(note), OnForm(Of MBDirView)(Sub(d)
                                                                                         d.Text1.Text = "note"
                                                                                         d.cmdStore.PerformClick()
                                                                                     End Sub))
                form.mnuSendText.PerformClick()
                Assert.True(answers.Done())
                Assert.True(device.Saw("command: begin NOTE"))
                Assert.True(device.Saw("stored: NOTE"))
                Assert.True(form.mnuSendText.Enabled)
            End Sub)
            ' The note is expected in memory as NOTE, upper-cased and with no extension, its
            ' content unchanged.
            Assert.Equal("A NOTE FOR THE MB" & vbCrLf, File.ReadAllText(Path.Combine(device.Memory, "NOTE")))
        End Using
    End Sub

    <Fact>
    Public Sub SendTextToEmbossPutsItOnThePaper()
        Using device As New StandIn()
            Dim note As String = Path.Combine(device.Folder, "note.txt")
            File.WriteAllText(note, "EMBOSS THIS NOTE" & vbCrLf)
            WithDevice(device, Sub(form)
                ' The embosser is turned on first, so cmdEmboss below sends the text to paper.
                ClickOn(form.imgNotConnected(1))
                Assert.True(device.Saw("embosser: on"))
                Dim answers As Answers = Answer(FileName(note), OnForm(Of MBDirView)(Sub(d) d.cmdEmboss.PerformClick()))
                form.mnuSendText.PerformClick()
                Assert.True(answers.Done())
                Assert.True(device.Saw("end of text"))
                Assert.False(Module1.embOff)
            End Sub)
            ' The paper is read after the window has closed and the device has logged "end of
            ' text".
            Assert.Contains("EMBOSS THIS NOTE", File.ReadAllText(device.Paper))
        End Using
    End Sub

    <Fact>
    Public Sub MemoryManagementListsTheFilesAndTheFreeSpace()
        Using device As New StandIn()
            Greeting(device)
            ' A second file of 2500 bytes, so the list and the free space show two sizes.
            File.WriteAllText(Path.Combine(device.Memory, "long.brl"), New String("x"c, 2500))
            ' The dialog's list and free-space label are captured inside the step and asserted
            ' only after the run returns.
            Dim listed As New List(Of String)
            Dim free As String = Nothing
            WithDevice(device, Sub(form)
                Dim answers As Answers = Answer(OnForm(Of MBDirView)(Sub(d)
                                                                        listed.AddRange(d.List1.Items.Cast(Of String))
                                                                        free = d.Label2.Text
                                                                        d.Command2.PerformClick()
                                                                    End Sub))
                form.mnuMBMemory.PerformClick()
                Assert.True(answers.Done())
                Assert.Equal(0S, Module1.DirRet)
            End Sub)
            ' Names are padded to 20 columns; the test expects 19 bytes to show as 1 and 2500
            ' bytes as 3.
            Assert.Equal({"GREETING.TXT" & Space(8) & " 1", "LONG.BRL" & Space(12) & " 3"}, listed)
            ' 100000 - 19 - 2500 gives 97481, the greeting and long.brl taken from 100000.
            Assert.Equal((100000 - 19 - 2500).ToString(), free)
        End Using
    End Sub

    <Fact>
    Public Sub DirectoryAndFreeSpaceConversions()
        ' With MBOpen False nothing is sent, so DirCmd and FreeCmd parse TmpStr as set; DevInfo(9)
        ' = 0 chooses the reading that is not French.
        Module1.MBOpen = False
        Module1.DevInfo(9) = 0
        Module1.TmpStr = "GREETING.TXT #B" & vbCrLf & "ABC 12" & vbCrLf & vbCrLf
        ' The blank line at the end is not counted: DirLen is expected to be 2.
        Module1.DirCmd()
        ' DoDir is cleared after each DirCmd so the shared module is left with it off.
        Module1.DoDir = False
        Assert.Equal(2S, Module1.DirLen)
        Assert.Equal("GREETING.TXT" & Space(8) & " 2", Module1.DirTxt(0))
        Assert.Equal("ABC " & Space(16) & "12", Module1.DirTxt(1))
        Module1.TmpStr = "MEMORY FREE #IIIIE"
        Module1.FreeCmd()
        Assert.Equal("99995", Module1.DirFree)

        ' French ranges: a comma marks the number, and its digits are other signs.
        Module1.DevInfo(9) = 3
        Module1.TmpStr = "ABC ,*<" & vbCrLf
        Module1.DirCmd()
        Module1.DoDir = False
        Assert.Equal("ABC" & Space(17) & " 12", Module1.DirTxt(0))
        Module1.TmpStr = "OCTETS LIBRES ,*<%#"
        Module1.FreeCmd()
        Assert.Equal("1230", Module1.DirFree)
        ' DevInfo(9) goes back to 0 so later tests do not read French ranges.
        Module1.DevInfo(9) = 0
    End Sub

    <Fact>
    Public Sub MimicReceiveSavesWhatIsTypedOnTheDevice()
        Using device As New StandIn()
            Dim saved As String = Path.Combine(device.Folder, "mimic.txt")
            ' The message step is built here and called inside the step below, so the device types
            ' only once the OK box was really pressed; on any other form it returns False and the
            ' step stays pending.
            Dim startSending As Func(Of Form, Boolean) = Message("OK")
            WithProgram(Sub(form)
                Dim answers As Answers = Answer(ChoosePort(device.Line))
                form.mnuMimicConnect.PerformClick()
                Assert.True(answers.Done())
                ' Once the user is told to start sending on the device, the device sends.
                answers = Answer(FileName(saved), Function(f)
                                                      If Not startSending(f) Then Return False
                                                      device.Type("sent from the mimic")
                                                      Return True
                                                  End Function)
                form.mnuReceiveFile.PerformClick()
                Assert.True(answers.Done())
            End Sub)
            ' The mimic's bytes are saved as they came, with the CR that ended the typed line.
            Assert.Equal("sent from the mimic" & vbCr, File.ReadAllText(saved))
        End Using
    End Sub

End Class
