' Sends a chosen file out through the AxMSCom port, either as plain text or, when BootVersion is
' set, as a firmware image with a handshake with the device. Everything happens in one click
' handler that jumps between labels. The handler first picks the file, then sets up the device,
' then sends the data in one of three loops, and finally ends at LAB5, which cleans up and reports
' the result. The handler shares state with the rest of the form through fields. flash_wait,
' CancelSend and Timer3.Enabled change while Application.DoEvents runs, so every wait loop polls
' them instead of blocking. The hSend file handle and the temporary cFile must be closed and
' deleted on every exit path.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Partial Friend Class frmTerminal
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Labels split the handler into stages: GETFILE picks the file, RETFROMLIST sends the version
    ''' command, SOFTVER and NOTSOFT set the chunk sizes, NEXT_ONE sends the data and LAB5 cleans
    ''' up. Most early exits must close hSend and delete cFile themselves, because they return
    ''' before LAB5.
    ''' </summary>
    Public Sub mnuSendText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSendText.Click
        Dim flash_message As String
        Dim Count As Integer
        Dim MaxCount As Short
        Dim Ready As Boolean
        Dim FPos As Integer
        Dim tempDat As String
        Dim cFile As String
        Dim Abort As Boolean
        Dim PartS As String
        Dim Buff() As Byte
        Dim MimicSend As Boolean
        Dim hTemp As Integer
        Dim NoWait As Boolean
        Dim buflen As Integer
        Dim msval As Byte
        Dim frmUpdate1 As New frmUpdate
        Dim frmModel1 As New frmModel


        ' With Resume Next, a failing statement does not throw, and execution continues on the
        ' next line. A failure is only noticed where Err.Number is tested, for example after
        ' FileOpen, Dir, FileGet and the port writes.
        On Error Resume Next
        ' ModelUpdate is cleared first, so only a model change chosen in this run can send the
        ' model-only vch command. flash_wait starts at 0, which makes LAB5 show no flash message
        ' unless a flash step has changed it.
        ModelUpdate = False
        flash_wait = 0

        ' This creates an empty file that receives the HexToBin output. LAB5 deletes it if it
        ' still exists, and so do the exits before the file is sent.
        cFile = IO.Path.GetTempFileName

        ' BootVersion chooses the firmware path and its .SFX/.DIX or .HEX filters. Otherwise the
        ' handler sends a text file, and the menu item and toolbar button stay disabled until LAB5
        ' or a cancel turns them back on.
        If BootVersion Then
            Cursor.Current = Cursors.WaitCursor
            ' TestVer files are sent as they are, without HexToBin. NoWait makes the first pass of
            ' the send loop do a separate header exchange before the normal chunks.
            If TestVer > 0 Then
                OpenLog.Title = LoadString(279)
                OpenLog.Filter = LoadString(277) & "(*.SFX)|*.sfx|" & LoadString(278) & "(*.DIX)|*.dix"
                NoWait = True
            Else
                ' Opening and closing the temp file once, with a write lock, checks that it can be
                ' used before any dialog appears. If it cannot, the error is shown and the handler
                ' returns.
                hTemp = FreeFile()
                FileOpen(hTemp, cFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockWrite)
                If Err.Number <> 0 Then
                    MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    FileClose(hTemp)
                End If
                hTemp = 0

                ' When user_only is off, BootLoad goes straight to the file picker, and any other
                ' case first shows PagingSet. When user_only is on, the dialog depends on the
                ' second character of VersionOld compared with "3" and on the HVersion letter.
                If user_only = False Then
                    If BootLoad = True Then GoTo GETFILE
                    PagingSet.DefInstance.ShowDialog()
                ElseIf ((Mid(VersionOld, 2, 1) < "3" And HVersion = "F") Or (Mid(VersionOld, 2, 1) >= "3" And HVersion = "L")) Then
                    Call lineSpace.DefInstance.ShowDialog() '+fix20061010
                Else
                    Dim H As String
                    ' H keeps HVersion from before frmUpdate runs. If the letter no longer matches
                    ' NVersion after the dialog, frmModel is offered to change the model.
                    H = HVersion
                    frmUpdate1.ShowDialog()
                    frmUpdate1.Dispose()
                    If NoChange = False Then
                        If H <> NVersion Then
                            frmModel1.ShowDialog()
                            frmModel1.Dispose()
                            ' A chosen model update skips the file picker: SendFileName takes
                            ' VersionOld, and control jumps to the vch step with no file opened on
                            ' hSend.
                            If NoChange = False And ModelUpdate = True Then
                                SendFileName = VersionOld
                                GoTo RETFROMLIST
                            End If
                        Else
                            lineSpace.DefInstance.ShowDialog()
                        End If
                    End If
                End If

                ' NoChange means the user backed out of one of the dialogs, so the empty temp file
                ' is removed before returning.
                If NoChange = True Then
                    IO.File.Delete(cFile)
                    Exit Sub
                End If

