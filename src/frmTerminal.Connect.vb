' Handles the terminal form's menu commands for the device: sending a chosen file to the embosser
' over the serial control, finding and connecting to the device, and opening help and about boxes.
' Connecting starts in mnuMBConnect_Click, which goes through two confirmation dialogs and then
' calls devConnection. devConnection tries up to four port names in turn through devDetective,
' which opens the port, sends the port-on command and parses the reply to set the command
' delimiters and boot flags. The connect handler then reads those shared flags (MBOk, BootVersion,
' MBNewVersion, TestVer) to decide which menus and toolbar buttons appear. Embossing reads
' StartCmd, EndCmd, MBPort and ValidPort, which the connect path sets.
#Region "Imports"

Option Strict Off
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.Compatibility

#End Region

Partial Friend Class frmTerminal
#Region "Declarations"
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these menu items' events.
    ''' </summary>
    Public WithEvents mnuMBConnect As System.Windows.Forms.MenuItem
    Public WithEvents mnuMBDisconnect As System.Windows.Forms.MenuItem
    Public WithEvents mnuMimicConnect As System.Windows.Forms.MenuItem
    Public WithEvents mnuMimicDisconnect As System.Windows.Forms.MenuItem
    Public WithEvents mnuMBMemory As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpTopics As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Panel 0 of this status bar gets the connected text after a successful connect.
    ''' </summary>
    Protected WithEvents sbrStatus As System.Windows.Forms.StatusBar

#End Region

