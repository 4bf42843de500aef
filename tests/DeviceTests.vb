''' <summary>Jobs 5-9, 13, 17, 18 and 19 with the device stand-in on the line.</summary>
Public Class DeviceTests

    <Fact>
    Public Sub ConnectShowsModelVersionAndLanguage()
        Using device As New StandIn()
            ' WithDevice starts the window with fresh settings on the shared UI thread, connects
            ' through the PortSelect and frmCheck dialogs, and only then runs this body.
            WithDevice(device, Sub(form)
                Assert.EndsWith("Writer Plus Version 8.05, English U.S.", form.Settings.Text)
                Assert.Equal("MB Connected", form.Text0.Text)
                Assert.True(form.mnuMBDisconnect.Enabled)
                Assert.True(form.mnuSendText.Enabled)
                ' Saw pumps the UI thread for up to 15 seconds and matches the start of each
                ' logged line, so this checks for a line beginning "command: pcr".
                Assert.True(device.Saw("command: pcr"))
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectOverTheOldProtocol()
        Using device As New StandIn("-old", "-version", "2.51")
            WithDevice(device, Sub(form)
                ' Module1 is shared by every test on the one UI thread, so these flags show what
                ' this connect left behind.
                Assert.False(Module1.MBNewVersion)
                Assert.Equal("cs", Module1.MBPort)
                Assert.EndsWith("Option 2 Version 2.5, English Canada", form.Settings.Text)
                Assert.True(device.Saw("command: blit on"))
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DisconnectSendsTheOffCommandsAndClosesThePort()
        Using device As New StandIn()
            WithDevice(device, Sub(form)
                form.mnuMBDisconnect.PerformClick()
                Assert.True(device.Saw("command: pc s1 off"))
                Assert.True(device.Saw("command: nw off"))
                Assert.False(form.AxMSCom.IsOpen)
                Assert.False(Module1.MBOpen)
                Assert.True(form.mnuMBConnect.Enabled)
                Assert.False(form.mnuSendText.Enabled)
                Assert.Equal("MB Disconnected", form.Text0.Text)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EmbosserFollowsTheIndicator()
        Using device As New StandIn()
            WithDevice(device, Sub(form)
                ' Right after connect the embosser is expected off.
                Assert.True(Module1.embOff)
                ' ClickOn calls the protected OnClick through reflection; index 1 of the
                ' not-connected indicator turns the embosser on, and the connected one below turns
                ' it off.
                ClickOn(form.imgNotConnected(1))
                Assert.True(device.Saw("embosser: on"))
                Assert.False(Module1.embOff)
                Assert.Equal("Embosser On", form.Text1.Text)
                ClickOn(form.imgConnected(1))
                Assert.True(device.Saw("embosser: off"))
                Assert.True(Module1.embOff)
                Assert.True(form.mnuMimicConnect.Enabled)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ChatSendsTypedKeysAndShowsTheEcho()
        Using device As New StandIn()
            WithDevice(device, Sub(form)
                ' The chat menu toggles: this first click turns echo on, the second click below
                ' turns it off.
                form.mnuChatMode.PerformClick()
                Assert.True(device.Saw("echo: on"))
                Assert.False(form.txtTerm.ReadOnly)
                ' Press raises OnKeyPress with each character; the text is expected only as the
                ' device echoes it back, hence the WaitFor.
                Press(form.txtTerm, "h"c)
                Press(form.txtTerm, "i"c)
                Assert.True(WaitFor(Function() form.txtTerm.Text.Contains("hi")))
                form.mnuChatMode.PerformClick()
                Assert.True(device.Saw("echo: off"))
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MimicShowsTextTypedOnTheDevice()
        Using device As New StandIn()
            WithProgram(Sub(form)
                ' Echo as a device connection leaves it; mimic disconnect gives it back.
                Module1.Echo = True
                ' The answers must be queued before the click, because the click blocks in a modal
                ' dialog and the answering timer ticks inside that dialog's message loop.
                Dim answers As Answers = Answer(ChoosePort(device.Line))
                form.mnuMimicConnect.PerformClick()
                ' Done stops the timer and is True only when both the port choice and the
                ' confirmation were answered.
                Assert.True(answers.Done())
                Assert.True(Module1.mimicOn)
                Assert.EndsWith(" - " & device.Line, form.Settings.Text)
                device.Type("typed on the MB")
                Assert.True(WaitFor(Function() form.txtTerm.Text.Contains("typed on the MB")))
                ' The message box shown on mimic disconnect is answered with No.
                answers = Answer(Message("No"))
                form.mnuMimicDisconnect.PerformClick()
                Assert.True(answers.Done())
                Assert.False(Module1.mimicOn)
                Assert.False(form.AxMSCom.IsOpen)
                Assert.True(Module1.Echo)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MimicTestModeTypesOnlyWhatCame()
        Using device As New StandIn()
            WithProgram(Sub(form)
                ' With this language, mimic mode types what the MB sends as keys (TestVer 1).
                Module1.ValidLanguage = Languages.Arabic
                ' Finally puts ValidLanguage and TestVer back, since they outlive this test in the
                ' shared module.
                Try
                    Dim answers As Answers = Answer(ChoosePort(device.Line))
                    form.mnuMimicConnect.PerformClick()
                    Assert.True(answers.Done())
                    Assert.Equal(1, Module1.TestVer)
                    ' Clearing test2_str first means only what the device sends is collected; the
                    ' typed line arrives as "ab" ended by a CR.
                    Module1.test2_str = ""
                    device.Type("ab")
                    Assert.True(WaitFor(Function() Module1.test2_str.Contains(vbCr)))
                    Assert.Equal("ab" & vbCr, Module1.test2_str)
                Finally
                    Module1.ValidLanguage = 0
                    Module1.TestVer = 0
                End Try
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EmbossFileGoesOntoThePaper()
        Using device As New StandIn()
            Dim text As String = Path.Combine(device.Folder, "letter.txt")
            File.WriteAllText(text, "Dear reader," & vbCrLf & "this is embossed." & vbCrLf)
            WithDevice(device, Sub(form)
                ' FileName types the path into the file dialog's name box and presses its Open
                ' button.
                Dim answers As Answers = Answer(FileName(text))
                form.mnuEmbossFile.PerformClick()
                Assert.True(answers.Done())
                Assert.True(device.Saw("embosser: on"))
                ' The paper file may not exist until something is embossed, so existence is
                ' checked before it is read.
                Assert.True(WaitFor(Function() File.Exists(device.Paper) AndAlso File.ReadAllText(device.Paper).Contains("this is embossed.")))
                ' FileDir is expected to follow the folder of the chosen file.
                Assert.Equal(device.Folder, Module1.FileDir)
                Assert.True(form.mnuEmbossFile.Enabled)
            End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ExitWithTheDeviceConnectedDisconnectsIt()
        Using device As New StandIn()
            ' UI.Run is used without WithProgram's closing step because the Exit menu itself must
            ' close and dispose the window.
            UI.Run(Sub()
                       Dim form As frmTerminal = StartProgram()
                       Connect(form, device)
                       form.mnuFileExit.PerformClick()
                       Assert.True(form.IsDisposed)
                       Assert.True(device.Saw("command: pc s1 off"))
                       Assert.False(Module1.MBOpen)
                   End Sub)
        End Using
    End Sub

End Class
