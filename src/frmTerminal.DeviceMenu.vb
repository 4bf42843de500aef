' Handles the form's device menus: connecting to and disconnecting from the device, the memory
' entry, and switching the form in and out of mimic mode over the AxMSCom serial control. The
' connect and disconnect paths largely mirror each other, flipping matching menu items, toolbar
' buttons, indicator images and labels, so a change on one side usually needs the matching change
' on the other. Shared form state ties the methods together. MBOpen decides whether mimic menu
' clicks are redirected to the image handlers, and DirRet carries the outcome of the port dialogs.
' Echo is saved to OldEcho on mimic connect and restored on mimic disconnect, and ScreenSaved
' controls the save-screen prompt. DeviceVersionText reads VerStr, sets the V803 and V805 flags,
' and builds a version caption ending in a language suffix.
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmTerminal
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shuts the device session down and returns the form to its unconnected layout. It sends the
    ''' off commands, disables every device-only menu item and toolbar button, reopens the emboss
    ''' side when embOff is False, clears the version state, and finally closes the port and zeroes
    ''' Connected.
    ''' </summary>
    Private Sub do_mbDisconnect()

        ' New-version devices take two commands, and only the last of them passes 1000 and True to
        ' SendCommand2. Older devices take four commands, all with 0 and False.
        If MBNewVersion Then
            If BootVersion Then
                BootVersion = False
            End If
            user_only = False
            SendCommand2(StartCmd + "nw off" + EndCmd, 0, False)
            SendCommand2(StartCmd + "pc " + MBPort + " off" + EndCmd, 1000, True)
        Else
            SendCommand2(StartCmd + MBPort + " off" + EndCmd, 0, False)
            SendCommand2(StartCmd + "em on" + EndCmd, 0, False)
            SendCommand2(StartCmd + "nw off" + EndCmd, 0, False)
            SendCommand2(StartCmd + "pc off" + EndCmd, 0, False)
        End If

        mnuMBConnect.Enabled = True

        mnuMBDisconnect.Enabled = False
        mnuMBMemory.Enabled = False
        tbrToolbar.Buttons.Item("Directory").Enabled = False

        mnuSendText.Enabled = False
        mnuEmbossFile.Enabled = False
        tbrToolbar.Buttons.Item("EmbossFile").Enabled = False
        tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = False
        mnuChatMode.Enabled = False
        mnuChatMode.Checked = False
        mnuUpgradeMB.Enabled = False
        tbrToolbar.Buttons.Item("UpgradeMBSoftware").Enabled = False

        mnuReceiveFile.Enabled = False
        mnuDisplayFile.Enabled = False
        tbrToolbar.Buttons.Item("OpenLogFile").Enabled = False
        tbrToolbar.Buttons.Item("buttonDisplayFile").Enabled = False
        ' MBOpen is cleared before embOpen runs, so anything embOpen checks already sees the
        ' device as closed.
        MBOpen = False
        If embOff = False Then
            embOpen()
        End If

        ' The version flags are cleared so that DeviceVersionText does not use a previous device's
        ' version.
        VerStr = ""
        V803 = False
        V805 = False
        Text0.Enabled = True
        Text0.Text = LoadString(133)
        Text0.Enabled = False
        Text1.Enabled = True
        Text1.Text = LoadString(135)
        Text1.Enabled = False
        Text1.Visible = True
        Frame1(1).Visible = True
        mnuMimicConnect.Enabled = True

        mnuMimicConnect.Text = LoadString(14)
        mnuMimicDisconnect.Text = LoadString(15)
        ToolTip1.SetToolTip(imgNotConnected(1), LoadString(134))
        ToolTip1.SetToolTip(imgConnected(1), LoadString(134))
        imgNotConnected(0).BringToFront()
        sbrStatus.Visible = False

        ' The port is closed last, after every off command has been queued through it.
        If AxMSCom.IsOpen Then
            AxMSCom.Close()
        End If
        Connected = 0
    End Sub

    Public Sub mnuMBDisconnect_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBDisconnect.Popup
        mnuMBDisconnect_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuMBDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBDisconnect.Click
        ' The save prompt appears only while there is screen content that could be cleared,
        ' outside boot mode, and not yet saved. Cancel aborts the whole disconnect, leaving the
        ' session open.
        If mnuClearScreen.Enabled = True And BootVersion = False And ScreenSaved = False Then
            Dim Response As Short = MsgBox(LoadString(178), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, LoadString(137))
            If Response = MsgBoxResult.Cancel Then Exit Sub
            If Response = MsgBoxResult.Yes Then
                mnuSaveScreen_Click(mnuSaveScreen, New System.EventArgs())
                If ret = MsgBoxResult.Cancel Then Exit Sub
            End If
        End If

        ' Marking the screen as saved stops any later path in this disconnect from prompting a
        ' second time.
        ScreenSaved = True

        ' Chat mode is switched off through its own click handler while the link is still up, so
        ' that handler can still talk to the device.
        If mnuChatMode.Checked = True Then
            mnuChatMode_Click(eventSender, eventArgs)
        End If

        do_mbDisconnect()

        ' do_mbDisconnect already closes the port. The IsOpen guard makes this second close do
        ' nothing in that case.
        If AxMSCom.IsOpen Then
            AxMSCom.Close()
        End If
        Connected = 0

        mnuHelpTopics.Enabled = True

        Me.Text = Caption
        txtTerm.Text = ""
        Me.MaximizeBox = False
        sbrStatus.Visible = False
        BufferSize = 0
        mnuPortSettings.Visible = False
    End Sub

    ''' <summary>
    ''' The Popup handlers in this file route straight to the matching Click handler, so opening a
    ''' menu has the same effect as clicking it.
    ''' </summary>
    Public Sub mnuMBMemory_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBMemory.Popup
        mnuMBMemory_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuMBMemory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMBMemory.Click

        ' MBManagement is raised only for the duration of the directory call, so
        ' mnuMBDirectory_Click can tell it was reached from the memory entry. It is lowered again
        ' as soon as that call returns.
        MBManagement = True
        mnuMBDirectory_Click()
        MBManagement = False

        ' With echo on, the port-off command is sent afterwards through SendCommand3.
        If Echo = True Then
            SendCommand3(StartCmd + MBPort + " off" + EndCmd, 0, False)
        End If

        txtTerm.Focus()
    End Sub

    ''' <summary>
    ''' Returns True when a port answers the probe. DirRet tells the caller why a False came back: 0
    ''' means the user cancelled one of the two dialogs, and 1 means the probe found no port.
    ''' </summary>
    Private Function mimic_connected() As Boolean

        Dim port As Short

        GoodPort = 0
        ' Each dialog reports through DirRet, and 0 means the dialog was dismissed without going
        ' on.
        PortSelect.DefInstance.ShowDialog()
        If DirRet = 0 Then
            mimic_connected = False
            Exit Function
        End If

        frmCheck.DefInstance.Text = LoadString(139)
        frmCheck.DefInstance.Text1.Text = LoadString(183)
        frmCheck.DefInstance.Command1.Text = LoadString(34)
        frmCheck.DefInstance.Command2.Text = LoadString(26)
        frmCheck.DefInstance.ShowDialog()
        If DirRet = 0 Then
            mimic_connected = False
            Exit Function
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' All four ValidPort slots are cleared, although the probe loop below only tests slot 0.
        For port = 0 To 3
            ValidPort(port) = False
        Next port

        'Check the ports for a connection
        On Error Resume Next
        For port = 0 To 0
            System.Windows.Forms.Application.DoEvents()
            If AxMSCom.IsOpen = False Then
                AxMSCom.Open()
                If Err.Number <> 0 Then GoTo NextPort
            End If
            ValidPort(port) = True
            ' The port counts as valid only if sending the ETX character succeeds. On failure the
            ' port is closed again so a later attempt starts from a closed state.
            If SendChar(Chr(ETX)) = False Then
                ValidPort(port) = False
                If AxMSCom.IsOpen = True Then AxMSCom.Close()
            Else
                ' GoodPort is one-based, so 0 can mean that no port answered. Probing port 0
                ' successfully gives GoodPort = 1.
                GoodPort = port + 1
                Exit For
            End If
