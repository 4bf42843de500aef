Imports Microsoft.Win32

''' <summary>Jobs 1-3 and 19: start, interface language, About and Exit.</summary>
Public Class StartTests

    ''' <summary>
    ''' The folder of the program's assembly, where the Languages subfolders are looked up.
    ''' </summary>
    Private Shared ReadOnly Here As String = Path.GetDirectoryName(GetType(frmTerminal).Assembly.Location)

    <Fact>
    Public Sub StartShowsEnglishTextsAndTheLanguageMenu()
        WithProgram(Sub(form)
            Assert.Equal("&Tools", form.MenuTools.Text)
            Assert.Equal("Interface &Language", form.MenuLanguage.Text)
            Assert.Equal("Receive and save file from MB", form.OpenLogFile.ToolTipText)
            Assert.Equal("Chat Off", form.Controls.OfType(Of StatusBar).Single().Panels(0).Text)
            Dim version As Version = Reflection.Assembly.GetEntryAssembly().GetName().Version
            ' The title uses the entry assembly's major and minor version, which under the test
            ' runner is the runner's.
            Assert.Equal(String.Format("WelriNex V{0}.{1}", version.Major, version.Minor), form.Text)
            ' Each language item carries its locale number in Tag; on a fresh start 1033 is
            ' expected checked.
            Dim english As MenuItem = form.MenuLanguage.MenuItems.Cast(Of MenuItem).Single(Function(m) CInt(m.Tag) = 1033)
            Assert.Equal("English", english.Text)
            Assert.True(english.Checked)
        End Sub)
    End Sub

    <Fact>
    Public Sub StartAppliesTheStoredPortSettings()
        UI.Run(Sub()
                   ' The registry is set up before StartProgram(False), because a fresh start
                   ' would delete these values.
                   Registry.CurrentUser.DeleteSubKeyTree("Software\MB-Comm", False)
                   Registry.SetValue("HKEY_CURRENT_USER\Software\MB-Comm\SerialPort", "Settings", "38400,e,7,2")
                   Registry.SetValue("HKEY_CURRENT_USER\Software\MB-Comm\SerialPort", "Handshaking", "2")
                   ' No error from earlier in the load is shown as a port settings error.
                   Dim seen As New List(Of String)
                   ' Queued before the start so that any message box shown during load is answered
                   ' and its text recorded; none is expected.
                   Dim answers As Answers = Answer(Message("OK", seen))
                   Dim form As frmTerminal = StartProgram(False)
                   answers.Done()
                   Try
                       Assert.Empty(seen)
                       ' "38400,e,7,2" is expected to give even parity, 7 data bits and two stop
                       ' bits, and Handshaking "2" is expected to give RequestToSend.
                       Assert.Equal(IO.Ports.Parity.Even, form.AxMSCom.Parity)
                       Assert.Equal(7, form.AxMSCom.DataBits)
                       Assert.Equal(IO.Ports.StopBits.Two, form.AxMSCom.StopBits)
                       Assert.Equal(IO.Ports.Handshake.RequestToSend, form.AxMSCom.Handshake)
                       Assert.Equal("38400,e,7,2", form.AxMSCom.Settings)
                   Finally
                       ' Closing in Finally keeps a failed assertion from leaving the window open
                       ' for the next test on the shared UI thread.
                       CloseProgram(form)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ChosenLanguageReloadsTheTextsAndIsStored()
        Dim folder As String = Path.Combine(Here, "Languages", "1031")
        Directory.CreateDirectory(folder)
        ' Each line is a number, a tab and a text: 0 gives the File menu "&Datei", and 1031 gives
        ' the item's own name "Deutsch".
        File.WriteAllText(Path.Combine(folder, "strings.txt"), "0" & vbTab & "&Datei" & vbLf & "1031" & vbTab & "Deutsch" & vbLf)
        Try
            WithProgram(Sub(form)
                Dim german As MenuItem = form.MenuLanguage.MenuItems.Cast(Of MenuItem).Single(Function(m) CInt(m.Tag) = 1031)
                german.PerformClick()
                Assert.Equal("Deutsch", german.Text)
                Assert.Equal("&Datei", form.mnuFile.Text)
                Assert.True(german.Checked)
                ' The choice is stored as InterfaceLanguage in the registry, which the second
                ' start reads since it keeps the settings.
                Assert.Equal(1031, Registry.GetValue("HKEY_CURRENT_USER\Software\MB-Comm", "InterfaceLanguage", 0))
            End Sub)
            ' The next start reads the stored choice.
            WithProgram(Sub(form) Assert.Equal("&Datei", form.mnuFile.Text), False)
        Finally
            ' The language folder is removed even if an assertion fails, so no later start offers
            ' it.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        WithProgram(Sub(form)
            Dim seen As New List(Of String)
            Dim answers As Answers = Answer(Message("OK", seen))
            form.mnuHelpAbout.PerformClick()
            Assert.True(answers.Done())
            ' My.Application.Info describes the entry assembly: the program, or here the test runner.
            Dim version As Version = Reflection.Assembly.GetEntryAssembly().GetName().Version
            ' StartsWith allows more text after the build number in the About box.
            Assert.StartsWith(String.Format("WelriNex Version {0}.{1} ({2})", version.Major, version.Minor, version.Build), seen.Single())
        End Sub)
    End Sub

    <Fact>
    Public Sub ExitWritesTheSettings()
        UI.Run(Sub()
                   Dim form As frmTerminal = StartProgram()
                   ' The port set here is expected in the settings file that Exit writes.
                   form.AxMSCom.PortName = "/dev/ttyS7"
                   form.mnuFileExit.PerformClick()
                   Assert.True(form.IsDisposed)
               End Sub)
        ' Read after Run returns; the line holds the port name and FileDir inside quotes.
        Assert.Equal("""1, 1, s1,/dev/ttyS7, " & Module1.FileDir & """", File.ReadAllText(Ini).Trim())
    End Sub

End Class