#Region "Mimic Braille Embosser to be attached"


    ''' <summary>
    ''' Opening this menu runs the full emboss action, the same as clicking it; the other Popup
    ''' handlers here follow the same pattern.
    ''' </summary>
    Public Sub mnuEmbossFile_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEmbossFile.Popup
        mnuEmbossFile_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuEmbossFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEmbossFile.Click
        ' With On Error Resume Next nothing throws. Err.Number is checked only after the directory
        ' probe, the file open and each port write; other failing calls pass silently.
        On Error Resume Next

        OpenLog.Title = LoadString(114)
        OpenLog.Filter = "Text File(*.TXT)|*.txt|Braille File(*.BRL)|*.brl|Braille Music File(*.BMF)|*.bmf|Braille Graphic File(*.BRG)|*.brg|Duxbury Braille File(*.BRF)|*.brf"
        OpenLog.FilterIndex = 1
        OpenLog.InitialDirectory = FileDir
        ' Repeats the open dialog until Dir finds the chosen file. Dir gives an empty name for a
        ' missing file, so ret = 0 shows the not-found message and asks again. Cancel leaves
        ' before any state changes.
        Do
            OpenLog.FileName = vbNullString
            If OpenLog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            Temp = OpenLog.FileName
            ret = Len(Dir(Temp))
            If Err.Number <> 0 Then
                MsgBox(ErrorToString(), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If ret = 0 Then MsgBox(Temp + LoadString(118), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Loop Until ret <> 0

        Dim I, TxtSize As Integer
        Dim Chunk As String
        Dim pos As Integer
        Dim N As Short
        Dim Ready As Boolean
        Dim ch As String

        ' Walks back to the last separator so FileDir keeps the folder without its trailing
        ' separator. Example: "C:\DOCS\A.TXT" gives pos = 8 and FileDir = "C:\DOCS".
        pos = Len(Temp)
        Do While (pos > 0)
            ch = Mid(Temp, pos, 1)
            If ch = "\" Or ch = "/" Then
                Exit Do
            End If
            pos = pos - 1
        Loop
        FileDir = Strings.Left(Temp, pos - 1)

        ' FreeFile gives an unused file number, which is kept in the shared hSend and reset to 0
        ' once the file is closed.
        hSend = FreeFile()
        FileOpen(hSend, Temp, OpenMode.Binary, OpenAccess.Read)
        If Err.Number <> 0 Then
            MsgBox(ErrorToString(), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Disables the emboss menu and button so a second send cannot start while this one runs;
        ' both are re-enabled at the end.
        mnuEmbossFile.Enabled = False
        tbrToolbar.Buttons("EmbossFile").Enabled = False
        ' If the embosser is marked off, the not-connected image's click handler is run as if the
        ' user had clicked it, before any data is sent.
        If embOff Then imgNotConnected_Click(imgNotConnected.Item(1), New System.EventArgs())
        TxtSize = LOF(hSend)
        ' Files over 16330 bytes first get the "epd" command, wrapped in the current delimiters.
        If TxtSize > 16330 Then
            SendCommand2(StartCmd & "epd" & EndCmd, 0, False)
        End If
        ' N is the chunk size for each write: 28 bytes when the form's AccessibleName is "usb",
        ' otherwise one byte. A 100-byte file over usb goes as three 28-byte chunks and a final
        ' 16-byte chunk, because the remainder check below shrinks N to 100 - 84.
        If Me.AccessibleName = "usb" Then N = 28 Else N = 1

        ' When port 0 was found valid, the port is closed and reopened before sending.
        If ValidPort(0) Then
            Call AxMSCom.Close()
            Call AxMSCom.Open()
        End If
        CancelSend = False
        tbrToolbar.Buttons("OpenLogFile").Enabled = False
        tbrToolbar.Buttons("buttonDisplayFile").Enabled = False
        tbrToolbar.Buttons("TransmitTextFile").Enabled = False
        tbrToolbar.Buttons("Directory").Enabled = False
        If mnuClearScreen.Enabled Then
            tbrToolbar.Buttons("SaveFile").Enabled = False
        End If
        ' StartSending stays True for the whole send and is cleared in the cleanup below.
        StartSending = True
        frmCancelSend.DefInstance.Text = LoadString(89)
        frmCancelSend.DefInstance.Command1.Text = LoadString(26)
        frmCancelSend.DefInstance.Label1.Text = LoadString(119) & Temp
        frmCancelSend.DefInstance.Label2.Text = LoadString(120)
        ' The bar's maximum is the file length, so its value counts bytes sent.
        frmCancelSend.DefInstance.ProgressBar1.Maximum = TxtSize
        frmCancelSend.DefInstance.ProgressBar1.Value = 1
        frmCancelSend.DefInstance.Show(Me)
        DoProcessShow = True
        ' Drops and raises DTR once before the first write, only on a valid port.
        If ValidPort(0) Then
            AxMSCom.DtrEnable = False
            AxMSCom.DtrEnable = True
        End If
        StartTiming()
        SCount = 0
        I = 0
        ' Reading starts at the first byte; binary-mode positions are 1-based.
        Seek(hSend, 1)
        ' The loop ends at end of file, on cancel, when no bytes remain, or on a write error.
        Do While hSend And (Not EOF(hSend)) And (Not CancelSend)
            I = Loc(hSend)
            If TxtSize - I < N Then N = TxtSize - I
            ' Progress is refreshed only after at least 100 more bytes, so the label and bar
            ' change at most once per 100 bytes. The bar receives the previous checkpoint SCount
            ' before SCount moves up to I.
            If (I - SCount) >= 100 Then
                frmCancelSend.DefInstance.Label3.Text = Str(I)
                frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                SCount = I
            End If
            If N > 0 Then
                ' Space(N) sizes the buffer, because FileGet into a string reads as many bytes as
                ' the string holds; -1 reads from the current position.
                Chunk = Space(N)
                FileGet(hSend, Chunk, -1)
            Else
                Exit Do
            End If
            ' Each chunk goes through scan_screen_string before it is written to the port.
            scan_screen_string(Chunk)
            Call AxMSCom.Write(Chunk)
            If Err.Number <> 0 Then
                MsgBox(ErrorToString(), MsgBoxStyle.Exclamation)
                Exit Do
            End If
            ' Waits until the output buffer is empty and the device asserts its handshake line.
            ' Port s1 is checked on CTS, and the other ports on DSR. DoEvents keeps the Cancel
            ' button responsive during the wait. If ValidPort(0) is False, Ready stays True and
            ' there is no wait.
            Do
                Ready = True
                Application.DoEvents()
                If ValidPort(0) Then
                    If MBPort <> "s1" Then
                        Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding = True
                    Else
                        Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding = True
                    End If
                End If
            Loop Until Ready Or CancelSend
            ' Only when ProFinished is also set does cancel close the file and the form right
            ' here. Otherwise the outer loop test sees CancelSend and falls through to the normal
            ' cleanup below.
            If CancelSend And ProFinished Then
                FileClose(hSend)
                Close()
                Exit Sub
            End If
        Loop
        ' CancelSend is left True after every send, whether it finished or was cancelled.
        CancelSend = True

        ' The final count shown is the last checkpoint, SCount, not the exact byte position.
        frmCancelSend.DefInstance.Label3.Text = Str(SCount)
        frmCancelSend.DefInstance.Close()
        DoProcessShow = False
        FileClose(hSend)
        hSend = 0
        mnuEmbossFile.Enabled = True
        tbrToolbar.Buttons("EmbossFile").Enabled = True
        tbrToolbar.Buttons("OpenLogFile").Enabled = True
        tbrToolbar.Buttons("buttonDisplayFile").Enabled = True
        tbrToolbar.Buttons("TransmitTextFile").Enabled = True
        tbrToolbar.Buttons("Directory").Enabled = True
        If mnuClearScreen.Enabled Then
            tbrToolbar.Buttons("SaveFile").Enabled = True
        End If
        StartSending = False
        ' DirRet is reset to 0, the value the connect and directory handlers read as "nothing
        ' chosen".
        DirRet = 0
    End Sub
#End Region

#Region "File Exit Command"
    Public Sub mnuFileExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Popup
        mnuFileExit_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click

        Me.Close()
    End Sub
#End Region

#Region "Help About"


    Public Sub mnuHelpAbout_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Popup
        mnuHelpAbout_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        Dim ret As Short
        Dim Msg As String
        Dim TmpStr As String

        ' Builds text such as " 2.1 (34)" from the major, minor and build numbers.
        TmpStr = String.Format(" {0}.{1} ({2})", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
        Msg = LoadString(121)
        ' Chr(13) puts the version and the second string on separate lines of the message box.
        Msg = Msg & TmpStr & Chr(13)
        Msg = Msg & LoadString(122) & Chr(13) & Chr(13)
        ret = MsgBox(Msg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub
#End Region

#Region "Display MB Directory"
    Private Sub mnuMBDirectory_Click()
        ' Acts only when at least one port is connected; otherwise it shows a warning.
        If Connected > 0 Then
            MBDirView.DefInstance.ShowDialog()
            ' After the directory dialog closes, only an older-protocol device with the embosser
            ' on is handled. DirRet 0 sends "em on". DirRet 2 marks the embosser off and updates
            ' the label, mimic menus and image to match. Any other value changes nothing.
            If MBNewVersion = False And embOff = False Then
                If DirRet = 0 Then
                    SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
                ElseIf DirRet = 2 Then
                    Text1.Enabled = True
                    Text1.Text = LoadString(110)
                    Text1.Enabled = False
                    mnuMimicConnect.Enabled = True
                    mnuMimicDisconnect.Enabled = False
                    imgNotConnected.Item(1).BringToFront()
                    embOff = True
                End If
            End If
        Else
            ret = MsgBox(LoadString(124), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, LoadString(70))
        End If
    End Sub
#End Region

#Region "Connect to MB"
    Private Function COMSettings() As String
        ' Returns the serial control's settings string, for example "9600,n,8,1".
        COMSettings = AxMSCom.Settings
    End Function

    ''' <summary>
    ''' Switches the baud between 9600 and 115200 and keeps the rest of the settings string. For
    ''' "9600,n,8,1" the last 6 characters ",n,8,1" are kept and the result is "115200,n,8,1". Any
    ''' baud other than 9600 becomes 9600.
    ''' </summary>
    Private Sub Baud_try()
        Dim Constr As String
        Dim PFstPart, PScdPart As String
        Dim Period As Integer

        Constr = COMSettings()

        ' A "." in the string means a fractional stop-bit field such as ",n,8,1.5", which makes
        ' the kept tail 8 characters instead of 6.
        If InStr(Constr, ".") > 0 Then Period = 2

        PFstPart = Strings.Left(Constr, Len(Constr) - 6 - Period)
        PScdPart = Strings.Right(Constr, 6 + Period)

        If PFstPart = "9600" Then
            PFstPart = "115200"
        Else
            PFstPart = "9600"
        End If
        Constr = PFstPart & PScdPart
        frmTerminal.DefInstance.AxMSCom.Settings = Constr

        ' The new settings are saved under the current user's registry key, so the toggled baud
        ' persists.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\MB-Comm\SerialPort", "Settings", frmTerminal.DefInstance.AxMSCom.Settings)

    End Sub

    ''' <summary>
    ''' Tries to reach the device through the named port and returns True when it answers. On
    ''' success it sets StartCmd/EndCmd, BootVersion, BootLoad, TestVer, MB25C, DevInfo(4), MBPort
    ''' and GoodPort. On failure Connected stays 0.
    ''' </summary>
    Private Function devDetective(ByVal port As String) As Boolean
        Dim MoveToVer As Boolean
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim MB25X As Boolean
        Dim boot As Boolean

        ' Port names usb, s1 and s2 use the newer protocol; any other name uses the older one.
        MBNewVersion = (port = "usb" Or port = "s1" Or port = "s2")
        Connected = 0
        GoodPort = 0
        tmpPort = 0
        BootLoad = False
        MB25C = False
        ' The loop makes a single pass with J = 0. Continue For therefore ends the attempt, and
        ' Connected stays 0.
        For J = 0 To 0 'number of ports to be detected for (0-based)
            On Error Resume Next
            If Not AxMSCom.IsOpen Then
                Call AxMSCom.Open()
                If Err.Number <> 0 Then Continue For
            End If
            WaitCmd = True
            GoodPort = J + 1
            ' Older protocol: sends the port-on command, then "em off", then the test string "abc"
            ' with two carriage returns and a 1000 wait. The device counts as found only if MBOk
            ' has become True by the time SendCommand3 returns.
            If Not MBNewVersion Then
                Call SendCommand3(StartCmd + port + " on" + EndCmd, 0, False)
                If ConnectFailure Then
                    If AxMSCom.IsOpen Then AxMSCom.Close()
                    Continue For
                End If
                Call SendCommand3(StartCmd & "em off" & EndCmd, 0, False)
                MBTest = True
                MBOk = False
                Call SendCommand3("abc" + Chr(13) + Chr(13), 1000, True)
                MBTest = False
                If Not MBOk Then
                    If AxMSCom.IsOpen Then AxMSCom.Close()
                    Continue For
                End If
            Else
                ' Newer protocol: sends "pc <port> on" with a 2000 wait. A failure, or a reply
                ' shorter than 5 characters, toggles the baud through Baud_try and tries once
                ' more; a second failure closes the port and gives up.
                MoveToVer = True
                Do
                    Call SendCommand3(StartCmd + "pc " + port + " on" + EndCmd, 2000, True)
                    If ConnectFailure Or Len(TmpStr) < 5 Then
                        If MoveToVer Then
                            Call Baud_try()
                            MoveToVer = False
                        Else
                            If AxMSCom.IsOpen Then AxMSCom.Close()
                            Continue For
                        End If
                    Else
                        Exit Do
                    End If
                Loop
            End If

            ValidPort(J) = True
            If Connected = 0 Then
                ' Scans the reply in TmpStr for the first "PC"; the character right after it picks
                ' the delimiters and the boot flags. K is a local, so each call scans from the
                ' start.
                Do Until K >= Len(TmpStr)
                    K = K + 1
                    I = Asc(Mid(TmpStr, K, 1))
                    If Mid(TmpStr, K, 2) = "PC" Then
                        I = Asc(Mid(TmpStr, K + 2, 1))
                        ' A code of 63 is treated the same as 0.
                        If I = 63 Then I = 0
                        ' Codes 0, &H11 and &H1A give double-brace delimiters. Every other code
                        ' gives single braces, and then falls into a boot group: &H20/&H2A sets
                        ' TestVer 1, &H23/&H2D sets TestVer 2, &H22/&H2C sets user_only, and
                        ' &H21/&H2B/&H2E/&H2F only set boot. &H2E and &H2F also set BootLoad, and
                        ' &H2F switches back to double braces.
                        If I = 0 Or I = &H11 Or I = &H1A Then
                            StartCmd = "{{"
                            EndCmd = "}}"
                        Else
                            StartCmd = "{"
                            EndCmd = "}"
                            If I = &H20 Or I = &H2A Then
                                boot = True
                                TestVer = 1
                            ElseIf I = &H21 Or I = &H2B Or I = &H2E Or I = &H2F Then
                                boot = True
                                If I = &H2E Or I = &H2F Then
                                    BootLoad = True
                                    If I = &H2F Then
                                        StartCmd = "{{"
                                        EndCmd = "}}"
                                    End If
                                End If
                            ElseIf I = &H22 Or I = &H2C Then
                                boot = True
                                user_only = True
                            ElseIf I = &H23 Or I = &H2D Then
                                boot = True
                                TestVer = 2
                            End If
                            ' MB25C is True only for a boot code above 40 decimal. For example,
                            ' &H2A (42) sets it and &H20 (32) does not.
                            MB25C = boot And I > 40
                        End If

                        ' DevInfo(4) keeps the code, except &H11, which is stored as 1 along with
                        ' TaiwanSpecial. When ValidLanguage is &H11, DevInfo(4) becomes 1 if it
                        ' was 10 and 0 otherwise.
                        If I = &H11 Then
                            TaiwanSpecial = True
                            DevInfo(4) = 1
                        Else
                            TaiwanSpecial = False
                            DevInfo(4) = I
                        End If
                        If ValidLanguage = &H11 Then
                            DevInfo(4) = If(DevInfo(4) = 10, 1, 0)
                        End If
                        Exit Do
                    End If
                Loop
                tmpPort = J + 1
                Connected = 1
            Else
                Connected = Connected + 1
            End If
        Next J

        MB25X = Connected > 0
        ' On success the results are copied into shared state; a newer-protocol device that is not
        ' in boot mode also gets RepAllCmd.
        If MB25X Then
            GoodPort = tmpPort
            BootVersion = boot
            If MBNewVersion And Not BootVersion Then
                RepAllCmd()
            End If
            MBOk = True
            MBPort = port
        End If
        Return MB25X
    End Function

    ''' <summary>
    ''' Picks four port names and tries them in order until one answers. With the newer protocol and
    ''' MBPort "s1" the order is s1, s2, cs, ss. With the older protocol and MBPort "cs" it is cs,
    ''' ss, s1, s2. A usb form tries "usb", then s1, cs and ss.
    ''' </summary>
    Private Sub devConnection()
        Dim I As Short
        Dim ValidComPort As String
        Dim EmbComPort As String
        Dim ValidComPortSC As String
        Dim tmpNew As Boolean

        Connected = 0
        GoodPort = 0
        tmpPort = 0
        ' devDetective overwrites MBNewVersion for each name it tries, so the entry value is kept
        ' here and restored only when all four fail.
        tmpNew = MBNewVersion

        If MBNewVersion Then
            If Me.AccessibleName = "usb" Then MBPort = "usb"
            If MBPort = "s1" Then
                ValidComPort = "s2"
            Else
                ValidComPort = "s1"
            End If
            EmbComPort = "cs"
            ValidComPortSC = "ss"
        Else
            If MBPort = "cs" Then
                ValidComPort = "ss"
            Else
                ValidComPort = "cs"
            End If
            EmbComPort = "s1"
            ValidComPortSC = "s2"
        End If

        frmWait.DefInstance.Image1.Visible = True
        frmWait.DefInstance.Label1.Text = LoadString(125)
        ' The wait form stays open on success; mnuMBConnect_Click closes it. It is closed here
        ' only on total failure.
        frmWait.DefInstance.Show(Me)
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Clears ValidPort(0) to ValidPort(3) so that only the port found in this attempt is
        ' marked valid.
        For I = 0 To 3
            ValidPort(I) = False
        Next

        TestVer = 0

        ' The nesting stops at the first name that answers.
        If Not devDetective(MBPort) Then
            If Not devDetective(ValidComPort) Then
                If Not devDetective(EmbComPort) Then
                    If Not devDetective(ValidComPortSC) Then
                        MBOpen = False
                        GoodPort = 0
                        MBNewVersion = tmpNew
                        frmWait.DefInstance.Close()
                        MessageBox.Show(Me, LoadString(126), LoadString(127), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' MaximizeBox is turned off on failure; a successful connect turns it back
                        ' on.
                        Me.MaximizeBox = False
                    End If
                End If
            End If
        End If

    End Sub

    Public Sub mnuHelpTopics_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpTopics.Popup
        mnuHelpTopics_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' Looks for Languages\&lt;language&gt;\WelriNexHelp.chm under the application folder. Returns
    ''' False if the file is missing or cannot be started.
    ''' </summary>
    Private Function LaunchNewHelpFile(ByVal language As Integer) As Boolean
        Dim Tmp As String
        Dim HelpFile As String

        ' VB6.GetPath is the application folder, and the language number is used as the folder
        ' name. Language 1033 gives "<app>\Languages\1033\WelriNexHelp.chm".
        HelpFile = VB6.GetPath
        Tmp = String.Format("\Languages\{0}", language)
        HelpFile = HelpFile & Tmp & "\WelriNexHelp.chm"

        If File.Exists(HelpFile) Then
            Try
                Process.Start(HelpFile)
                Return True
            Catch
                Return False
            End Try
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Tries the compiled help for InterfaceLanguage first, then the .hlp file through winhlp32
    ''' from the application folder, and finally the 1033 compiled help. The fallback's return value
    ''' is ignored, so a missing 1033 file shows nothing.
    ''' </summary>
    Public Sub mnuHelpTopics_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpTopics.Click

        Dim ctrl As Boolean
        Dim HelpFile As String
        Dim Tmp As String

        ctrl = LaunchNewHelpFile(InterfaceLanguage)
        If ctrl Then
            'ok
        Else
            HelpFile = String.Format("{0}\Languages\{1}\WelriNexHelp.hlp", VB6.GetPath, InterfaceLanguage)
            If File.Exists(HelpFile) Then
                ' Both paths are quoted, as either may hold spaces.
                Tmp = String.Format("""{0}\winhlp32.exe"" ""{1}""", VB6.GetPath, HelpFile)
                ' Shell is called with Wait set to True, so this blocks until winhlp32 exits. When
                ' winhlp32 cannot be started, the English compiled help is opened instead.
                Try
                    Shell(Tmp, AppWinStyle.NormalFocus, True)
                Catch
                    LaunchNewHelpFile(1033)
                End Try
            Else
                LaunchNewHelpFile(1033)
            End If

        End If


    End Sub
#End Region

#Region "Establish communication with MB device"
    Public Sub mnuMBConnect_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBConnect.Popup
        mnuMBConnect_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuMBConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBConnect.Click
        ' Errors are ignored throughout the connect sequence.
        On Error Resume Next
        PortSelect.DefInstance.ShowDialog()
        ' DirRet of 0 after either dialog is read as a cancel, and the connect stops.
        If DirRet = 0 Then Exit Sub
        frmCheck.DefInstance.Text = LoadString(127)
        frmCheck.DefInstance.Text1.Text = LoadString(128)
        frmCheck.DefInstance.Command1.Text = LoadString(34)
        frmCheck.DefInstance.Command2.Text = LoadString(26)
        frmCheck.DefInstance.ShowDialog()
        If DirRet = 0 Then
            Exit Sub
        End If
        DirRet = 0
        MBOpen = True
        If MBOpen Then
            devConnection()
            ' No port answered; devConnection has already shown the failure message, so only the
            ' cursor and the wait form are restored.
            If Connected = 0 Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                frmWait.DefInstance.Close()
                Exit Sub
            End If
            If MBOk Then
                VerStr = ""
                V803 = False
                V805 = False
                txtTerm.Text = ""
                txtTerm.SelectionStart = 0

                ' The version command runs unless the device is in boot mode; a user_only boot
                ' device still gets it.
                If Not BootVersion Or user_only Then
                    VerCmd()
                End If
                ' Older protocol: sends "blit on" when Option2 is positive, shows the embosser-off
                ' text and enables Mimic Connect.
                If Not MBNewVersion Then

                    If Option2 > 0 Then
                        SendCommand2(StartCmd & "blit on" & EndCmd, 0, False)
                    End If
                    Text1.Enabled = True
                    Text1.Text = LoadString(110)
                    Text1.Enabled = False
                    mnuMimicConnect.Enabled = True
                    mnuMimicDisconnect.Enabled = False
                Else

                    Text1.Enabled = True
                    Text1.Text = LoadString(109)
                    Text1.Enabled = False
                End If

                ' Help topics are available only outside boot mode.
                mnuHelpTopics.Enabled = Not BootVersion

                If Not BootVersion Then
                    SendCommand3(StartCmd & "nw on" & EndCmd, 0, False)
                End If

                Dim Tmp As String

                ' An offset of 18000 selects a different window title string.
                If offset = 18000 Then
                    Me.Text = LoadString(121)
                Else
                    Me.Text = LoadString(129)
                End If
                mnuMBConnect.Enabled = False
                mnuMBDisconnect.Enabled = True
                mnuPortSettings.Text = LoadString(250)
                mnuMimicConnect.Text = LoadString(78)
                mnuMimicDisconnect.Text = LoadString(79)

                ToolTip1.SetToolTip(imgConnected.Item(1), LoadString(106))
                ToolTip1.SetToolTip(imgNotConnected.Item(1), LoadString(106))

                ' A newer-protocol device in boot mode shows only the upgrade command and the
                ' memory dump (File > Receive). The other file, emboss and chat functions are hidden.
                If MBNewVersion And BootVersion Then
                    Text1.Visible = False
                    Frame1.Item(1).Visible = False
                    mnuMimicConnect.Enabled = False
                    mnuUpgradeMB.Enabled = True
                    mnuReceiveFile.Enabled = True
                    mnuPortSettings.Visible = Not BootLoad

                    If TestVer > 0 Then
                        mnuUpgradeMB.Text = LoadString(269)
                    Else
                        mnuUpgradeMB.Text = LoadString(6)
                    End If

                    mnuDisplayFile.Visible = False
                    mnuEmbossFile.Visible = False
                    mnuChatMode.Visible = False

                    If TestVer > 0 Then
                        tbrToolbar.Buttons("UpgradeMBSoftware").ToolTipText = LoadString(269)
                    Else
                        tbrToolbar.Buttons("UpgradeMBSoftware").ToolTipText = LoadString(268)
                    End If
                    tbrToolbar.Buttons("OpenLogFile").Visible = False
                    tbrToolbar.Buttons("UpgradeMBSoftware").Visible = True
                    tbrToolbar.Buttons("UpgradeMBSoftware").Enabled = True


                    tbrToolbar.Buttons("sepBar3").Visible = False
                    tbrToolbar.Buttons("sepBar4").Visible = False
                    tbrToolbar.Buttons("buttonDisplayFile").Visible = False
                    tbrToolbar.Buttons("Directory").Visible = False
                    tbrToolbar.Buttons("SaveFile").Visible = False
                    tbrToolbar.Buttons("EmbossFile").Visible = False
                    tbrToolbar.Buttons("TransmitTextFile").Visible = False

                    ' The settings text depends on TestVer: 1 picks one string, and any other
                    ' value picks another.
                    If TestVer = 1 Then
                        Tmp = LoadString(266)
                    Else
                        Tmp = LoadString(131)
                    End If
                Else
                    ' Normal mode: all file, emboss and chat features are shown and enabled. It
                    ' ends by sending "<MBPort> off".
                    mnuReceiveFile.Text = LoadString(1)
                    tbrToolbar.Buttons("OpenLogFile").ToolTipText = LoadString(84)

                    mnuDisplayFile.Visible = True
                    mnuEmbossFile.Visible = True
                    mnuChatMode.Visible = True
                    mnuSendText.Enabled = True
                    mnuEmbossFile.Enabled = True
                    mnuMBMemory.Enabled = True
                    mnuChatMode.Enabled = True
                    mnuChatMode.Checked = False
                    mnuPortSettings.Visible = False
                    Echo = True
                    sbrStatus.Panels.Item(0).Text = LoadString(111)
                    tbrToolbar.Buttons("Directory").Visible = True
                    tbrToolbar.Buttons("Directory").Enabled = True
                    tbrToolbar.Buttons("TransmitTextFile").Visible = True
                    tbrToolbar.Buttons("TransmitTextFile").Enabled = True
                    mnuReceiveFile.Enabled = True
                    mnuDisplayFile.Visible = True
                    mnuDisplayFile.Enabled = True
                    tbrToolbar.Buttons("OpenLogFile").Visible = True
                    tbrToolbar.Buttons("OpenLogFile").Enabled = True
                    tbrToolbar.Buttons("buttonDisplayFile").Visible = True
                    tbrToolbar.Buttons("buttonDisplayFile").Enabled = True
                    tbrToolbar.Buttons("EmbossFile").Visible = True
                    tbrToolbar.Buttons("EmbossFile").Enabled = True
                    tbrToolbar.Buttons("SaveFile").Visible = True
                    ' The version text is read before the port-off command is sent.
                    Tmp = DeviceVersionText()
                    SendCommand3(StartCmd & MBPort & " off" & EndCmd, 0, False)
                End If    'ifBoot&Mb3
                ' Settings shows the text chosen in whichever branch ran.
                Settings.Text = Tmp
                Settings.ToolTipText = LoadString(88)

                Text0.Enabled = True
                Text0.Text = LoadString(132)
                Text0.Enabled = False
                imgConnected.Item(0).BringToFront()

                CancelPicture()
                sbrStatus.Visible = True

                ScreenSaved = False
                Me.MaximizeBox = True
                StartTiming()
                ' Language 24 gets a larger regular font. Language 26 changes the font only when
                ' the braille font is installed; any other language keeps the current font.
                If ValidLanguage = 24 Then
                    txtTerm.Font = New System.Drawing.Font("Batang", 19, FontStyle.Regular)
                ElseIf ValidLanguage = 26 Then
                    If BrlFontInstalled Then
                        txtTerm.Font = New System.Drawing.Font("AMILA_SP", 14, FontStyle.Regular)
                    End If
                End If
            Else
                ' MBOk is False here, so the attempt counts as failed. If a port had opened, the
                ' connection indicators and counters are reset before the warning.
                MBOpen = False
                If Connected > 0 Then
                    Text0.Enabled = True
                    Text0.Text = LoadString(133)
                    Text0.Enabled = False
                    imgNotConnected.Item(0).BringToFront()
                    Connected = 0
                    GoodPort = 0
                End If
                ret = MsgBox(LoadString(126), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, LoadString(127))

            End If

            ' Reached on both branches once devConnection found a port: restores the cursor and
            ' closes the wait form.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            frmWait.DefInstance.Close()
        End If
    End Sub
#End Region
End Class