NextPort:
        Next port
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        mimic_connected = (GoodPort > 0)
        ' Setting DirRet to 1 separates a failed probe from a user cancel, so the caller shows its
        ' warning only for the failure.
        If GoodPort = 0 Then DirRet = 1
    End Function

    Public Sub mnuMimicConnect_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMimicConnect.Popup
        mnuMimicConnect_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuMimicConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMimicConnect.Click
        ' While the device session is open, the menu item acts as the connected image instead of
        ' starting mimic mode.
        If MBOpen = True Then
            imgConnected_Click(imgConnected(1), New System.EventArgs())
            Exit Sub
        End If
        ' Echo is cleared before probing so that the probe is not echoed; mimic disconnect sets
        ' it back from OldEcho.
        OldEcho = Echo
        Echo = False
        If mimic_connected() = False Then
            ' DirRet = 0 means the user cancelled, so the caller exits quietly. Any other failure
            ' shows the warning.
            If DirRet = 0 Then Exit Sub
            ret = MsgBox(LoadString(184), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, LoadString(139))

        Else
            'Change the Form Menu Drives the Mimic Mode
            Me.Text = LoadString(140)
            ' The status panel shows the live port settings followed by the port name.
            Dim PName As String = " - " + AxMSCom.PortName
            Settings.Text = AxMSCom.Settings + PName
            Settings.ToolTipText = LoadString(102)
            Text1.Enabled = True
            Text1.Text = LoadString(134)
            Text1.Enabled = False
            imgConnected(1).BringToFront()

            'The need to work in Mimic Mode Flag. False=> Normal Mode
            mimicOn = True

            'Disable the Set Port Settings from Terminal Mode
            Text0.Visible = False
            Frame1(0).Visible = False
            txtTerm.ReadOnly = False
            txtTerm.Text = ""
            txtTerm.SelectionStart = 0 'Set the Cursor to the begin of Box
            ' From here on, device-only menus and toolbar buttons are disabled or hidden so they
            ' cannot be used while in mimic mode. mnuMimicDisconnect_Click brings them back.
            mnuMimicConnect.Enabled = False
            mnuMimicDisconnect.Enabled = True
            mnuMBConnect.Enabled = False
            Bar1.Visible = False
            mnuUpgradeMB.Visible = False
            mnuMBConnect.Visible = False
            mnuMBDisconnect.Visible = False
            mnuMBMemory.Visible = False
            mnuChatMode.Enabled = False
            mnuChatMode.Checked = False
            mnuEmbossFile.Visible = False
            sbrStatus.Panels.Item(0).Text = LoadString(251) + ":"
            tbrToolbar.Buttons.Item("sepBar3").Visible = False
            tbrToolbar.Buttons.Item("Directory").Visible = False
            tbrToolbar.Buttons.Item("EmbossFile").Visible = False
            tbrToolbar.Buttons.Item("UpgradeMBSoftware").Visible = False

            ToolTip1.SetToolTip(imgNotConnected(1), LoadString(105))
            ToolTip1.SetToolTip(imgConnected(1), LoadString(105))
            ' The settings string starts with the baud rate. At 115200 only checkIgn is set and
            ' the file-transfer items stay off. Any other rate, for example "9600,n,8,1" (whose
            ' first six characters are "9600,n"), turns echo on and enables receiving, sending and
            ' displaying files.
            If Mid(AxMSCom.Settings, 1, 6) = "115200" Then
                checkIgn = True
            Else
                Echo = True
                mnuReceiveFile.Text = LoadString(60)
                mnuDisplayFile.Text = LoadString(61)
                mnuSendText.Text = LoadString(62)
                mnuReceiveFile.Enabled = True
                mnuSendText.Enabled = True
                sbrStatus.Visible = True
                tbrToolbar.Buttons.Item("OpenLogFile").Enabled = True
                tbrToolbar.Buttons.Item("OpenLogFile").ToolTipText = LoadString(81)
                tbrToolbar.Buttons.Item("TransmitTextFile").ToolTipText = LoadString(83)
                tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = True
                tbrToolbar.Buttons.Item("buttonDisplayFile").ToolTipText = LoadString(82)
                buttonDisplayFile.Enabled = True
                mnuDisplayFile.Enabled = True

            End If
            ' Frame1(1) is placed 2.2 of its own widths in from the right edge, and Text1 sits
            ' directly to its left. The twips round trip is linear, so with a client width of 600
            ' px and a frame 20 px wide, the frame lands near 600 - 44 = 556 px.
            Frame1(1).Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - VB6.PixelsToTwipsX(Frame1(1).Width) * 2.2)
            Text1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1(1).Left) - VB6.PixelsToTwipsX(Text1.Width))
            CancelPicture()
            sbrStatus.Visible = True
            ' Clearing ScreenSaved makes the save-screen prompt appear when mimic mode is later
            ' left.
            ScreenSaved = False
            Me.MaximizeBox = True


            ' For Arabic, TestVer is set and a larger font is applied to the current selection of
            ' the terminal box.
            If ValidLanguage = Languages.Arabic Then
                TestVer = 1
                txtTerm.SelectionFont = New System.Drawing.Font("Batang", 19.0!, System.Drawing.FontStyle.Regular)
            End If

            StartTiming()
        End If

    End Sub

    Public Sub mnuMimicDisconnect_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMimicDisconnect.Popup
        mnuMimicDisconnect_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuMimicDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMimicDisconnect.Click
        ' While the device session is open, this item acts as the not-connected image instead of
        ' leaving mimic mode.
        If MBOpen = True Then
            imgNotConnected_Click(imgNotConnected(1), New System.EventArgs())
            Exit Sub
        End If

        If mnuClearScreen.Enabled = True And BootVersion = False And ScreenSaved = False Then
            ' This uses the same save prompt as the device disconnect. The answer goes into the
            ' form field ret, and Cancel leaves mimic mode running.
            ret = MsgBox(LoadString(178), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, LoadString(179))
            If ret = MsgBoxResult.Cancel Then Exit Sub
            If ret = MsgBoxResult.Yes Then
                mnuSaveScreen_Click(mnuSaveScreen, New System.EventArgs())
                If ret = MsgBoxResult.Cancel Then Exit Sub
            End If
        End If

        Me.Text = Caption
        Text1.Enabled = True
        Text1.Text = LoadString(135)
        Text1.Enabled = False
        imgNotConnected(1).BringToFront()

        If AxMSCom.IsOpen Then
            AxMSCom.Close()
        End If

        'The need to work in Mimic Mode Flag. False=> Normal Mode
        mimicOn = False
        ' Echo goes back to the value saved in mnuMimicConnect_Click, undoing the echo change that
        ' the connect path may have made.
        Echo = OldEcho
        ' The indicators are laid out right to left. Frame1(0) sits 1.2 of its widths in from the
        ' right edge, with Text0 to its left. Frame1(1) follows 1.2 of its own widths left of
        ' Text0, and Text1 to the left of that.
        Frame1(0).Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.ClientRectangle.Width) - VB6.PixelsToTwipsX(Frame1(0).Width) * 1.2)
        Text0.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1(0).Left) - VB6.PixelsToTwipsX(Text0.Width))
        Frame1(1).Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Text0.Left) - VB6.PixelsToTwipsX(Frame1(1).Width) * 1.2)
        Text1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1(1).Left) - VB6.PixelsToTwipsX(Text1.Width))

        Text0.Visible = True
        Frame1(0).Visible = True
        mnuMimicConnect.Enabled = True
        mnuMimicDisconnect.Enabled = False
        mnuMBConnect.Enabled = True
        ' The captions loaded here replace the mimic-mode captions set on connect, and the items
        ' stay disabled until a device connects.
        mnuReceiveFile.Text = LoadString(1)
        mnuSendText.Text = LoadString(3)
        mnuDisplayFile.Text = LoadString(2)
        mnuReceiveFile.Enabled = False
        mnuDisplayFile.Enabled = False
        mnuSendText.Enabled = False
        mnuEmbossFile.Visible = True
        mnuChatMode.Enabled = False
        mnuChatMode.Checked = False
        Bar1.Visible = True
        mnuUpgradeMB.Visible = True
        mnuMBConnect.Visible = True
        mnuMBDisconnect.Visible = True
        mnuMBMemory.Visible = True
        sbrStatus.Visible = False

        tbrToolbar.Buttons.Item("sepBar3").Visible = True
        tbrToolbar.Buttons.Item("Directory").Visible = True
        tbrToolbar.Buttons.Item("EmbossFile").Visible = True
        tbrToolbar.Buttons.Item("UpgradeMBSoftware").Visible = True
        tbrToolbar.Buttons.Item("OpenLogFile").Enabled = False
        tbrToolbar.Buttons.Item("TransmitTextFile").ToolTipText = LoadString(86)
        tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = False
        tbrToolbar.Buttons.Item("OpenLogFile").ToolTipText = LoadString(84)
        tbrToolbar.Buttons.Item("buttonDisplayFile").ToolTipText = LoadString(85)
        tbrToolbar.Buttons.Item("buttonDisplayFile").Enabled = False
        txtTerm.Text = ""

        ' Marking the screen as saved keeps the next disconnect prompt from firing for content
        ' left over from mimic mode.
        ScreenSaved = True
        Me.MaximizeBox = False
        sbrStatus.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the device caption from VerStr and the current language, and sets V803 and V805 as a
    ''' side effect. If VerStr is empty, the flags and status bar are left alone and only the
    ''' language suffix is returned.
    ''' </summary>
    Private Function DeviceVersionText() As String

        Dim VersionStr As String
        Dim poVer As Short

        If Len(VerStr) > 0 Then
            If MBNewVersion Then
                ' Only the digit just before the first dot, and the two digits after it, are
                ' examined. With no dot (InStr gives 0) or a dot in first position, both flags are
                ' set.
                poVer = InStr(1, VerStr, ".")
                If poVer > 1 Then
                    If (Mid(VerStr, poVer - 1, 1) > "8") Then
                        V803 = True
                        V805 = True
                    ElseIf (Mid(VerStr, poVer - 1, 1) = "8") Then
                        ' Versions with fewer than two digits after the dot set neither flag.
                        If Len(VerStr) >= poVer + 2 Then
                            If Mid(VerStr, poVer + 1, 1) > "0" Then
                                V803 = True
                                V805 = True
                            ElseIf Mid(VerStr, poVer + 2, 1) > "2" Then
                                V803 = True
                                If (Mid(VerStr, poVer + 2, 1) > "4") Then
                                    V805 = True
                                End If
                            End If
                        End If
                    End If
                Else
                    V803 = True
                    V805 = True
                End If
            End If
            sbrStatus.Visible = True
            If Option2 > 0 Then
                If MBNewVersion Then
                    ' On new-version devices with options, the status bar shows only when V805 is
                    ' set or Option2 is at least 2. A version string longer than nine characters,
                    ' or Option2 = 2, selects the middle name prefix unless Option2 is 3.
                    sbrStatus.Visible = (V805 Or (Option2 >= 2))
                    poVer = Len(VerStr)
                    If Option2 = 3 Then
                        VersionStr = "Mountbatten Learning System "
                    ElseIf poVer > 9 Or Option2 = 2 Then
                        VersionStr = "Mountbatten Professional "
                    Else
                        VersionStr = "Mountbatten Writer Plus "
                    End If
                    VersionStr = VersionStr + LoadString(271) + VerStr
                Else
                    VersionStr = "Mountbatten Option 2 " + LoadString(271) + VerStr
                    sbrStatus.Visible = False
                End If
            Else
                If MBNewVersion Then
                    VersionStr = "Mountbatten Writer "
                Else
                    VersionStr = "Mountbatten Standard "
                End If
                VersionStr = VersionStr + LoadString(271) + VerStr
                sbrStatus.Visible = False
            End If
        End If

        ' Each language appends its own suffix string. For French_Toolkit and Belgium the two
        ' suffixes swap depending on V803, and languages not listed append nothing.
        Select Case ValidLanguage
            Case Languages.U_S_
                VersionStr = VersionStr + LoadString(200)
            Case Languages.U_K
                VersionStr = VersionStr + LoadString(201)
            Case Languages.English_Canada
                VersionStr = VersionStr + LoadString(202)
            Case Languages.English_Australia
                VersionStr = VersionStr + LoadString(203)
            Case Languages.French_Toolkit
                If V803 Then
                    VersionStr = VersionStr + LoadString(204)
                Else
                    VersionStr = VersionStr + LoadString(207)
                End If
            Case Languages.French_Canada
                VersionStr = VersionStr + LoadString(205)
            Case Languages.French_Canada_Toolkit
                VersionStr = VersionStr + LoadString(206)
            Case Languages.Belgium
                If V803 Then
                    VersionStr = VersionStr + LoadString(207)
                Else
                    VersionStr = VersionStr + LoadString(204)
                End If
            Case Languages.Spanish
                VersionStr = VersionStr + LoadString(208)
            Case Languages.German
                VersionStr = VersionStr + LoadString(209)
            Case Languages.Norwegian
                VersionStr = VersionStr + LoadString(210)
            Case Languages.Swedish
                VersionStr = VersionStr + LoadString(211)
            Case Languages.Dutch
                VersionStr = VersionStr + LoadString(212)
            Case Languages.Danish
                VersionStr = VersionStr + LoadString(213)
            Case Languages.Italian
                VersionStr = VersionStr + LoadString(214)
            Case Languages.Japanese
                VersionStr = VersionStr + LoadString(215)
            Case Languages.Taiwan
                VersionStr = VersionStr + LoadString(216)
            Case Languages.China
                VersionStr = VersionStr + LoadString(218)
            Case Languages.Hong_Kong
                VersionStr = VersionStr + LoadString(219)
            Case Languages.Korea
                VersionStr = VersionStr + LoadString(217)
            Case Languages.Portugal
                VersionStr = VersionStr + LoadString(220)
            Case Languages.Brazil
                VersionStr = VersionStr + LoadString(221)
            Case Languages.Israel
                VersionStr = VersionStr + LoadString(222)
            Case Is = Languages.Arabic
                VersionStr = VersionStr + LoadString(223)
            Case Is = Languages.Thai
                VersionStr = VersionStr + LoadString(224)
            Case Is = Languages.Turkish
                VersionStr = VersionStr + LoadString(225)
        End Select
        DeviceVersionText = VersionStr
    End Function

    ''' <summary>
    ''' Opening the receive-file menu runs its click handler directly.
    ''' </summary>
    Public Sub mnuReceiveFile_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReceiveFile.Popup
        mnuReceiveFile_Click(eventSender, eventArgs)
    End Sub
End Class