GETFILE:
                If BootLoad Then
                    OpenLog.Title = LoadString(280)
                Else
                    OpenLog.Title = LoadString(151)
                End If

                OpenLog.Filter = LoadString(152) & "(*.HEX)|*.hex"
            End If
            Cursor.Current = Cursors.Default
        Else
            OpenLog.Title = LoadString(114)
            mnuSendText.Enabled = False
            tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = False
            OpenLog.Filter = "Text File(*.TXT)|*.txt|Braille File(*.BRL)|*.brl|" + Chr(66) + "raille Music File(*.BMF)|*.bmf|" + Chr(66) + "raille Graphic File(*.BRG)|*.brg|Duxbury Braille File(*.BRF)|*.brf"
            OpenLog.FilterIndex = 1
        End If

        ' FileDir is rewritten after each pick, so the dialog opens in the folder of the last file
        ' sent.
        OpenLog.InitialDirectory = FileDir

        ' The dialog comes back after each warning until the path names an existing file. A cancel
        ' returns at once and turns the send controls back on in text mode.
        Do
            OpenLog.FileName = ""
            If OpenLog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                If BootVersion = False Then
                    mnuSendText.Enabled = True
                    tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = True
                End If
                IO.File.Delete(cFile)
                Exit Sub
            End If

            ' The path keeps its case for the file system.
            Temp = OpenLog.FileName

            ' ret holds the length of the name that Dir returns, so it is nonzero only when the
            ' file was found. It decides at the end of the loop whether to leave the loop or warn.
            ret = Len(Dir(Temp))
            If Err.Number Then
                MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
                If BootVersion = False Then
                    mnuSendText.Enabled = True
                    tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = True
                End If
                IO.File.Delete(cFile)
                Exit Sub
            End If

            ' The upper-case copy is used only to take the bare name for SendFileName, and through
            ' it the vch command.
            SendFileName = UCase(Temp)

            'fix file name
            Dim length, pos As Integer
            ' Scans back to the last backslash or slash. For "C:\DIR\A.HEX", length 12, the backslash is at
            ' 7: pos = 12 - 7 = 5, SendFileName = "A.HEX" and FileDir = "C:\DIR".
            length = Len(SendFileName)
            pos = length
            Do While length > 0
                PartS = Mid(SendFileName, length, 1)
                If PartS = Chr(92) Or PartS = "/" Then
                    pos = pos - length
                    Exit Do
                Else
                    length = length - 1
                End If
            Loop
            ' If neither separator is found, length counts down to 0 and pos keeps the full
            ' length, so SendFileName is the whole string.
            SendFileName = Microsoft.VisualBasic.Right(SendFileName, pos)

            ' FileDir is cut from Temp rather than from the upper-case copy, so the folder keeps
            ' its original case.
            FileDir = Microsoft.VisualBasic.Left(Temp, length - 1)

            If ret Then Exit Do
            If BootVersion Then
                MsgBox(Temp & LoadString(118), MsgBoxStyle.Exclamation, LoadString(151))
            Else
                MsgBox(Temp & LoadString(118), MsgBoxStyle.Exclamation, LoadString(114))
            End If
        Loop

        ' hSend is a field, so the handle stays open through every stage until it is closed at
        ' LAB5 or on an early exit.
        hSend = FreeFile()
        FileOpen(hSend, Temp, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
        If Err.Number Then
            MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
            GoTo LAB5
        End If

        ' In text mode with MBOpen set, MBDirView runs with DirRet preset to 2. When embOff is
        ' off, a DirRet of 2 switches embossing off and shows the port as disconnected for the
        ' send, and LAB5 turns it back on. Any other DirRet sends "em on" again, and 0 cancels the
        ' send.
        If MBOpen = True And BootVersion = False Then
            FromReceive = False
            DirRet = 2
            SendFile = True
            MBDirView.DefInstance.ShowDialog()
            If embOff = False Then
                If DirRet <> 2 Then
                    SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
                Else
                    If MBNewVersion = True Then
                        SendCommand2(StartCmd & "em off" & EndCmd, 0, False)
                    End If
                    Text1.Enabled = True
                    Text1.Text = LoadString(110)
                    Text1.Enabled = False
                    mnuMimicConnect.Enabled = True
                    mnuMimicDisconnect.Enabled = False
                    imgNotConnected(1).BringToFront()
                End If
            End If
            If DirRet = 0 Then
                GoTo LAB5
            End If
        End If

        ' For firmware, buflen is the number of bytes between progress updates. Only the first
        ' seven characters of the file name go into the vch command.
        If BootVersion Then
            buflen = 5000
            SendFileName = Microsoft.VisualBasic.Mid(SendFileName, 1, 7)
            ' The TestVer route sends "flash" and sets flash_wait to 1, uses 128-byte chunks
            ' unless BufferSize is set, and jumps past the vch check and HexToBin.
            If TestVer > 0 Then
                BootIgnored = True
                SendCommand2(StartCmd & "flash" & EndCmd, 100, True)
                BootIgnored = False
                flash_wait = 1
                If BufferSize = 0 Then
                    MaxCount = 128
                Else
                    MaxCount = BufferSize
                End If
                GoTo SOFTVER
            Else
                ' ver_conflit is consulted only for user_only updates. A conflict ends the handler
                ' after the file is closed and the temp file is deleted.
                If user_only = True AndAlso ver_conflit() Then
                    FileClose(hSend)
                    IO.File.Delete(cFile)
                    Exit Sub
                End If
            End If
        Else
            GoTo NOTSOFT
        End If

' RETFROMLIST is reached both from normal file picking and from the model-update jump. BootLoad
' skips the whole vch exchange.
RETFROMLIST:
        If BootLoad = False Then
            If MB25C = True Then
                ' For MB25C devices, SelLanguage picks SLanguage, which is added to 48 to form one
                ' digit character. For example, SLanguage 2 gives Chr(50), which is "2", appended
                ' after HVersion in the vch command.
                Call SelLanguage.DefInstance.ShowDialog()
                If NoChange = True Then
                    FileClose(hSend)
                    IO.File.Delete(cFile)
                    Exit Sub
                End If
            End If

            ' BootIgnored is raised only around each SendCommand2 in the flash steps and lowered
            ' right after it. flash_wait is set to 1 before the command so the wait below can see
            ' it change.
            flash_wait = 1
            BootIgnored = True
            ' A model-only update sends "vch1" on MB25C devices and "vch" on others. Normal
            ' firmware sends use "vch", with the language digit only on MB25C.
            If user_only = True And ModelUpdate = True Then
                If MB25C Then
                    SendCommand2(StartCmd & "vch1 " & SendFileName & SerialTxt & HVersion & Chr(SLanguage + 48) & EndCmd, 1000, True)
                Else
                    SendCommand2(StartCmd & "vch " & SendFileName & SerialTxt & HVersion & EndCmd, 1000, True)
                End If
            Else
                ' This assignment changes the shared HVersion field itself. For a file whose
                ' second character is below "3", "L" is sent as "F" both here and in every later
                ' use.
                If HVersion = "L" And Mid(SendFileName, 2, 1) < "3" Then
                    HVersion = "F"
                End If
                If MB25C = True Then
                    SendCommand2(StartCmd & "vch " & SendFileName & SerialTxt & HVersion & Chr(SLanguage + 48) & EndCmd, 1000, True)
                Else
                    SendCommand2(StartCmd & "vch " & SendFileName & SerialTxt & HVersion & EndCmd, 1000, True)
                End If
            End If
            BootIgnored = False

            ' The loop ends when flash_wait, changed outside this method while DoEvents runs,
            ' reaches 4 or more, or after 5000 ms with no answer, which LAB5 reports as a failure.
            ' A value of 5 is treated as rejection.
            Timer3.Enabled = False
            Timer3.Interval = 5000
            Timer3.Enabled = True
            Do While flash_wait < 4 And Timer3.Enabled
                System.Windows.Forms.Application.DoEvents()
            Loop
            If flash_wait < 4 Then GoTo LAB5

            ' After a rejection, hSend is closed only when a file was opened, which does not
            ' happen on the model-update path. The handler then returns without going through
            ' LAB5.
            If (flash_wait = 5) Then
                If ModelUpdate = False Then
                    FileClose(hSend)
                End If
                MsgBox(LoadString(292) + Microsoft.VisualBasic.Chr(13) + Microsoft.VisualBasic.Chr(10) + LoadString(293), MsgBoxStyle.Exclamation)
                IO.File.Delete(cFile)
                Exit Sub
            End If

            ' A model-only update ends here with a message once the device accepts vch, and no
            ' file data is sent.
            If user_only = True And ModelUpdate = True Then
                MsgBox(LoadString(294), MsgBoxStyle.Exclamation)
                IO.File.Delete(cFile)
                Exit Sub
            End If
        End If

        ' The "flash" command resets flash_wait to 1. The firmware send loop then waits for it to
        ' reach 2 before sending flash_cmd.
        BootIgnored = True
        flash_wait = 1
        SendCommand2(StartCmd & "flash" & EndCmd, 100, True)
        BootIgnored = False

        StartTiming()

        ' The .HEX file is closed before HexToBin reads it by path, and hSend is then reopened on
        ' cFile. From here on, Count and every read refer to the converted binary, not to the
        ' chosen file.
        FileClose(hSend)

        If HexToBin(Temp, cFile) = False Then
            ' A failed conversion sets Abort, which sends the firmware path from the first wait to
            ' LAB5. flash_wait 0 keeps LAB5 from showing a flash error.
            flash_wait = 0
            Abort = True
        Else
            hSend = FreeFile()
            FileOpen(hSend, cFile, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)

            ' BootLoad sends 14-byte chunks with a progress update every 100 bytes. Normal
            ' firmware uses 512-byte chunks unless BufferSize overrides them.
            If BootLoad = True Then
                buflen = 100
                MaxCount = 14 'test only
            Else
                If BufferSize = 0 Then
                    MaxCount = 512
                Else
                    MaxCount = BufferSize
                End If
            End If
        End If

' SOFTVER only jumps over the text-mode setup below, so every firmware route reaches NEXT_ONE with
' MaxCount already chosen.
SOFTVER:
        GoTo NEXT_ONE

NOTSOFT:
        ' The usb text loop writes up to 28 characters at a time. The other text loop writes one
        ' byte at a time whatever MaxCount is.
        If Me.AccessibleName = "usb" Then
            MaxCount = 28
        Else
            MaxCount = 1
        End If

        ' These buttons are disabled for the text send, and LAB5 turns the same set back on under
        ' the same mimicOn and mnuClearScreen conditions.
        tbrToolbar.Buttons.Item("OpenLogFile").Enabled = False
        tbrToolbar.Buttons.Item("buttonDisplayFile").Enabled = False
        If mimicOn = False Then
            tbrToolbar.Buttons.Item("EmbossFile").Enabled = False
            tbrToolbar.Buttons.Item("Directory").Enabled = False
        End If
        If mnuClearScreen.Enabled = True Then
            tbrToolbar.Buttons.Item("SaveFile").Enabled = False
        End If

        StartSending = True

NEXT_ONE:

        '*********Added to make sure that BOOT_MSG is not misinterpreted as response to L3 TEST
        '   DTR State is lost at this point

        If ValidPort(0) = True Then
            AxMSCom.Close()
            AxMSCom.Open()
        End If


        '****************************************************************

        CancelSend = False

        ' Count is the byte length of the open file, which is cFile after a .HEX conversion. It
        ' bounds the chunk sizes and sets the progress maximum.
        Count = CInt(LOF(hSend))
        If mimicOn = True Then
            MimicSend = True
            frmCancelSend.DefInstance.Text = LoadString(153)
        ElseIf BootVersion Then
            If TestVer > 0 Then
                frmCancelSend.DefInstance.Text = LoadString(279)
            Else
                If BootLoad Then
                    frmCancelSend.DefInstance.Text = LoadString(280)
                Else
                    frmCancelSend.DefInstance.Text = LoadString(151)
                End If
            End If
        Else
            frmCancelSend.DefInstance.Text = LoadString(154)
        End If

        ' The firmware progress maximum is startadd rather than Count, and Count is set to
        ' startadd after the flash handshake. The cancel button stays hidden until that handshake
        ' ends.
        If BootVersion Then
            If TestVer > 0 Then
                frmCancelSend.DefInstance.Label1.Text = LoadString(295) & Temp
                frmCancelSend.DefInstance.Label2.Text = LoadString(296)
                frmCancelSend.DefInstance.ProgressBar1.Maximum = Count
            Else
                frmCancelSend.DefInstance.Label1.Text = LoadString(298) & Temp
                frmCancelSend.DefInstance.Label2.Text = LoadString(299)
                frmCancelSend.DefInstance.ProgressBar1.Maximum = startadd
            End If
            frmCancelSend.DefInstance.Command1.Visible = False
        Else
            frmCancelSend.DefInstance.Label1.Text = LoadString(119) & Temp
            frmCancelSend.DefInstance.Label2.Text = LoadString(120)
            frmCancelSend.DefInstance.ProgressBar1.Maximum = Count
            frmCancelSend.DefInstance.Command1.Visible = True
        End If
        frmCancelSend.DefInstance.Command1.Text = LoadString(26)

        frmCancelSend.DefInstance.ProgressBar1.Value = 1
        frmCancelSend.DefInstance.Show(Me)
        ' DoProcessShow stays True for the whole send and is cleared only as the last step of
        ' LAB5.
        DoProcessShow = True

        If ValidPort(0) = True Then
            ' DTR is dropped and raised again on a valid port right before sending.
            AxMSCom.DtrEnable = False
            AxMSCom.DtrEnable = True
        End If

        ' Text sends outside mimic mode switch the MBPort channel off before the data. LAB5
        ' switches it on or off again depending on Echo.
        If MimicSend = False And BootVersion = False Then
            SendCommand2(StartCmd & MBPort & " off" & EndCmd, 0, False)
        End If

        ' VZ80 applies to one send only: the "begin" command is sent once, and the flag is
        ' cleared.
        If VZ80 = True Then
            SendCommand2(StartCmd & "begin " & VZ80File & EndCmd, 1000, False)
            VZ80 = False
        End If

        ' In the firmware and usb loops, FPos is the file offset and SCount is the offset last
        ' shown. In the byte loop the roles are swapped: SCount counts bytes, and FPos is the
        ' count last shown.
        SCount = 0
        FPos = 0

        ' VB file positions start at 1, so this rewinds hSend to its first byte before any loop
        ' reads.
        Seek(hSend, 1)

        If BootVersion = True Then
            If TestVer = 0 Then
                Cursor.Current = Cursors.WaitCursor
                ' The firmware path waits up to 5000 ms for flash_wait 2, sends "flash" with
                ' flash_cmd, then waits up to 30000 ms for 3 or a cancel. A wait that runs out ends
                ' at LAB5, which reports the failure.
                Timer3.Enabled = False
                Timer3.Interval = 5000
                Timer3.Enabled = True
                Do While flash_wait < 2 And Timer3.Enabled
                    System.Windows.Forms.Application.DoEvents()
                Loop
                Cursor.Current = Cursors.Default

                ' Abort comes from a failed HexToBin. A flash_wait still below 2 means the device
                ' did not answer "flash" within 5000 ms.
                If Abort Or flash_wait < 2 Then GoTo LAB5

                frmCancelSend.DefInstance.Command1.Visible = False
                BootIgnored = True
                SendCommand2(StartCmd & "flash" & flash_cmd & EndCmd, 1000, True)
                BootIgnored = False

                Timer3.Enabled = False
                Timer3.Interval = 30000
                Timer3.Enabled = True
                Do While (flash_wait < 3) And CancelSend = False And Timer3.Enabled
                    System.Windows.Forms.Application.DoEvents()
                Loop
                ' A cancel during the 30000 ms wait clears flash_wait, so LAB5 shows no flash
                ' error and sends no "foff".
                If CancelSend = True Then
                    flash_wait = 0
                    GoTo LAB5
                End If
                If flash_wait < 3 Then GoTo LAB5
                frmCancelSend.DefInstance.Label2.Text = LoadString(300)
                ' After the handshake, only startadd bytes are sent: the loop stops once FPos
                ' reaches startadd.
                Count = startadd
                StartTiming()
            Else
                ' For TestVer, startadd is one past the file length, so the FPos < startadd test
                ' never ends the loop early.
                startadd = Count + 1
            End If
            frmCancelSend.DefInstance.Command1.Visible = True
            ReDim Buff(MaxCount - 1)
            Do While (EOF(hSend) = False) And (FPos < startadd) And (CancelSend = False)
                FPos = CInt(Loc(hSend))
                ' The last chunk shrinks to what is left. With Count 1000, MaxCount 512 and FPos
                ' 512, MaxCount becomes 488 and Buff holds 488 bytes. When FPos equals Count,
                ' MaxCount becomes 0 and the loop exits below.
                If (Count - FPos) <= MaxCount Then
                    MaxCount = CShort(Count - FPos)
                    ReDim Buff(MaxCount - 1)
                End If
                ' Progress moves only after at least buflen new bytes. The bar shows the previous
                ' mark, SCount, before SCount catches up to FPos.
                If (FPos - SCount) >= buflen Then
                    frmCancelSend.DefInstance.Label3.Text = Str(FPos)
                    frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                    SCount = FPos
                End If

                ' The NoWait pass happens once, for TestVer. It sends 9 bytes, waits 250 ms and
                ' for the port to be ready, then sends 5 more bytes and waits for flash_wait to
                ' leave 1 and 4. It goes on only if that value is 2. A 16th byte is then read into
                ' msval without being sent, so chunked sending starts at offset 15.
                If NoWait Then
                    ReDim Buff(8)
                    FileGet(hSend, Buff)
                ElseIf MaxCount > 0 Then
                    FileGet(hSend, Buff)
                Else
                    Exit Do
                End If
                AxMSCom.Write(Buff, 0, Buff.Length)
                If NoWait Then
                    Timer3.Enabled = False
                    Timer3.Interval = 250
                    Timer3.Enabled = True
                    While Timer3.Enabled
                        System.Windows.Forms.Application.DoEvents()
                    End While

                    Do
                        Ready = True
                        System.Windows.Forms.Application.DoEvents() ' Yield to other programs.
                        ' The port is ready when its output buffer is empty and the handshake line
                        ' is high: DSR for every MBPort except "s1", and CTS for "s1".
                        If MBPort <> "s1" Then
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding
                        Else
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding
                        End If
                    Loop Until Ready Or CancelSend
                    If CancelSend Then
                        If flash_wait > 0 Then
                            flash_wait = 0 '-fix
                            GoTo LAB5
                        End If
                    End If
                    ReDim Buff(4)
                    FileGet(hSend, Buff)
                    AxMSCom.Write(Buff, 0, Buff.Length)
                    Do While ((flash_wait = 1) Or (flash_wait = 4)) And CancelSend = False
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    If CancelSend Or flash_wait <> 2 Then
                        GoTo LAB5
                    End If
                    FileGet(hSend, msval)
                    NoWait = False
                    ' flash_wait 10 marks the data phase of a TestVer send. If it changes while
                    ' DoEvents runs, the check after the wait ends the loop, and at LAB5 a 10
                    ' still leads to "foff".
                    flash_wait = 10
                    frmCancelSend.DefInstance.Label2.Text = LoadString(297)
                    ReDim Buff(MaxCount - 1)
                    StartTiming()
                End If

                If Err.Number Then
                    MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
                    Exit Do
                End If


                ' Without a valid port, Ready stays True and this wait loop runs only once.
                Do

                    Ready = True
                    System.Windows.Forms.Application.DoEvents() ' Yield to other programs.
                    If ValidPort(0) Then
                        If MBPort <> "s1" Then
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding
                        Else
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding
                        End If
                    End If
                Loop Until Ready Or CancelSend

                ' A cancel with ProFinished set closes the file and the form and returns at once,
                ' skipping every step of LAB5.
                If CancelSend And ProFinished Then
                    FileClose(hSend)
                    Me.Close()
                    Exit Sub
                End If
                If CancelSend = True Then
                    If flash_wait > 0 Then
                        flash_wait = 0
                        GoTo LAB5
                    End If
                End If
                If (TestVer > 0 And flash_wait <> 10) Then
                    Exit Do
                End If
            Loop

            ' After the data, the handler waits up to 5000 ms for flash_wait 4, which LAB5 reports
            ' with its own message box and then clears without sending "foff".
            Timer3.Enabled = False
            Timer3.Interval = 5000
            Timer3.Enabled = True
            While Timer3.Enabled
                System.Windows.Forms.Application.DoEvents()
                If flash_wait = 4 Then
                    Exit While
                End If
            End While


        ElseIf Me.AccessibleName = "usb" Then
            StartTiming()

            Do While (EOF(hSend) = False) And (CancelSend = False)
                FPos = CInt(Loc(hSend))
                ' The test is strict here, unlike in the firmware loop, but the result is the
                ' same. A chunk is cut to the bytes left, and at the end of the file MaxCount
                ' becomes 0, which ends the loop.
                If (Count - FPos) < MaxCount Then MaxCount = CShort(Count - FPos)
                If (FPos - SCount) >= 100 Then
                    frmCancelSend.DefInstance.Label3.Text = Str(FPos)
                    frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                    SCount = FPos
                End If

                If MaxCount > 0 Then
                    ' Temp, which held the chosen path, is reused as the read buffer.
                    ' Space(MaxCount) sets how many characters FileGet reads into it.
                    Temp = Space(MaxCount)
                    FileGet(hSend, Temp)
                Else
                    Exit Do
                End If

                If ValidPort(0) Then
                    ' Each chunk goes through scan_screen_string before it is written, both here
                    ' and in the byte loop.
                    Call scan_screen_string(Temp)
                    AxMSCom.Write(Temp)
                End If

                If Err.Number Then
                    MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
                    Exit Do
                End If

                Do

                    Ready = True
                    System.Windows.Forms.Application.DoEvents() ' Yield to other programs.
                    If ValidPort(0) Then
                        If MBPort <> "s1" Then
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding
                        Else
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding
                        End If
                    End If
                Loop Until Ready Or CancelSend

                If CancelSend Then
                    If ProFinished Then
                        FileClose(hSend)
                        Me.Close()
                        Exit Sub
                    End If
                End If
            Loop

            ' A 200 ms pause after the last usb chunk comes before LAB5 sends its closing
            ' commands.
            Timer3.Enabled = False
            Timer3.Interval = 200
            Timer3.Enabled = True
            While Timer3.Enabled
                System.Windows.Forms.Application.DoEvents()
            End While
        Else

            StartTiming()

            ' CShort turns True into -1 and False into 0. The bitwise And is therefore nonzero
            ' only while hSend is nonzero, the file is not at EOF and no cancel is pending. For
            ' example, 1 And -1 And -1 gives 1.
            Do While (hSend And CShort(EOF(hSend) = False) And CShort(CancelSend = False))
                FileGet(hSend, msval)
                SCount = SCount + 1
                If (SCount - FPos) >= 100 Then
                    frmCancelSend.DefInstance.Label3.Text = Str(SCount)
                    frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                    FPos = SCount
                End If

                tempDat = Chr(msval)

                ' Only the first Count bytes are sent. The byte that makes SCount pass Count ends
                ' the loop without being written.
                If SCount <= Count Then
                    RQSend = False
                    If ValidPort(0) = True Then
                        Call scan_screen_string(tempDat)
                        AxMSCom.Write(tempDat)
                    End If
                Else
                    Exit Do
                End If

                If Err.Number Then
                    MsgBox(ErrorToString, MsgBoxStyle.Exclamation)
                    Exit Do
                End If


                Do

                    Ready = True
                    System.Windows.Forms.Application.DoEvents() ' Yield to other programs.
                    If ValidPort(0) Then
                        If MBPort <> "s1" Then
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.DsrHolding
                        Else
                            Ready = Ready And AxMSCom.BytesToWrite = 0 And AxMSCom.CtsHolding
                        End If
                    End If
                Loop Until Ready Or CancelSend
                If CancelSend And ProFinished Then
                    FileClose(hSend)
                    Me.Close()
                    Exit Sub
                End If
            Loop

        End If

' LAB5 is the shared end for success, cancel and every failure after the file is opened. It closes
' hSend and deletes cFile if it still exists.
LAB5:
        FileClose(hSend)

        If IO.File.Exists(cFile) Then
            IO.File.Delete(cFile)
        End If
        hSend = 0
        frmCancelSend.DefInstance.Label3.Text = Str(SCount)

        If BootVersion = False Then
            mnuSendText.Enabled = True
            tbrToolbar.Buttons.Item("TransmitTextFile").Enabled = True
            tbrToolbar.Buttons.Item("OpenLogFile").Enabled = True
            tbrToolbar.Buttons.Item("buttonDisplayFile").Enabled = True

            If mimicOn = False Then
                tbrToolbar.Buttons.Item("EmbossFile").Enabled = True
                tbrToolbar.Buttons.Item("Directory").Enabled = True
            End If
            If mnuClearScreen.Enabled = True Then
                tbrToolbar.Buttons.Item("SaveFile").Enabled = True
            End If
            StartSending = False
        End If

        ' CancelSend is set to True after every send, whether it succeeded or not, and is cleared
        ' again only at the start of the next send.
        CancelSend = True

        frmCancelSend.DefInstance.Close()

        ' Text sends outside mimic mode wait 1000 ms before sending "end", then restore the MBPort
        ' channel according to Echo.
        If MimicSend = False And BootVersion = False Then
            Timer3.Enabled = False
            Timer3.Interval = 1000
            Timer3.Enabled = True
            While Timer3.Enabled
                System.Windows.Forms.Application.DoEvents()
            End While
            SendCommand2(StartCmd + "end" + EndCmd, 0, False)
        End If

        If BootVersion = False Then
            If Echo = True Then
                SendCommand2(StartCmd + MBPort + " off" + EndCmd, 0, False)
            Else
                SendCommand2(StartCmd + MBPort + " on" + EndCmd, 0, False)
            End If
        Else

            '*** flash_wait returned an error
            If flash_wait > 0 Then
                If (flash_wait = 4) Then
                    Call MessageBox.Show(Me, LoadString(301), LoadString(285), MessageBoxButtons.OK)
                Else
                    flash_message = LoadString(302) & Chr(13) & Chr(10) & LoadString(293) & Chr(13) & Chr(10) & LoadString(303)
                    If TestVer > 0 Then
                        If (flash_wait = 3) Or (flash_wait = 11) Then
                            flash_message = flash_message & LoadString(304)
                        ElseIf (flash_wait = 7) Then
                            flash_message = flash_message & LoadString(305)
                        ElseIf (flash_wait = 8) Then
                            flash_message = flash_message & LoadString(306)
                        ElseIf (flash_wait = 9) Then
                            flash_message = flash_message & LoadString(307)
                        ElseIf (flash_wait = 12) Then
                            flash_message = flash_message & LoadString(308)
                        ElseIf (flash_wait = 13) Then
                            flash_message = flash_message & LoadString(309)
                        Else
                            flash_message = flash_message & LoadString(310)
                        End If
                    Else
                        If (flash_wait = 5) Then
                            flash_message = flash_message & LoadString(307)
                        ElseIf (flash_wait = 6) Then
                            flash_message = flash_message & LoadString(311)
                        ElseIf (flash_wait = 7) Then
                            flash_message = flash_message & LoadString(312)
                        Else
                            flash_message = flash_message & LoadString(310)
                        End If
                    End If
                    MsgBox(flash_message, MsgBoxStyle.Exclamation, LoadString(285))
                End If
                ' *** If there was an error exit flash state
                If flash_wait < 4 Or flash_wait = 10 Then
                    flash_wait = 0 '-fix
                    BootIgnored = True
                    SendCommand2(StartCmd + "foff" & EndCmd, 100, True)
                    BootIgnored = False
                Else
                    flash_wait = 0
                End If
            End If
        End If
        ' This reverses the disconnect done after MBDirView returned DirRet 2, turning embossing
        ' back on and showing the connected state.
        If (embOff = False) And (DirRet = 2) Then
            SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
            Text1.Enabled = True
            Text1.Text = LoadString(109)
            Text1.Enabled = False
            mnuMimicConnect.Enabled = False
            mnuMimicDisconnect.Enabled = True
            imgConnected(1).BringToFront()
        End If
        ' DirRet is cleared so the next send starts without a restore pending.
        DirRet = 0 '*9/25
        frmCancelSend.DefInstance.Command1.Visible = True

        DoProcessShow = False
    End Sub
End Class
