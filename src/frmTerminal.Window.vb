' Sets up and drives the main terminal window. Load creates the serial port object and builds the
' language menu from numbered folders under the program directory. It then lays out the terminal
' text box and applies the port settings saved in the per-user registry. ReloadResources refreshes
' every localized caption and runs at load and after each language change. The other handlers
' share form-wide flags such as MBOpen, embOff, mimicOn, StartSending, Echo and ScreenSaved.
' Together they cover Alt+keypad character entry, shutdown, layout, the two connection indicators,
' chat mode, screen clearing and file display, and they enable or disable menus and toolbar
' buttons to match the current state.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports Microsoft.Win32
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmTerminal
	Inherits System.Windows.Forms.Form
	Private Sub frmTerminal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DataStr, Flow, LanguageName As String
		Dim ReturnValue As Integer
		Dim r As RECT

		' Errors do not stop the load. Err is cleared before the port settings are applied, so the
		' checks further down see their own failures, not those of the font or drive calls.
		On Error Resume Next

		' Kept in a field so other members of the form can call ShowData through a delegate
		' instead of by name.
		ShowDataCallback = New frmTerminal.ShowDataDelegate(AddressOf ShowData)

		' The port object is created with RTS and DTR asserted before any saved settings are
		' applied further down.
		AxMSCom = New MBSerialPort
		AxMSCom.RtsEnable = True
		AxMSCom.DtrEnable = True

		Dim Item As ToolBarButton
		' Every toolbar button starts disabled, and this method enables none of them.
		For Each Item In tbrToolbar.Buttons
			Item.Enabled = False
		Next Item

		InterfaceLanguage = GetThreadLocale()
		' Masking with 65535 keeps the low 16 bits of the locale, the language identifier. For
		' example, a locale of &H0409 becomes 1033, which matches a folder named 1033.
		InterfaceLanguage = InterfaceLanguage And 65535
		' Text is encoded with the ANSI code page of the current input language's culture.
		CurrentEncoding = System.Text.Encoding.GetEncoding(System.Windows.Forms.InputLanguage.CurrentInputLanguage.Culture.TextInfo.ANSICodePage)

        ' A nonzero saved language overrides the thread locale. The default of 0 means nothing was
        ' saved.
        ReturnValue = CType(registry.GetValue("HKEY_CURRENT_USER\Software\MB-Comm", "InterfaceLanguage", 0), Integer)
        If ReturnValue <> 0 Then InterfaceLanguage = ReturnValue

        ' Each subfolder of Languages becomes one menu entry. The folder name is used as the
        ' numeric language id, so it must be an integer.
        Dim Directories As String() = IO.Directory.GetDirectories(VB6.GetPath() + "\Languages")
        Dim MenuItem As MenuItem
        Dim LanguageFound As Boolean = False
        Dim LanguageDir As String
        For Each LanguageDir In Directories
            ' Keeps only the last path segment. If there is no separator, pos is -1 and
            ' Substring(0) keeps the whole string.
            Dim pos As Integer = LanguageDir.LastIndexOfAny(New Char() {"\"c, "/"c})
            LanguageDir = LanguageDir.Substring(pos + 1)
            MenuItem = New MenuItem(LanguageDir, AddressOf LanguageClick)
            MenuItem.Text = LanguageDir
            ' The Tag holds the integer id that LanguageClick and ReloadResources compare and load
            ' by.
            MenuItem.Tag = CType(LanguageDir, Integer)
            If InterfaceLanguage = CType(MenuItem.Tag, Integer) Then
                MenuItem.Checked = True
                LanguageFound = True
            End If
            MenuLanguage.MenuItems.Add(MenuItem)
        Next LanguageDir
        ' If no folder matched the chosen language, the interface falls back to 1033, US English.
        If Not LanguageFound Then InterfaceLanguage = 1033

        txtTerm.SelectionLength = Len(txtTerm.Text)
        txtTerm.AutoSize = True
        txtTerm.MaxLength = 0 'Limited only by available memory
        txtTerm.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both

        MemFlash = False 'Set to False so that "em 0" command displays on screen.
        ' Commands are framed by these markers, so StartCmd & "em on" & EndCmd sends "{{em on}}".
        StartCmd = "{{"
        EndCmd = "}}"


        ' Makes the program directory current so that relative file names, such as the font file
        ' below, resolve there.
        ChDir(VB6.GetPath())
        ChDrive(VB6.GetPath())
        With DefInstance
            ' Centres the form on the primary screen: left = (screen width - form width) / 2. With
            ' a 1920 px screen and an 800 px form, left is 560. The twips round trip cancels out,
            ' and BoundsSpecified.Location leaves the size unchanged.
            .SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2), 0, 0, System.Windows.Forms.BoundsSpecified.Location)
        End With
        With txtTerm

            ' The terminal fills the client area between the toolbar and the status bar. Its top
            ' is the toolbar height and its height is client height minus status bar height minus
            ' toolbar height. Resize repeats the same calculation.
            .SetBounds(0, tbrToolbar.Height, DefInstance.ClientRectangle.Width, VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(DefInstance.ClientRectangle.Height) - VB6.PixelsToTwipsY(sbrStatus.Height) - VB6.PixelsToTwipsY(tbrToolbar.Height)))
        End With


        ReturnValue = SendMessage(txtTerm.Handle.ToInt32, EM_GETRECT, 0, r)


        ' The initial indicator state is both not-connected images on top, with embOff True.
        ' embOpen reads embOff to decide which direction to switch.
        imgNotConnected(0).BringToFront()
        imgNotConnected(1).BringToFront()
        embOff = True
        mimicOn = False

        BufferSize = 0
        ' Paired with init_mbterminal(False) near the end of Closing.
        init_mbterminal(True)


        Dim family As System.Drawing.FontFamily
        ' Searches the installed font families by name and stops at the first match.
        For Each family In System.Drawing.FontFamily.Families
            If family.Name = "AMILA_SP" Then
                BrlFontInstalled = True
                Exit For
            End If
        Next family
        ' AddFontResource returns the number of fonts it added, so a result greater than 0 means
        ' the font file was registered.
        If BrlFontInstalled = False Then BrlFontInstalled = (AddFontResource(VB6.GetPath() & "\AMILANO_SP.TTF") > 0)

        'Set main caption.
        ReloadResources()

        'Initialize Mountbatten variables
        init_mb()


        Err.Clear()
        ' An empty or missing value leaves the port settings untouched.
        DataStr = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MB-Comm\SerialPort", "Settings", "")
        If DataStr <> "" Then
            With AxMSCom
                .Settings = DataStr
            End With
            ' A failure to apply the settings ends the load here, so Echo is not reset and Timer2
            ' is never started.
            If Err.Number Then
                MsgBox(ErrorToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1)
                Exit Sub
            End If
        End If
        Flow = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MB-Comm\SerialPort", "Handshaking", "")
        If Flow <> "" Then
            ' The stored number is the Handshake value: 0 none, 1 XOn/XOff, 2 RTS, 3 RTS and XOn/XOff.
            AxMSCom.Handshake = CInt(Flow)
            If Err.Number Then
                MsgBox(ErrorToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1)
                Exit Sub
            End If
        End If

        ' Echo is cleared and Timer2 started only after both port settings have been applied or
        ' found absent.
        Echo = False
        Timer2.Enabled = True

        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Moves the check mark to the clicked language and reloads all captions. It also saves the id,
    ''' which the next Load reads back from the registry.
    ''' </summary>
    Private Sub LanguageClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim MenuItem As MenuItem = eventSender
        ' Finds the previously selected entry by comparing its Tag with the current language and
        ' unchecks only that one.
        For Each item0 As MenuItem In MenuLanguage.MenuItems
            If CType(item0.Tag, Integer) = InterfaceLanguage Then
                item0.Checked = False
                Exit For
            End If
        Next item0
        InterfaceLanguage = CType(MenuItem.Tag, Integer)
        MenuItem.Checked = True
        ReloadResources()
        registry.SetValue("HKEY_CURRENT_USER\Software\MB-Comm", "InterfaceLanguage", InterfaceLanguage)
    End Sub
    ''' <summary>
    ''' Must run after InterfaceLanguage is set, because each LoadString call looks up a numeric
    ''' resource id in the current language. Texts that depend on state are chosen from that state:
    ''' Text0 from MBOpen and status panel 0 from chat mode.
    ''' </summary>
    Private Sub ReloadResources()
        mnuFile.Text = LoadString(0)
        mnuReceiveFile.Text = LoadString(1)
        mnuDisplayFile.Text = LoadString(2)
        mnuSendText.Text = LoadString(3)
        mnuEmbossFile.Text = LoadString(4)
        mnuChatMode.Text = LoadString(5)
        mnuUpgradeMB.Text = LoadString(6)
        mnuSaveScreen.Text = LoadString(7)
        mnuClearScreen.Text = LoadString(8)
        mnuFileExit.Text = LoadString(9)
        mnuMountBatten.Text = LoadString(11)
        mnuMBConnect.Text = LoadString(12)
        mnuMBDisconnect.Text = LoadString(13)
        mnuMimicConnect.Text = LoadString(14)
        mnuMimicDisconnect.Text = LoadString(15)
        mnuMBMemory.Text = LoadString(16)
        mnuHelp.Text = LoadString(17)
        mnuHelpAbout.Text = LoadString(18)
        mnuHelpTopics.Text = LoadString(35)
        tbrToolbar.Buttons("TransmitTextFile").ToolTipText = LoadString(86)
        tbrToolbar.Buttons("OpenLogFile").ToolTipText = LoadString(84)
        buttonDisplayFile.ToolTipText = LoadString(85)
        tbrToolbar.Buttons("EmbossFile").ToolTipText = LoadString(89)
        tbrToolbar.Buttons("SaveFile").ToolTipText = LoadString(175)
        tbrToolbar.Buttons("Directory").ToolTipText = LoadString(70)

        ToolTip1.SetToolTip(imgNotConnected(0), LoadString(132))
        ToolTip1.SetToolTip(imgConnected(0), LoadString(132))
        ConnectTime.ToolTipText = LoadString(103)
        ' Hidden on every reload, whatever enabled state embOpen has given the button.
        tbrToolbar.Buttons("UpgradeMBSoftware").Visible = False
        ToolTip1.SetToolTip(imgNotConnected(1), LoadString(105))

        Text1.Text = LoadString(135)
        If MBOpen Then
            Text0.Text = LoadString(132)
        Else
            Text0.Text = LoadString(133)
        End If
        sbrStatus.Panels(0).ToolTipText = LoadString(28)
        If mnuChatMode.Checked Then
            sbrStatus.Panels(0).Text = LoadString(112)
        Else
            sbrStatus.Panels(0).Text = LoadString(111)
        End If
        Settings.ToolTipText = LoadString(88)

        MenuTools.Text = LoadString(resMenuTools)
        MenuLanguage.Text = LoadString(315)
        ' The resource string is a format pattern. Placeholder {0} gets the major version number
        ' and {1} the minor one, so version 2.5 supplies 2 and 5.
        Caption = String.Format(LoadString(100), My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.Text = Caption
        ' Each language entry shows the resource whose id equals its language number. For example,
        ' the entry tagged 1033 shows LoadString(1033).
        For Each item As MenuItem In MenuLanguage.MenuItems
            item.Text = LoadString(CUInt(item.Tag))
        Next item
    End Sub

    ''' <summary>
    ''' Builds a character code from digits typed on the numeric keypad while Alt is held. The code
    ''' is sent on the first key-up that arrives without Alt.
    ''' </summary>
    Private Sub frmTerminal_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Dim digit As Short
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing by &H10000 moves the modifier bits down: Shift becomes 1, Control 2 and Alt 4.
        ' The test below therefore checks for Alt.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim KeyState As Short
        Dim code As Short
        If Shift And 4 Then
            ' The low bit of GetKeyState for Num Lock is its toggle state. When it is on, the
            ' keypad reports NumPad0 to NumPad9.
            KeyState = GetKeyState(VK_NUMLOCK)
            If KeyState And &H1 Then
                If KeyCode >= Keys.NumPad0 And KeyCode <= Keys.NumPad9 Then
                    ' Appends the digit in decimal. For example, 6 then 5 gives 65. If the result
                    ' reaches 256 it is reduced once, so 2, 6, 5 gives 265 - 256 = 9.
                    code = AltCode * 10 + KeyCode - Keys.NumPad0
                    If code >= 256 Then
                        code = code - 256
                    End If
                    AltCode = code
                End If
            Else
                Dim NumPadKey As Boolean = True
                ' With Num Lock off, the keypad reports navigation keys instead, so each one is
                ' mapped back to the digit printed on its key.
                Select Case KeyCode
                    Case Keys.Insert 'NumPad0
                        digit = 0

                    Case Keys.End 'NumPad1
                        digit = 1

                    Case Keys.Down 'NumPad2
                        digit = 2

                    Case Keys.PageDown 'NumPad3
                        digit = 3

                    Case Keys.Left 'NumPad4
                        digit = 4

                    Case Keys.Clear 'NumPad5
                        digit = 5

                    Case Keys.Right 'NumPad6
                        digit = 6

                    Case Keys.Home 'NumPad7
                        digit = 7

                    Case Keys.Up 'NumPad8
                        digit = 8

                    Case Keys.PageUp 'NumPad9
                        digit = 9
                    Case Else
                        NumPadKey = False
                End Select
                If NumPadKey Then
                    code = AltCode * 10 + digit
                    If code >= 256 Then
                        code = code - 256
                    End If
                    AltCode = code
                End If
            End If

        ElseIf AltCode > 0 Then
            AlreadySend = True
            ' Mod 256 keeps the value passed to Chr within 0 to 255. AltCode is reset afterwards
            ' so the next sequence starts from zero.
            SendChar(Chr(AltCode Mod 256))
            AltCode = 0
        End If

    End Sub

    Private Sub frmTerminal_Closing(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles Me.Closing
        ' The Boolean Cancel flag is held as a Short. Setting it to 1 becomes True when it is
        ' written back at EventExitSub.
        Dim Cancel As Short = eventArgs.Cancel
        ' ProClosed stays True while shutdown runs and is reset at EventExitSub, including when
        ' closing is cancelled.
        ProClosed = True
        'Check if screen needs to be saved
        If mnuClearScreen.Enabled And Not BootVersion And Not ScreenSaved Then
            ' Offers to save the terminal text before closing. Cancel jumps to the exit label with
            ' Cancel set, so the form stays open.
            ret = MsgBox(LoadString(107), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, LoadString(108))
            If ret = MsgBoxResult.Cancel Then
                Cancel = 1
                GoTo EventExitSub
            ElseIf ret = MsgBoxResult.Yes Then
                mnuSaveScreen_Click(mnuSaveScreen, New System.EventArgs())
                If ret = MsgBoxResult.Cancel Then
                    Cancel = 1
                    GoTo EventExitSub
                End If
            End If
        End If

        ' Calling the click handler while the item is checked takes the chat-mode branch that
        ' leaves chat mode.
        If mnuChatMode.Checked Then
            mnuChatMode_Click(eventSender, eventArgs)
        End If

        ' Stops a transfer in progress before the connection and files are closed.
        If DoProcessShow Then
            CancelSend = True
            ProFinished = True
            frmCancelSend.DefInstance.Close()
            DoProcessShow = False
        End If

        If MBOpen Then
            do_mbDisconnect()
        End If
        If AxMSCom.IsOpen Then
            AxMSCom.Close()
        End If

        ' File handles are 0 when no file is open, so a nonzero handle means there is something to
        ' close.
        If hLogFile Then
            FileClose(hLogFile)
            hLogFile = 0
        End If
        If hSend Then
            FileClose(hSend)
            hSend = 0
        End If

        ' Runs only when closing goes ahead, because the Cancel paths jump straight past it.
        init_mbterminal(False) 'Set global module variables to known state

EventExitSub:
        ProClosed = False
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub frmTerminal_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        Dim ReturnValue As Integer
        Dim r As RECT

        ' Skips resizing the terminal when the client area has no width or height, for example
        ' while the form is minimized.
        If VB6.PixelsToTwipsX(DefInstance.ClientRectangle.Width) > 0 And VB6.PixelsToTwipsY(DefInstance.ClientRectangle.Height) > 0 Then
            With txtTerm
                .SetBounds(0, tbrToolbar.Height, DefInstance.ClientRectangle.Width, VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(DefInstance.ClientRectangle.Height) - VB6.PixelsToTwipsY(sbrStatus.Height) - VB6.PixelsToTwipsY(tbrToolbar.Height)))
            End With

            ReturnValue = SendMessage(txtTerm.Handle.ToInt32, EM_GETRECT, 0, r)

        End If
        ' Places the status indicators from right to left. Frame1(0) is set back 1.2 times its own
        ' width from the right edge: with an 800 px client and a 50 px frame, its left is 740.
        ' Text0 sits just left of it, then Frame1(1) with the same 1.2 spacing, then Text1.
        Frame1(0).Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - VB6.PixelsToTwipsX(Frame1(0).Width) * 1.2)
        Text0.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1(0).Left) - VB6.PixelsToTwipsX(Text0.Width))
        Frame1(1).Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Text0.Left) - VB6.PixelsToTwipsX(Frame1(1).Width) * 1.2)
        Text1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1(1).Left) - VB6.PixelsToTwipsX(Text1.Width))

    End Sub

    ''' <summary>
    ''' Index 0 is the main connection indicator and index 1 the second one. Clicks are ignored
    ''' while StartSending is set. Index 1 toggles through embOpen while connected, otherwise it
    ''' uses the mimic menu handler.
    ''' </summary>
    Private Sub imgConnected_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgConnected.Click
        Dim Index As Short = imgConnected.GetIndex(eventSender)
        If StartSending Then Exit Sub
        If Index = 0 Then
            mnuMBDisconnect_Click(mnuMBDisconnect, New System.EventArgs())
        Else
            If MBOpen Then
                embOpen()
            Else
                mnuMimicDisconnect_Click(mnuMimicDisconnect, New System.EventArgs())
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror image of imgConnected_Click: index 0 connects, and index 1 switches on through
    ''' embOpen or the mimic connect handler.
    ''' </summary>
    Private Sub imgNotConnected_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgNotConnected.Click
        Dim Index As Short = imgNotConnected.GetIndex(eventSender)
        If StartSending Then Exit Sub
        If Index = 0 Then
            mnuMBConnect_Click(mnuMBConnect, New System.EventArgs())
        Else
            If MBOpen Then
                embOpen()
            Else
                mnuMimicConnect_Click(mnuMimicConnect, New System.EventArgs())
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the mode tracked by embOff and returns early when DirRet is 2 or BootVersion is set.
    ''' Switching on needs an open connection and sends "{{em on}}". Switching off sends "{{em
    ''' off}}" only when connected but always updates the indicator, Text1 and the mimic menu items.
    ''' </summary>
    Private Sub embOpen()
        If DirRet = 2 Or BootVersion Then Exit Sub
        If embOff Then
            If MBOpen Then
                SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
                Text1.Enabled = True
                Text1.Text = LoadString(109)
                Text1.Enabled = False
                mnuMimicConnect.Enabled = False
                mnuMimicDisconnect.Enabled = True
                imgConnected(1).BringToFront()
                embOff = False
                If MBNewVersion And BootVersion Then
                    mnuUpgradeMB.Enabled = False
                    tbrToolbar.Buttons("UpgradeMBSoftware").Enabled = False
                End If
            End If
        Else
            If MBOpen Then
                SendCommand2(StartCmd & "em off" & EndCmd, 0, False)
            End If
            Text1.Enabled = True
            Text1.Text = LoadString(110)
            Text1.Enabled = False
            mnuMimicConnect.Enabled = True
            mnuMimicDisconnect.Enabled = False
            imgNotConnected(1).BringToFront()
            embOff = True
            If MBNewVersion And MBOpen And BootVersion Then
                mnuUpgradeMB.Enabled = True
                tbrToolbar.Buttons("UpgradeMBSoftware").Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opening the menu item runs the same toggle as clicking it.
    ''' </summary>
    Public Sub mnuChatMode_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChatMode.Popup
        mnuChatMode_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Toggles chat mode. When VerStr starts with "M" or "V" and Option2 is positive, the same
    ''' "{{chat}}" command is sent in both directions and realChat records the new state; a "usb"
    ''' port also gets "{{usb on}}" or "{{usb off}}". Otherwise only the port command is sent. No
    ''' command is sent while mimicOn is set.
    ''' </summary>
    Public Sub mnuChatMode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChatMode.Click
        If mnuChatMode.Checked Then
            If Not mimicOn Then
                If (Mid(VerStr, 1, 1) = "M" Or Mid(VerStr, 1, 1) = "V") And (Option2 > 0) Then
                    SendCommand3(StartCmd & "chat" & EndCmd, 0, False)
                    realChat = False
                    If (MBPort = "usb") Then
                        SendCommand3(StartCmd & MBPort & " off" & EndCmd, 0, False)
                    End If
                Else
                    SendCommand3(StartCmd & MBPort & " off" & EndCmd, 0, False)
                End If
            End If
            mnuChatMode.Checked = False
            ' Leaving chat mode makes the terminal read-only and turns Echo on. Entering chat mode
            ' below does the reverse.
            txtTerm.ReadOnly = True
            sbrStatus.Panels(0).Text = LoadString(111)
            TestVer = 0
            Echo = True
        Else
            If Not mimicOn Then
                If (Mid(VerStr, 1, 1) = "M" Or Mid(VerStr, 1, 1) = "V") And (Option2 > 0) Then
                    SendCommand3(StartCmd & "chat" & EndCmd, 0, False)
                    realChat = True
                    If (MBPort = "usb") Then
                        SendCommand3(StartCmd & MBPort & " on" & EndCmd, 0, False)
                    End If
                Else
                    SendCommand3(StartCmd & MBPort & " on" & EndCmd, 0, False)
                End If
            End If
            'Workaround for MB v1.3ß bug r.e. alphanumeric prefix char
            If ValidLanguage = 24 Then
                test1_str = ""
                test2_str = ""
                TestVer = 1
            End If
            mnuChatMode.Checked = True
            txtTerm.ReadOnly = False
            sbrStatus.Panels(0).Text = LoadString(112)
            Echo = False
        End If
    End Sub
    Public Sub mnuClearScreen_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearScreen.Popup
        mnuClearScreen_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Asks first whether unsaved text should be saved, and Cancel leaves the screen as it is.
    ''' After clearing, ScreenSaved is True and the save and clear commands are disabled.
    ''' </summary>
    Public Sub mnuClearScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearScreen.Click

        If Not ScreenSaved Then
            ret = MsgBox(LoadString(178), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, LoadString(76))
            If (ret = MsgBoxResult.Yes) Then
                mnuSaveScreen_Click(mnuSaveScreen, New System.EventArgs())
                If ret = MsgBoxResult.Cancel Then GoTo EventExitSub
            ElseIf ret = MsgBoxResult.Cancel Then
                GoTo EventExitSub
            End If
        End If

        txtTerm.Text = ""
        txtTerm.SelectionStart = 0
        ScreenSaved = True
        mnuClearScreen.Enabled = False
        mnuSaveScreen.Enabled = False
        tbrToolbar.Buttons("SaveFile").Enabled = False

