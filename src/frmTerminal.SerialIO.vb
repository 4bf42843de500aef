' Serial terminal logic for the form. AxMSCom_OnComm reads each chunk of bytes from the serial
' port and sends it down one of four paths. It can pass the chunk to ShowData on the UI thread
' through Invoke, append it to TmpStr through ShowData3, store it in a boot-time flag, or replay
' it as keystrokes. ShowData normalises backspaces and line ends, strips "{PC?}" control strings,
' writes the text to txtTerm and appends it to the log file. SendChar sends the characters that
' the key handlers produce, then waits on Timer3. Timer4 ends directory listings and file
' displays. The flags WaitCmd, DisplayFile, MimicDisplay, MemFlash and ReceiveNoEcho decide which
' path each chunk takes.
#Region " Imports "

Imports System.Threading
Imports System.Text
Imports System.Diagnostics
Imports System.IO.Ports

#End Region

Partial Friend Class frmTerminal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowDataCallback is invoked through Me.Invoke so that ShowData runs on the UI thread. The
    ''' serial DataReceived event is raised on a worker thread.
    ''' </summary>
    Public Delegate Sub ShowDataDelegate(ByRef data As String)

    ''' <summary>
    ''' Static locals keep their values between calls, so TL holds the text length from the most
    ''' recent screen update. preStr and preLen are not local, so a control string split across two
    ''' chunks is still recognised.
    ''' </summary>
    Private Sub ShowData(ByRef Data As String)
        Static ShowData_Pos As Short
        Static ShowData_Buf As String
        Static ShowData_Max As Short
        Static ShowData_Code As Short
        Static ShowData_Char As String
        Static TL As Long

        ' Only error number 28 gets any handling at VS_ERROR. Any other runtime error ends the
        ' call without output.
        On Error GoTo VS_ERROR

        ' mbTest is set while VS_ERROR waits in its DoEvents loop. Chunks that arrive during that
        ' wait only set mbOk and are neither shown nor logged.
        If mbTest Then
            mbOk = True
            Exit Sub
        End If

        ' File or mimic display skips the screen preparation but still runs the parsing below.
        ' When WaitCmd, SendFile or ReceiveFile is set, the chunk skips all parsing and display
        ' and goes straight to the command buffer or the log.
        If DisplayFile > 1 Or MimicDisplay Then
            'no screen update needed
        ElseIf Not WaitCmd And Not SendFile And Not ReceiveFile Then
            ' The text box is trimmed and the caret is moved to the end, so the later SelectedText
            ' assignment appends at the end.
            If Not MemFlash Then
                'update the screen within 1-2 seconds
                TL = Len(txtTerm.Text)
                ' Past 32768 characters the first 2048 are dropped. For example, 33000 characters
                ' become 30952.
                If TL > 32768 Then
                    txtTerm.Text = Mid(txtTerm.Text, 2049)
                    TL = Len(txtTerm.Text)
                End If
                txtTerm.SelectionStart = TL 'move to the end
            Else
                ' MemFlash data bypasses the backspace and line-feed handling and is taken
                ' unchanged at Nxt0.
                GoTo Nxt0
            End If
        Else
            ' The log below gets this chunk as it came, not what an earlier call left.
            ShowData_Buf = Data
            GoTo VS_NEXT1
        End If

        Do
            ' Each backspace removes itself and the character before it. For example, "ab" &
            ' vbBack & "c" has the backspace at position 3, which gives Left(Data, 1) "a" plus
            ' "c", so "ac". A backspace at position 1 instead selects the last character already
            ' in txtTerm, so the later SelectedText assignment overwrites it.
            ShowData_Pos = InStr(Data, vbBack) 'remove backspace

            If ShowData_Pos Then
                If ShowData_Pos = 1 Then
                    If TL > 0 Then
                        txtTerm.SelectionStart = TL - 1
                        txtTerm.SelectionLength = 1
                    End If
                    Data = Mid(Data, ShowData_Pos + 1)
                Else
                    Data = Microsoft.VisualBasic.Left(Data, ShowData_Pos - 2) & Mid(Data, ShowData_Pos + 1)
                End If
            End If
        Loop Until ShowData_Pos = 0

        Do
            ' All line feeds are removed first, and the next loop adds one back after every
            ' carriage return. For example, "a" & vbCr & vbLf & "b" becomes "a" & vbCr & "b" here
            ' and then "a" & vbCrLf & "b". A lone CR becomes CRLF and a lone LF disappears.
            ShowData_Pos = InStr(Data, vbLf) 'remove line feed
            If ShowData_Pos Then
                Data = Microsoft.VisualBasic.Left(Data, ShowData_Pos - 1) & Mid(Data, ShowData_Pos + 1)
            End If
        Loop Until ShowData_Pos = 0

        ShowData_Pos = 1
        Do
            ' After a line feed is inserted, ShowData_Pos is moved onto it, so the next search
            ' starts past that CR and does not find the same one again. The position starts at 1
            ' because InStr needs a start of at least 1.
            ShowData_Pos = InStr(ShowData_Pos, Data, vbCr)
            If ShowData_Pos Then
                Data = Microsoft.VisualBasic.Left(Data, ShowData_Pos) & vbLf & Mid(Data, ShowData_Pos + 1)
                ShowData_Pos += 1
            End If
        Loop Until ShowData_Pos = 0

Nxt0:
        ' In MemFlash mode the chunk skips brace parsing, and Nxt1 does not write it to the
        ' screen.
        If MemFlash Then
            ShowData_Buf = Data
            GoTo Nxt1
        End If

        ' The chunk is scanned one character at a time into ShowData_Buf. Characters inside a
        ' possible control string are held in preStr until the string completes or aborts.
        ShowData_Pos = 0
        ShowData_Max = Len(Data)
        ShowData_Buf = ""

        Do While ShowData_Pos < ShowData_Max
            ShowData_Pos += 1
            ShowData_Char = Mid(Data, ShowData_Pos, 1)

            ' A "{" flushes any pending partial control string as plain text and starts a new one.
            ' It does this even when the "{" falls inside another string.
            If ShowData_Char = "{" Then
                'record a control string 
                'save the report from the serial 
                'ports for data transmission
                ShowData_Buf = ShowData_Buf & preStr
                preStr = "{" 'save the brace
                preLen = 1
                'recording
            ElseIf preLen = 4 Then
                ' A control string is recognised only as "{PC" plus one code character plus "}".
                ' For example, "{PC" & Chr(&HFC) & "}" becomes a single Chr(0). Any other
                ' four-character string, or a fifth character that is not "}", goes back into the
                ' output unchanged.
                If ShowData_Char = "}" Then
                    If Microsoft.VisualBasic.Left(preStr, 3) = "{PC" Then
                        'special character
                        ShowData_Code = Asc(Microsoft.VisualBasic.Right(preStr, 1))
                        Select Case (ShowData_Code)
                            Case &HFD
                                'show the end of the receive file
                                ReceiveFinished = True
                            Case &HFC
                                ShowData_Buf = ShowData_Buf & Chr(0)
                            Case &HFB
                                ShowData_Buf = ShowData_Buf & Chr(&H1A)
                            Case Else
                                ' Codes 0, &H11 and &H1A switch the command delimiters to doubled
                                ' braces, and every other code switches them to single braces.
                                ' SendCommand3 calls and the ESC and End keys use StartCmd and
                                ' EndCmd, and the keys send one or two braces according to their
                                ' length.
                                If ShowData_Code = &H0S Or ShowData_Code = &H11S Or ShowData_Code = &H1AS Then
                                    StartCmd = "{{"
                                    EndCmd = "}}"
                                Else
                                    StartCmd = "{"
                                    EndCmd = "}"
                                End If
                                If ShowData_Code = &H11S Then
                                    DevInfo(4) = 1 'Force Taiwan option
                                    TaiwanSpecial = True 'special case
                                Else
                                    TaiwanSpecial = False 'no Taiwan special character
                                End If

                                ' This remap runs after the &H11 case. For code &H11 under
                                ' language 17, DevInfo(4) is first set to 1 and then becomes 0,
                                ' because only a value of 10 maps to 1.
                                If ValidLanguage = 17 Then 'as Polish language
                                    'check if there is Taiwan language option
                                    If DevInfo(4) = 10 Then
                                        'use Polish special character
                                        DevInfo(4) = 1
                                    Else
                                        DevInfo(4) = 0
                                    End If
                                End If
                        End Select
                    Else
                        ShowData_Buf = ShowData_Buf & preStr & ShowData_Char
                    End If
                Else
                    'error control string, receover it
                    ShowData_Buf = ShowData_Buf & preStr & ShowData_Char
                End If
                ' After the fifth character, recording ends whatever the result.
                preStr = "" 'clean up the data string
                preLen = 0
            ElseIf preLen > 0 Then
                'continue to process receive buffer
                If ShowData_Char = " " Or ShowData_Char = vbCr Then
                    'error character in the buffer
                    ShowData_Buf = ShowData_Buf & preStr & ShowData_Char
                    ' A space or carriage return cannot occur inside a control string. The partial
                    ' string and that character are emitted as text.
                    preStr = "" 'clean up the data string
                    preLen = 0
                    'recording is over
                Else
                    ' The second through fourth characters accumulate here until preLen reaches 4.
                    preStr = preStr & ShowData_Char
                    preLen = preLen + 1
                End If
            Else
                ShowData_Buf = ShowData_Buf & ShowData_Char
            End If
        Loop

Nxt1:
        ' When there is no echo, the chunk is only counted, and Timer4 is restarted, so it fires
        ' after a quiet period instead of a fixed time after the first chunk.
        If ReceiveNoEcho Then
            Timer4.Enabled = False
            SCount = SCount + Len(ShowData_Buf)
            ' FLength advances by at most 5000 per call. For example, if SCount jumps from 0 to
            ' 12000, FLength moves to 5000 now and catches up on later chunks. ProgressBar1's
            ' Maximum must cover FLength, because ProgressBar rejects a Value outside its range.
            If BootVersion And SCount - FLength >= 5000 Then
                FLength = FLength + 5000 'show file progress
                frmCancelSend.DefInstance.Label3.Text = Str(FLength)
                frmCancelSend.DefInstance.ProgressBar1.Value = FLength
            End If
            If mimicOn Or BootVersion Then
                ' Without mimicOn or BootVersion, Timer4 keeps whatever interval was last set.
                Timer4.Interval = 2000 '2 seconds interval time 
            End If
            Timer4.Enabled = True
        ElseIf Not MemFlash Then
            ' After Timer4_Tick sets ReadOnly, received text is no longer added to the screen.
            If Not txtTerm.ReadOnly Then
                back_screen_string(ShowData_Buf) 'change the string for ReadOnly
                ' SelectedText replaces the current selection with the text. The selection is
                ' empty at the end, or holds the one character a leading backspace selected.
                txtTerm.SelectedText = ShowData_Buf
            End If
        End If

VS_NEXT1:
        ' In WaitCmd mode the chunk is appended to TmpStr for scanning and is not logged. During a
        ' directory listing, Timer4 is restarted at one second so its tick clears DoDir and
        ' WaitCmd after the last chunk.
        If WaitCmd Then 'scan the buffer
            If DoDir Then
                'reset timer for the end of change directory only
                Timer4.Enabled = False
                Timer4.Interval = 1000
                Timer4.Enabled = True
            End If
            TmpStr = TmpStr & Data
        ElseIf hLogFile Then
            'write the received data to the log file
            ShowData_Pos = 2
            ' ShowData_Pos starts at 2, the value of vbCancel, so one successful write leaves the
            ' loop. After an error, any reply except Cancel retries the write. The write's errors
            ' are read here, not at VS_ERROR.
            On Error Resume Next
            Do
                Err.Clear()
                back_screen_string(ShowData_Buf)
                ' Log writes use FilePut with no record number, so each chunk goes at the file's
                ' current position.
                FilePut(hLogFile, ShowData_Buf)
                If Err.Number Then
                    'error in the log file
                    ShowData_Pos = MsgBox(ErrorToString(), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo)
                    If ShowData_Pos = vbCancel Then
                        ' Cancel closes the log before the loop ends, so later chunks are not
                        ' written.
                        mnuCloseLog_Click()
                    End If
                End If
            Loop Until ShowData_Pos = vbCancel Or Err.Number = 0
            On Error GoTo VS_ERROR
        End If
        ' In file-display mode, Timer4 is restarted at five seconds, so Timer4_Tick restores the
        ' menus five seconds after the last chunk.
        If Not MemFlash Then
            If DisplayFile > 1 Or MimicDisplay Then
                Timer4.Enabled = False
                Timer4.Interval = 5000 'show the files display
                Timer4.Enabled = True
            Else
                txtTerm.SelectionStart = Len(txtTerm.Text) 'move to the end
            End If
        End If
        Exit Sub

VS_ERROR:
        ' In display mode, this sends StartCmd & "a" & EndCmd and then waits about two seconds for
        ' Timer4 with mbTest set.
        If Err.Number = 28 Then
            If DisplayFile > 1 Or MimicDisplay Then
                'no response within two seconds
                mbTest = True
                SendCommand3(StartCmd & "a" & EndCmd, 0, False)
                Timer4.Enabled = False
                Timer4.Interval = 2000
                Timer4.Enabled = True
                Cursor.Current = Cursors.Default
                ' Timer4_Tick always disables Timer4 before it returns, which ends this wait.
                ' While the wait runs, DoEvents lets other events run, including further ShowData
                ' calls.
                While Timer4.Enabled
                    System.Windows.Forms.Application.DoEvents()
                End While
                mbTest = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds an uppercased chunk to TmpStr when GoodPort is not set. This runs on the thread that
    ''' raised DataReceived, not through Invoke. The caller passes at least one character, so Asc
    ''' has a character to read.
    ''' </summary>
    Private Sub ShowData3(ByRef Data As String)
        Static DataLen As Short
        Static TmpLen As Short
        DataLen = Len(Data)
        TmpLen = Asc(Mid(Data, 1, 1))
        If DataLen > 1 Then
            TmpLen = Asc(Mid(Data, 2, 1))
        End If
        TmpStr = TmpStr & Data
    End Sub

    ''' <summary>
    ''' SerialData.Chars has the value 1, so only character events are read and Eof events are
    ''' ignored.
    ''' </summary>
    Private Sub AxMSCom_OnComm(ByVal eventSender As Object, ByVal eventArgs As System.IO.Ports.SerialDataReceivedEventArgs) Handles AxMSCom.DataReceived
        Dim BuffData(1024) As Byte
        Dim strdata As String
        Dim NewData As String = Nothing
        Dim EVMask As Short
        Dim ReadLen As Short
        Dim ReadIndex As Short

        EVMask = eventArgs.EventType
        Trace.WriteLine(EVMask)

        If EVMask = 1 Then
            ' Read returns up to 1024 of the bytes waiting on the port. A return of zero ends the
            ' call.
            ReadLen = AxMSCom.Read(BuffData, 0, 1024)
            If ReadLen = 0 Then
                Exit Sub
            End If

            ReadIndex = 0
            While ReadIndex < ReadLen 'received all data to Bufdata from mscomm
                strdata = Chr(BuffData(ReadIndex))
                ' Each byte becomes one character through Chr, and zero bytes become "?". A real
                ' Chr(0) can therefore only reach the screen through the "{PC" & Chr(&HFC) & "}"
                ' control string.
                If Asc(strdata) = 0 Then
                    NewData = NewData & "?"
                Else
                    NewData = NewData & strdata
                End If
                ReadIndex += 1
            End While

            If GoodPort Then 'can save receive string to file
                ' While flash_wait or get_permission is set during boot, the first received
                ' character's code is stored into get_permission, or into flash_wait when
                ' get_permission is not set. The rest of the chunk is dropped.
                If (BootVersion And (flash_wait Or get_permission)) Then
                    If get_permission Then
                        get_permission = Asc(NewData)
                    Else
                        flash_wait = Asc(NewData)
                    End If
                ElseIf ValidLanguage = 24 And TestVer = 1 Then
                    ' KorCount counts characters sent by the key handlers. Each positive count
                    ' skips one whole chunk, whatever its length.
                    If KorCount > 0 Then
                        KorCount -= 1
                    Else
                        ' ReadLen still holds the number of bytes read.
                        ReadIndex = 0
                        ' Timer2 is a one-shot guard. While it is enabled, KeyPress and the
                        ' language-24 KeyUp branch send nothing, so keys replayed here are not
                        ' sent back.
                        Timer2.Enabled = True
                        While ReadIndex < ReadLen 'received all data to Bufdata from mscomm
                            strdata = Chr(BuffData(ReadIndex))
                            ' SendKeys treats ^, + , % and ~ as modifiers or Enter. Wrapping them
                            ' in braces types them literally. Zero bytes become "?".
                            If Asc(strdata) = 0 Then
                                strdata = "?"
                            ElseIf strdata = "^" Then
                                strdata = "{^}"
                            ElseIf strdata = "+" Then
                                strdata = "{+}"
                            ElseIf strdata = "%" Then
                                strdata = "{%}"
                            ElseIf strdata = "~" Then
                                strdata = "{~}"
                            End If
                            SendKeys.SendWait(strdata)
                            test2_str &= strdata
                            ReadIndex += 1
                        End While
                    End If
                Else
                    ' Invoke blocks this thread until ShowData finishes on the UI thread, so
                    ' chunks are displayed in the order they were read.
                    Me.Invoke(ShowDataCallback, NewData)
                End If
            Else
                ShowData3(StrConv(NewData, vbUpperCase))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes each toolbar button, by its Name, to the handler of the matching menu item. A name
    ''' that is not listed does nothing.
    ''' </summary>
    Private Sub tbrToolBar_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbrToolbar.ButtonClick
        ' An error raised out of any menu handler is ignored here, and the click simply ends.
        On Error Resume Next
        Select Case eventArgs.Button.Name
            Case "OpenLogFile"
                mnuReceiveFile_Click(mnuReceiveFile, New System.EventArgs())
            Case "buttonDisplayFile"
                mnuDisplayFile_Click(mnuDisplayFile, New System.EventArgs())
            Case "SaveFile"
                mnuSaveScreen_Click(mnuSaveScreen, New System.EventArgs())
            Case "TransmitTextFile"
                mnuSendText_Click(mnuSendText, New System.EventArgs())
            Case "EmbossFile"
                mnuEmbossFile_Click(mnuEmbossFile, New System.EventArgs())
            Case "Directory"
                mnuMBMemory_Click(mnuMBMemory, New System.EventArgs())
            Case "UpgradeMBSoftware"
                mnuUpgradeMB_Click(mnuUpgradeMB, New System.EventArgs())
        End Select
    End Sub

    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        ' One-shot timer: the key handlers and AxMSCom_OnComm read its Enabled state as a guard
        ' window.
        Timer2.Enabled = False
    End Sub

    Private Sub Timer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer3.Tick
        ' SendChar sets Timer3 to 500 ms and returns early when the line is ready, so this tick
        ' still fires afterwards and clears WaitCmd. The interval goes back to 1000.
        Timer3.Enabled = False
        Timer3.Interval = 1000
        WaitCmd = False
    End Sub

    Private Sub Timer4_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer4.Tick
        ' The directory case and the display case are exclusive. In every case, Timer4 is disabled
        ' at the end, which makes it one-shot and lets VS_ERROR's wait loop finish.
        If DoDir Then
            DoDir = False
            WaitCmd = False
        ElseIf DisplayFile > 1 Or MimicDisplay Then
            If Not MimicDisplay Then
                DisplayFile = DisplayFile - 2
                ' DisplayFile is reduced by 2, and the emboss display is resumed only if something
                ' remains. For example, 3 becomes 1 and sends "em on", while 2 becomes 0 and sends
                ' nothing.
                If DisplayFile > 0 Then
                    'resume emboss file display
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
                tbrToolbar.Buttons.Item("EmbossFile").Enabled = True
                tbrToolbar.Buttons.Item("Directory").Enabled = True
                mnuEmbossFile.Enabled = True
                mnuMBMemory.Enabled = True
                mnuMBDisconnect.Enabled = True
            Else
                mnuMimicDisconnect.Enabled = False
            End If
            tbrToolbar.Buttons.Item("buttonDisplayFile").Enabled = True
            tbrToolbar.Buttons.Item("OpenLogFile").Enabled = True
            tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = True
            ' With ReadOnly set, ShowData stops inserting received text.
            txtTerm.ReadOnly = True
            mnuDisplayFile.Enabled = True
            mnuReceiveFile.Enabled = True
            mnuSendText.Enabled = True
            mnuFileExit.Enabled = True
            mnuChatMode.Enabled = True
            mnuHelpAbout.Enabled = True
            If Len(txtTerm.Text) > 0 Then
                tbrToolbar.Buttons.Item("SaveFile").Enabled = True
                mnuClearScreen.Enabled = True
                mnuSaveScreen.Enabled = True
            End If
            StartSending = False
            MimicDisplay = False
            txtTerm.SelectionStart = Len(txtTerm.Text) 'move to the end
            Cursor.Current = Cursors.Default
        End If
        Timer4.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns True when the character was written and the port became ready before Timer3's 500 ms
    ''' ran out. It returns False when Echo is set or on timeout. Only port index 0 is tried.
    ''' </summary>
    Private Function SendChar(ByVal chstr As String) As Boolean
        Dim PortIndex As Short
        Dim lstimer As Boolean

        ' The function's default return value is False, so an Echo exit reports failure.
        If Echo Then Exit Function
        SendChar = False
        'send a charater to the Hub port only.
        For PortIndex = 0 To 0
            ' scan_screen_string is skipped while checkIgn is set. KeyUp sets checkIgn around its
            ' F1 and F2 sends.
            If ValidPort(PortIndex) Then
                '=================================================================
                'disalbe the following two lines for special need
                If checkIgn = False And _
                (AltCode = 0 Or ValidLanguage = 14) Then
                    'for Chinese, Thailand, Korean and Japanese language
                    scan_screen_string(chstr)
                End If
                ' Under language 17 in real chat, a typed Chr(241) goes out as Chr(240). The F1
                ' key sets polSpecial, so its own Chr(&HF1), which is 241, passes unchanged.
                ' polSpecial is reset after every write.
                If Asc(chstr) = 241 And ValidLanguage = 17 And _
                realChat And Not polSpecial Then
                    chstr = Chr(240)
                End If
                'Set output to serial port(s).
                AxMSCom.Write(chstr)
                polSpecial = False

                test1_str &= chstr

                ' Restarting Timer3 gives the wait loop a fresh 500 ms. DoEvents lets the tick
                ' disable it, and DoEvents can also run other handlers re-entrantly.
                Timer3.Enabled = False
                Timer3.Interval = 500
                Timer3.Enabled = True
                Do
                    lstimer = True
                    System.Windows.Forms.Application.DoEvents()
                    ' Ready means the output buffer is empty and DSR is high. For port "s1" the
                    ' code checks CTS instead of DSR.
                    If MBPort <> "s1" Then
                        'wait untill you get the read echo 
                        lstimer = (lstimer And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding)
                    Else
                        lstimer = (lstimer And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding)
                    End If
                Loop Until lstimer Or Not Timer3.Enabled
                ' Timer3 is still enabled only if readiness came before the tick, so this is True
                ' on success.
                SendChar = Timer3.Enabled
                If mimicOn Then
                    Exit For 'only send data to the first port
                End If
            End If
        Next
    End Function


    ''' <summary>
    ''' Shows the elapsed connection time as "hh:mm:ss ". For example, 1 h 5 min 9 s shows as
    ''' "01:05:09 ". TimeSpan.Hours drops whole days, so the display wraps after 24 hours.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim tmpdif As TimeSpan
        ' This local TmpStr hides the form's TmpStr field, so the command buffer is not touched.
        Dim TmpStr As String

        tmpdif = Now.Subtract(StartTime)

        TmpStr = Nothing
        If tmpdif.Hours < 10 Then
            TmpStr = "0"
        End If
        TmpStr = TmpStr & tmpdif.Hours & ":"

        If tmpdif.Minutes < 10 Then
            TmpStr = TmpStr & "0"
        End If
        TmpStr = TmpStr & tmpdif.Minutes & ":"

        If tmpdif.Seconds < 10 Then
            TmpStr = TmpStr & "0"
        End If

        TmpStr = TmpStr & tmpdif.Seconds & " "

        ConnectTime.Text = TmpStr
    End Sub

    ''' <summary>
    ''' StartTime is reset, so the clock starts again from zero.
    ''' </summary>
    Private Sub StartTiming()
        StartTime = Now
        txtTerm.Focus()
        Timer1.Enabled = True
    End Sub

    Private Sub StopTiming()
        Timer1.Enabled = False
        ConnectTime.Text = ""
    End Sub

    Private Sub CancelPicture()
    End Sub

    Private Sub RestorePicture()
    End Sub


    Private Sub txtTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTerm.TextChanged
        ' And binds tighter than Or, so this reads StartSending Or (ValidLanguage = 24 And TestVer
        ' = 1).
        If StartSending Or ValidLanguage = 24 And TestVer = 1 Then
            ScreenSaved = False
        ElseIf Not mnuClearScreen.Enabled Then
            If Len(txtTerm.Text) > 0 Then
                ' The save and clear items are enabled only when text first appears, and disabled
                ' again when the box empties.
                mnuClearScreen.Enabled = True
                mnuSaveScreen.Enabled = True
                tbrToolbar.Buttons.Item("SaveFile").Enabled = True
                ScreenSaved = False
            End If
        ElseIf txtTerm.Text = "" Then
            mnuClearScreen.Enabled = False
            mnuSaveScreen.Enabled = False
            tbrToolbar.Buttons.Item("SaveFile").Enabled = False
        End If
    End Sub

    Private Sub txtTerm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTerm.KeyDown
        Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
        ' Backspace is marked handled while a port is connected or mimic is on, and Enter is
        ' marked handled in real chat.
        If e.KeyValue = Keys.Back AndAlso (Connected > 0 Or mimicOn) Then
            e.Handled = True
        End If
        If e.KeyValue = Keys.Return And realChat Then e.Handled = True
    End Sub

    Private Sub txtTerm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTerm.KeyPress
        Dim ShiftOn As Short
        Dim chstr As Char

        ShiftOn = Asc(e.KeyChar)
        ' The key character is converted through CurrentEncoding and only the first byte is kept.
        ' For a double-byte character, that is the lead byte.
        ShiftOn = (CurrentEncoding.GetBytes(e.KeyChar))(0)
        ' Setting ShiftOn to 0 makes the handler mark the key handled, so the text box does not
        ' insert it. This always happens for BootVersion with TestVer 0.
        If BootVersion And TestVer = 0 Then
            ShiftOn = 0
        ElseIf Connected > 0 Or mimicOn Then  'Command in Hub serial ports
            If ShiftOn = 27 And Not mimicOn Then 'ESC
                If offset = 18000 Then 'Flash mode
                    AlreadySend = True
                End If

                ' ESC sends StartCmd's braces one at a time: one "{", or two when StartCmd is
                ' "{{". End in KeyUp sends the closing braces.
                SendChar("{")
                If Len(StartCmd) > 1 Then
                    SendChar("{")
                End If

            ElseIf Not AlreadySend And Not Timer2.Enabled Then
                ' In language-24 chat mode, the sent character adds one to KorCount, so its echo
                ' is skipped. Timer2 and AlreadySend then block a second send of the same key.
                If ValidLanguage = 24 And mnuChatMode.Checked Then
                    KorCount += 1
                    Timer2.Enabled = True
                    AlreadySend = True
                End If

                chstr = Chr(ShiftOn)
                SendChar(chstr)
            Else
                ' A key that arrives while AlreadySend or Timer2 is set is not sent, and
                ' AlreadySend is cleared.
                AlreadySend = False
            End If
            ' A key sent to the port is inserted locally only when TestVer is not 0 and Echo with
            ' chat mode is not both set.
            If Echo And mnuChatMode.Checked Then
                ShiftOn = 0
            Else
                If TestVer = 0 Then ShiftOn = 0

                txtTerm.SelectionStart = Len(txtTerm.Text) 'move to the end
            End If
        End If
        If ShiftOn = 0 Then
            e.Handled = True
            Exit Sub
        End If


    End Sub

    Private Sub txtTerm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTerm.KeyUp
        Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
        Dim ShiftOn As Short

        ' The modifier flags occupy the bits from &H10000 upward in KeyData, so ShiftOn is 0 only
        ' when no Shift, Ctrl or Alt is held. End, F1 and F2 with a modifier fall through to the
        ' language-24 branch.
        ShiftOn = (e.KeyData \ 65536)
        If (KeyCode = Keys.End Or e.KeyValue = Keys.F1 Or e.KeyValue = Keys.F2) And ShiftOn = 0 Then
            If Connected > 0 And Not mimicOn Then  'Command in Hub serial ports
                If KeyCode = Keys.End Then
                    SendChar("}")
                    If Len(EndCmd) > 1 Then
                        SendChar("}")
                    End If
                ElseIf realChat Then
                    ' checkIgn keeps SendChar from calling scan_screen_string for these special
                    ' codes. Under language 26 they are sent wrapped in StartCmd and EndCmd
                    ' instead.
                    checkIgn = True
                    If e.KeyValue = Keys.F1 Then
                        If (ValidLanguage = 26) Then
                            SendCommand3(StartCmd & Chr(&HF1S) & EndCmd, 0, False)
                        ElseIf ValidLanguage = 17 Then
                            polSpecial = True
                            SendChar(Chr(&HF1S))
                        Else
                            SendChar(Chr(&HF1S))
                        End If
                    Else
                        If (ValidLanguage = 26) Then
                            SendCommand3(StartCmd & Chr(&HF2S) & EndCmd, 0, False)
                        Else
                            SendChar(Chr(&HF2S))
                        End If
                    End If
                    checkIgn = False
                End If
            End If
        ElseIf ValidLanguage = 24 And TestVer = 1 And Not Timer2.Enabled Then
            ' Here keys are translated by key code. Each character sent adds one to KorCount, so
            ' AxMSCom_OnComm skips its echo. ProcessKey, HangulMode and ShiftKey send nothing.
            If Not AlreadySend Then
                If e.KeyValue = Keys.OemCloseBrackets Then 'convert the Korean character
                    'charater "]"
                    SendChar("}")
                    KorCount += 1
                ElseIf e.KeyValue = Keys.ProcessKey Then 'charater "space+"
                ElseIf e.KeyValue = Keys.HangulMode Then 'charater " space_"
                ElseIf e.KeyValue = Keys.ShiftKey Then 'charater "shift"
                ElseIf e.KeyValue >= Keys.A And e.KeyValue <= Keys.Z And Not e.Shift Then 'lower case letters
                    ' Keys.A through Keys.Z have the uppercase codes 65 to 90, and adding 32 gives
                    ' lowercase. For example, Keys.A gives "a".
                    SendChar(Microsoft.VisualBasic.Chr(e.KeyValue + 32))
                    KorCount += 1
                ElseIf e.KeyValue = Keys.OemPeriod Then 'charater "."
                    ' The key code of OemPeriod is not the code of ".", so the character is sent
                    ' directly.
                    SendChar(".")
                    KorCount += 1
                Else
                    ' All other keys are sent as the character whose code equals the key code.
                    SendChar(Microsoft.VisualBasic.Chr(e.KeyValue))
                    KorCount += 1
                End If
            Else
                AlreadySend = False
            End If
        End If
    End Sub

    Private Sub sbrStatus_PanelClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles sbrStatus.PanelClick
        If Not StartSending Then
            ' The chat-mode panel is identified by its MinWidth of 13. Clicking it toggles chat
            ' mode only when not sending and a port is connected or mimic is on.
            If e.StatusBarPanel.MinWidth = 13 Then
                If Connected Or mimicOn Then
                    mnuChatMode_Click(mnuChatMode, New System.EventArgs())
                End If
            End If
        End If
    End Sub

    Private Sub Picture1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim strTitle As String
        Dim BlackBrush As SolidBrush
        strTitle = "WelriNex"
        BlackBrush = New SolidBrush(Color.Black)
    End Sub

    Private Sub mnuMountBatten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMountBatten.Click

    End Sub

    Private Sub frmTerminal_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

    End Sub

    ''' <summary>
    ''' Each click opens a new modeless frmPortProperty owned by this form.
    ''' </summary>
    Private Sub mnuPortSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPortSettings.Click
        Dim frmPortProperty1 As New frmPortProperty
        frmPortProperty1.Show(Me)
    End Sub

    Private Sub languageChange(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged
        ' Set the current code page according to the new input language.
        ' The code page is then used to Get bytes from the characters typed.
        If Me.CurrentEncoding.WindowsCodePage <> e.Culture.TextInfo.ANSICodePage Then
            ' KeyPress uses CurrentEncoding to turn typed characters into bytes. It changes only
            ' when the new culture's ANSI code page differs from the current one.
            Me.CurrentEncoding = System.Text.Encoding.GetEncoding(e.Culture.TextInfo.ANSICodePage)
        End If
    End Sub

End Class