EventExitSub:
    End Sub
    ''' <summary>
    ''' While a transfer is running, this only asks it to stop, first sending StartCmd &amp; "a"
    ''' when ReceiveNoEcho is set. Otherwise it closes the log, sets the handle back to 0 and
    ''' re-enables the receive and display commands.
    ''' </summary>
    Private Sub mnuCloseLog_Click()

        If DoProcessShow Then
            If ReceiveNoEcho Then
                SendCommand3(StartCmd & "a", 0, False)
            End If
            CancelSend = True
        Else
            FileClose(hLogFile)
            hLogFile = 0
            mnuReceiveFile.Enabled = True
            tbrToolbar.Buttons("OpenLogFile").Enabled = True
            txtTerm.ReadOnly = True
            mnuDisplayFile.Enabled = True
            tbrToolbar.Buttons("buttonDisplayFile").Enabled = True
        End If
    End Sub
    Public Sub mnuDisplayFile_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDisplayFile.Popup
        mnuDisplayFile_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Disables every command that could interfere and sets StartSending, which also makes the
    ''' indicator clicks do nothing. The controls are restored here only when the directory step
    ''' returns DirRet = 0.
    ''' </summary>
    Public Sub mnuDisplayFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDisplayFile.Click

        Dim SaveEnabled As Boolean

        tbrToolbar.Buttons("buttonDisplayFile").Enabled = False
        tbrToolbar.Buttons("OpenLogFile").Enabled = False
        tbrToolbar.Buttons("TransmitTextFile").Enabled = False
        mnuDisplayFile.Enabled = False
        mnuReceiveFile.Enabled = False
        mnuSendText.Enabled = False
        mnuFileExit.Enabled = False
        mnuChatMode.Enabled = False
        mnuHelpAbout.Enabled = False
        ' SaveEnabled remembers whether save and clear were enabled so they can be restored
        ' afterwards.
        If mnuClearScreen.Enabled Then
            tbrToolbar.Buttons("SaveFile").Enabled = False
            mnuClearScreen.Enabled = False
            mnuSaveScreen.Enabled = False
            SaveEnabled = True
        End If

        StartSending = True

        ' In mimic mode the user is shown a message and Timer4 is armed for 30000 ms, 30 seconds.
        ' The menus stay disabled when this method returns.
        If (mimicOn) Then
            ret = MsgBox(LoadString(149), MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, LoadString(77))
            MimicDisplay = True
            mnuMimicDisconnect.Enabled = False
            Timer4.Interval = 30000
            Timer4.Enabled = True
        Else
            tbrToolbar.Buttons("EmbossFile").Enabled = False
            tbrToolbar.Buttons("Directory").Enabled = False
            mnuEmbossFile.Enabled = False
            mnuMBMemory.Enabled = False
            mnuMBDisconnect.Enabled = False
            ' If the mode was on, it is switched off for the display, and DisplayFile = 1 records
            ' that it must be switched back on afterwards.
            If Not embOff Then
                SendCommand3(StartCmd & "em off" & EndCmd, 0, False)
                embOff = True
                DisplayFile = 1
                mnuMimicDisconnect.Enabled = False
            Else
                DisplayFile = 0
                mnuMimicConnect.Enabled = False
            End If

            ' The outcome is read from DirRet. A value of 0 means the display finished at once,
            ' and any other value hands over to StartTiming.
            mnuMBDirectory_Click()

            If DirRet = 0 Then
                ' Restores the mode that was switched off above, then turns the port echo off if
                ' Echo is set.
                If DisplayFile > 0 Then
                    SendCommand3(StartCmd & "em on" & EndCmd, 0, False)
                    embOff = False
                End If
                If Echo Then
                    SendCommand3(StartCmd & MBPort & " off" & EndCmd, 0, False)
                End If
                DisplayFile = 0
                If Not embOff Then
                    mnuMimicDisconnect.Enabled = True
                Else
                    mnuMimicConnect.Enabled = True
                End If
                tbrToolbar.Buttons("EmbossFile").Enabled = True
                tbrToolbar.Buttons("Directory").Enabled = True
                tbrToolbar.Buttons("buttonDisplayFile").Enabled = True
                tbrToolbar.Buttons("OpenLogFile").Enabled = True
                tbrToolbar.Buttons("TransmitTextFile").Enabled = True
                mnuDisplayFile.Enabled = True
                mnuReceiveFile.Enabled = True
                mnuSendText.Enabled = True
                mnuFileExit.Enabled = True
                mnuChatMode.Enabled = True
                mnuHelpAbout.Enabled = True
                mnuMBDisconnect.Enabled = True
                ' Save and clear come back only if they were enabled before this method disabled
                ' them.
                If SaveEnabled Then
                    tbrToolbar.Buttons("SaveFile").Enabled = True
                    mnuClearScreen.Enabled = True
                    mnuSaveScreen.Enabled = True
                End If
                mnuEmbossFile.Enabled = True
                mnuMBMemory.Enabled = True
                StartSending = False
            Else
                ' With a nonzero DirRet, the controls stay disabled and StartSending stays set.
                StartTiming()
            End If
        End If
        txtTerm.Focus()
    End Sub

End Class
