' Handles the terminal form's file actions: receiving a file from the connected device into a disk
' file, saving the terminal text as rich text, starting the upgrade through mnuSendText_Click, and
' turning Intel HEX input into a binary image. The receive handler picks the target with OpenLog
' and opens it as hLogFile. It then sends a command and spins on Application.DoEvents until
' CancelSend, ReceiveFinished or a disabled Timer4 ends the wait, and finally restores the
' toolbar. Both HexToBin overloads show frmCancelSend for progress and write through a
' BinaryWriter; on success they leave chkor, flash_cmd and startadd set and CancelSend True. Much
' of the state lives in form-level fields shared with other handlers, such as Temp, ret, FileDir,
' SCount, FLength and DirRet.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class frmTerminal
	Inherits System.Windows.Forms.Form
	
    Public Sub mnuReceiveFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReceiveFile.Click
        ' Run-time errors fall through to the next statement here. Only the Dir, Kill and FileOpen
        ' steps look at Err.Number afterwards and jump to receive_end.
        On Error Resume Next
        Dim pathend As Integer
        ' overwrite ends up holding a MsgBoxResult, or 0 when the chosen file does not exist yet.
        Dim TitleId, overwrite As Short
        Dim temp2 As String

        ' The same handler runs again after the transfer, once hLogFile has been used for the
        ' received file.
        mnuCloseLog_Click()

        ' Boot and mimic modes skip the device directory dialog. DirRet = 2 makes the save dialog
        ' open, and FLength (the ROM size) becomes the progress maximum.
        If BootVersion = True Or mimicOn = True Then
            FLength = ROMLEN
            MemFlash = True
            DirRet = 2
        Else
            ' Outside boot and mimic modes, nothing happens unless MBOpen is True.
            If MBOpen = True Then
                ReceiveFile = True
                ' The dialog is modal, so DirRet and embOff are read only after it has closed and
                ' has set them.
                MBDirView.DefInstance.ShowDialog()

                ' With embOff already True, both branches are skipped and whatever DirRet the
                ' dialog left decides whether a receive happens.
                If embOff = True Then GoTo emb_off
                ' DirRet = 2 updates the status text and connection menus. For older versions
                ' (MBNewVersion False) it also sets embOff, which later stops the "em on" command
                ' at receive_end from being sent.
                If DirRet = 2 Then
                    'embossing memory is full
                    Text1.Enabled = True
                    Text1.Text = LoadString(110)
                    Text1.Enabled = False
                    mnuMimicConnect.Enabled = True
                    mnuMimicDisconnect.Enabled = False
                    imgNotConnected.Item(1).BringToFront()
                    If MBNewVersion = False Then embOff = True
                    'cannot send another file &
                    'succesful.  Must check the last received file
                ElseIf MBNewVersion = False Then
                    ' Older versions get this command before the transfer. Newer versions get it
                    ' after the transfer at receive_end, as long as embOff is False.
                    SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
                End If
                emb_off:
            Else
                Exit Sub
            End If
        End If

        ' DirRet = 0 skips the whole receive and goes straight to the cleanup that follows the End
        ' If.
        If DirRet <> 0 Then

            OpenLog.ShowReadOnly = False 'the openfile dialog box doesn't have a Readonly checkbox
            ' CheckFileExists False lets the user type a name that does not exist yet, which is
            ' the usual case for a new receive.
            OpenLog.CheckFileExists = False

            If BootVersion = True Then
                OpenLog.Title = LoadString(142) 'get the title from string table
                OpenLog.Filter = LoadString(143) & "(*.Bin)|*.Bin" 'get the title from string table
                OpenLog.FileName = ".bin"
                ' TitleId is kept so the overwrite prompt below uses the same caption as the
                ' dialog.
                TitleId = 142
            Else
                If mimicOn = True Then
                    OpenLog.Title = LoadString(177)
                    TitleId = 177
                Else
                    OpenLog.Title = LoadString(141) ' get the title from string table
                    TitleId = 141
                End If

                OpenLog.Filter = "Text File(*.TXT)|*.txt"
                OpenLog.FilterIndex = 1
                OpenLog.FileName = LCase(ReceiveFileName)

                Dim fn_length As Short
                fn_length = Len(ReceiveFileName)
                ' Builds the suggested name from ReceiveFileName. "abc" (under 5 chars) becomes
                ' "abc.txt", and "notes" (no dot four from the end) becomes "notes.txt". "doc.BRL"
                ' keeps the lowercase "doc.brl" from above and switches the filter. Any other
                ' four-char extension such as "a.DAT" keeps its original case and the text filter.
                If fn_length < 5 Then
                    OpenLog.FileName = LCase(ReceiveFileName & ".txt")
                ElseIf Mid(ReceiveFileName, fn_length - 3, 1) <> "." Then
                    OpenLog.FileName = LCase(ReceiveFileName & ".txt")
                ElseIf UCase(VB.Right(ReceiveFileName, 4)) = ".BRL" Then
                    OpenLog.Filter = "Braille File(*.BRL)|*.brl"
                ElseIf UCase(VB.Right(ReceiveFileName, 4)) = ".BMF" Then
                    OpenLog.Filter = "Braille Music File(*.BMF)|*.bmf"
                ElseIf UCase(VB.Right(ReceiveFileName, 4)) = ".BRG" Then
                    OpenLog.Filter = "Braille Graphic File(*.BRG)|*.brg"
                ElseIf UCase(VB.Right(ReceiveFileName, 4)) = ".BRF" Then
                    OpenLog.Filter = "Duxbury Braille File(*.BRF)|*.brf"
                Else
                    ' Only this branch keeps ReceiveFileName's original letter case.
                    OpenLog.FileName = ReceiveFileName
                End If
            End If

            OpenLog.InitialDirectory = FileDir
            ' The dialog repeats for as long as the user answers No to overwriting an existing
            ' file.
            Do
                If OpenLog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then GoTo receive_end
                Temp = OpenLog.FileName

                ' Dir returns the file name when the file exists, so a nonzero length is treated
                ' as True at the If below.
                ret = Len(Dir(Temp))
                If Err.Number <> 0 Then
                    MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    GoTo receive_end
                End If

                If ret Then
                    overwrite = MsgBox(LoadString(144) & Temp & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, LoadString(TitleId))
                Else
                    ' 0 is neither Yes nor No, so the loop ends and the Kill below is skipped.
                    overwrite = 0
                End If

            Loop While overwrite = MsgBoxResult.No

            If overwrite = MsgBoxResult.Yes Then
                ' Deleting first means the Binary open below starts from an empty file rather than
                ' appending to old content.
                Kill(Temp)
                If Err.Number <> 0 Then
                    MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    GoTo receive_end
                End If
            End If

            'remember the dir
            pathend = Len(Temp)
            ' Finds the last "\" or "/" so FileDir keeps the folder without the trailing backslash. For
            ' example, "C:\data\f.txt" gives "C:\data".
            Do While pathend > 0
                temp2 = Mid(Temp, pathend, 1)
                If temp2 = "\" Or temp2 = "/" Then Exit Do
                pathend = pathend - 1
            Loop
            ' If Temp has no separator, pathend reaches 0 and Left is asked for -1 characters.
            ' That raises an error, which On Error Resume Next passes over, so FileDir keeps its
            ' old value.
            FileDir = VB.Left(Temp, pathend - 1)
            ' The file number is stored in the form-level hLogFile rather than a local, so it
            ' stays reachable from other handlers while the wait loop below runs.
            hLogFile = FreeFile()
            FileOpen(hLogFile, Temp, OpenMode.Binary, OpenAccess.Write)
            If Err.Number <> 0 Then
                MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                GoTo receive_end
            End If
            ' Binary-mode positions are 1-based, so LOF + 1 is just past the end. For the freshly
            ' emptied or created file, that is position 1.
            Seek(hLogFile, LOF(hLogFile) + 1)
            mnuReceiveFile.Enabled = False
            tbrToolbar.Buttons("OpenLogFile").Enabled = False
            tbrToolbar.Buttons("buttonDisplayFile").Enabled = False
            'Display a form telling the user that he can cancel the file tx
            CancelSend = False
            If BootVersion = True Then
                frmCancelSend.DefInstance.Label1.Text = LoadString(145) & Temp
                frmCancelSend.DefInstance.Label2.Text = LoadString(146)
            Else
                frmCancelSend.DefInstance.Label1.Text = LoadString(147) & Temp
                frmCancelSend.DefInstance.Label2.Text = LoadString(148)
                tbrToolbar.Buttons("TransmitTextFile").Enabled = False
                If (mnuClearScreen.Enabled = True) Then tbrToolbar.Buttons("SaveFile").Enabled = False
                ' StartSending stays True for the whole transfer and is cleared again in the
                ' cleanup after the receive.
                StartSending = True
            End If

            If mimicOn = True Then
                frmCancelSend.DefInstance.Text = LoadString(81)
                frmCancelSend.DefInstance.ProgressBar1.Visible = False
                ' In mimic mode the progress bar is hidden, and this modal box blocks until OK
                ' before anything is sent.
                ret = MsgBox(LoadString(149), MsgBoxStyle.OkOnly, LoadString(172))
            Else
                If BootVersion = True Then
                    frmCancelSend.DefInstance.Command1.Visible = False
                    frmCancelSend.DefInstance.Text = LoadString(173)
                Else
                    frmCancelSend.DefInstance.Text = LoadString(174)
                    tbrToolbar.Buttons("EmbossFile").Enabled = False
                    tbrToolbar.Buttons("Directory").Enabled = False
                End If
                ' At this point FLength still holds the expected size (ROMLEN in boot and mimic
                ' modes), used only as the bar maximum.
                frmCancelSend.DefInstance.ProgressBar1.Maximum = FLength
                frmCancelSend.DefInstance.ProgressBar1.Value = 1
            End If

            frmCancelSend.DefInstance.Command1.Text = LoadString(26)
            ReceiveNoEcho = True
            ' From here on FLength means the SCount value last shown, not a size.
            FLength = 0
            SCount = 0
            preLen = 0
            preStr = ""

            If BootVersion = True Then
                ' BootIgnored is True only while the boot-mode command is being sent.
                BootIgnored = True
                MBFile = True
                SendCommand3(StartCmd & "mr" & EndCmd, 0, False)
                BootIgnored = False
            End If
            frmCancelSend.DefInstance.Show(Me)

            DoProcessShow = True
            ' The wait loop also ends once Timer4.Enabled turns False. The interval is 30000 ms in
            ' mimic mode and 5000 ms otherwise.
            If mimicOn = True Then Timer4.Interval = 30000 Else Timer4.Interval = 5000
            Timer4.Enabled = True

            ' ReceiveFinished is cleared before the command goes out, so a flag left over from an
            ' earlier receive cannot end the wait at once.
            ReceiveFinished = False
            If BootVersion = False Then
                ' Boot mode has already sent its own command above, so only the other modes send
                ' this one, with the device-side file name appended.
                SendCommand3(StartCmd & "pr " & ReceiveFileName & EndCmd, 0, False)
            End If
            StartTiming()

            ' DoEvents lets the form's other events, including the Cancel button, run while this
            ' loop polls the shared flags.
            Do
                Application.DoEvents()
                If BootVersion = False Then

                    ' The display updates in steps of at least 100. With FLength 100 and SCount
                    ' 250, the gap is 150, so the label shows 250 and FLength becomes 250.
                    If (SCount - FLength) >= 100 Then
                        frmCancelSend.DefInstance.Label3.Text = Str(SCount)
                        FLength = SCount
                        frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                        ' In mimic mode the Cancel button is hidden after the first progress
                        ' update.
                        If (mimicOn = True) And (frmCancelSend.DefInstance.Command1.Visible = True) Then frmCancelSend.DefInstance.Command1.Visible = False
                    End If
                End If
            Loop Until CancelSend Or ReceiveFinished Or Timer4.Enabled = False
            ReceiveNoEcho = False
            ' CancelSend ends up True however the loop stopped.
            CancelSend = True
            frmCancelSend.DefInstance.Close()
            ' This label is also reached from the cancel and error jumps above. On those paths
            ' frmCancelSend has not been shown and the transfer flags were never set.
            receive_end:

            DoProcessShow = False
            If BootVersion = False Then
                ' Only newer versions get the command here, and only when embOff was not set by
                ' the full-memory case.
                If (embOff = False) And (MBNewVersion = True) Then
                    SendCommand2(StartCmd & "em on" & EndCmd, 0, False)
                    Text1.Enabled = True
                    Text1.Text = LoadString(109)
                    Text1.Enabled = False
                    mnuMimicConnect.Enabled = False
                    mnuMimicDisconnect.Enabled = True
                    imgConnected.Item(1).BringToFront()
                End If
            End If
            MemFlash = False

            ' Clearing DirRet means a later receive needs a fresh value from the dialog or from
            ' the boot or mimic branch.
            DirRet = 0
        End If
        mnuCloseLog_Click()

        ' These buttons mirror the ones turned off before the transfer. mnuReceiveFile,
        ' OpenLogFile and buttonDisplayFile, disabled earlier, are not changed in this method.
        If BootVersion = False Then
            tbrToolbar.Buttons("TransmitTextFile").Enabled = True
            If (mnuClearScreen.Enabled = True) Then tbrToolbar.Buttons("SaveFile").Enabled = True
            StartSending = False
            If Not mimicOn Then
                tbrToolbar.Buttons("EmbossFile").Enabled = True
                tbrToolbar.Buttons("Directory").Enabled = True
            End If
        End If

        If Echo = True Then
            ' When Echo is True, this command is built from MBPort plus " off".
            SendCommand3(StartCmd & MBPort & " off" & EndCmd, 0, False)
        End If

    End Sub

    Public Sub mnuSaveScreen_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveScreen.Popup
        ' Opening this menu runs the save directly, through the Click handler.
        mnuSaveScreen_Click(eventSender, eventArgs)
    End Sub

    Public Sub mnuSaveScreen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveScreen.Click
        ' Errors fall through, and only the Dir and Kill steps check Err.Number.
        On Error Resume Next
        Dim answer As Short
        Dim pathend As Short
        Dim temp2 As String
        OpenLog.Title = LoadString(150)
        OpenLog.Filter = LoadString(115) & "(*.Txt)|*.Txt"
        OpenLog.InitialDirectory = FileDir

        Do
            ' The name is cleared on each pass, so the dialog does not offer the file from the
            ' previous save.
            OpenLog.FileName = "" 'clear the text from the last save
            If OpenLog.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                ' ret is a shared field, so it is set to vbCancel before leaving.
                ret = vbCancel
                Exit Sub
            End If
            Temp = OpenLog.FileName

            'check to see if file already exists
            ret = Len(Dir(Temp))
            If Err.Number <> 0 Then
                MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            If ret Then
                ' The loop repeats while the user declines to overwrite, as in the receive
                ' handler.
                answer = MsgBox(LoadString(144) & Temp & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, LoadString(175))
            Else
                answer = 0 'file not found... so cant overwrite.
            End If
        Loop While answer = MsgBoxResult.No

        If answer = MsgBoxResult.Yes Then
            Kill(Temp)
            If Err.Number <> 0 Then
                MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If

        ' The terminal text is written in RichText format even though the filter offers .Txt.
        txtTerm.SaveFile(Temp, RichTextBoxStreamType.RichText)

        pathend = Len(Temp)
        Do While pathend > 0
            temp2 = Mid(Temp, pathend, 1)
            If temp2 = "\" Or temp2 = "/" Then Exit Do
            pathend = pathend - 1
        Loop
        ' The folder is taken from Temp the same way as in the receive handler. When Temp has no
        ' separator, the same -1 length case leaves FileDir unchanged.
        FileDir = VB.Left(Temp, pathend - 1)
        ScreenSaved = True
    End Sub
    Sub mnuUpgradeMB_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUpgradeMB.Popup
        mnuUpgradeMB_Click(eventSender, eventArgs)
    End Sub

    Sub mnuUpgradeMB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUpgradeMB.Click
        ' mnuSendText_Click runs synchronously, so the upgrade button stays off for its whole
        ' duration.
        tbrToolbar.Buttons("UpgradeMBSoftware").Enabled = False
        mnuSendText_Click(mnuSendText, New System.EventArgs())
        tbrToolbar.Buttons("UpgradeMBSoftware").Enabled = True
    End Sub

    Private Function FileType(ByRef filename As String) As Short
        Dim [type] As String
        ' Right returns the whole string when it is shorter than 4 characters, so "TXT" gives 0.
        ' "a.txt" gives 1, and ".brl" or ".doc" give 2.
        [type] = VB.Right(UCase(filename), 4)
        If [type] = ".TXT" Then
            FileType = 1
        ElseIf [type] = ".BRL" Then
            FileType = 2
        ElseIf [type] = ".DOC" Then
            FileType = 2
        Else
            FileType = 0
        End If
    End Function

    Private Function changeBaud() As Boolean
        On Error Resume Next
        Dim Speed, SettingsString As String
        Dim value, StartBaud As Short
        ' The MSComm Settings string has the form "baud,parity,data,stop".
        SettingsString = AxMSCom.Settings
        ' A "." means a fractional stop-bit field such as "1.5", which is two characters longer
        ' than "1".
        If InStr(SettingsString, ".") > 0 Then StartBaud = 2 Else StartBaud = 0

        ' For "9600,N,8,1" (10 chars), 10 - 6 = 4 gives "9600". For "9600,N,8,1.5" (12 chars), 12
        ' - 6 - 2 = 4 also gives "9600".
        value = Len(SettingsString) - 6 - StartBaud
        Speed = VB.Left(SettingsString, value)

        ' Only 9600 is stepped up, first to 19200 and then to 38400. If the first step fails, the
        ' method returns False without trying 38400. Any other speed returns True unchanged.
        If Speed = "9600" Then
            Speed = "19200" : changeBaud = set_mbBaud(Speed, SettingsString, StartBaud)
            If Not changeBaud Then Exit Function
            Speed = "38400" : changeBaud = set_mbBaud(Speed, SettingsString, StartBaud)
        Else
            changeBaud = True
        End If
    End Function
    Private Function changeBaudBack() As Boolean
        On Error Resume Next
        Dim Speed, SettingsString As String
        Dim value, StartBaud As Short
        SettingsString = AxMSCom.Settings
        If InStr(SettingsString, ".") > 0 Then StartBaud = 2 Else StartBaud = 0

        value = Len(SettingsString) - 6 - StartBaud
        Speed = VB.Left(SettingsString, value)

        ' Any speed other than 9600 is set straight back to 9600. 9600 returns True without
        ' calling set_mbBaud.
        If Speed <> "9600" Then
            Speed = "9600" : changeBaudBack = set_mbBaud(Speed, SettingsString, StartBaud)
        Else
            changeBaudBack = True
        End If
    End Function


    ''' <summary>
    ''' Combines the form-level ubyte (high digit) and lbyte (low digit) as ASCII hex. ubyte "A"
    ''' (65) gives 10, shifted to 160, and lbyte "5" (53) adds 5, giving 165 (&amp;HA5). Characters
    ''' outside 0-9 and A-F, including lowercase letters, count as 0.
    ''' </summary>
    Private Function htoi() As Byte
        Dim BinChar As Byte
        BinChar = 0
        If ubyte >= 48 And ubyte <= 57 Then
            BinChar = ubyte And 15
        ElseIf ubyte >= 65 And ubyte <= 70 Then
            BinChar = ubyte - 55
        End If
        BinChar = BinChar << 4

        If lbyte >= 48 And lbyte <= 57 Then
            BinChar = BinChar Or (lbyte And 15)
        ElseIf lbyte >= 65 And lbyte <= 70 Then
            BinChar = BinChar + (lbyte - 55)
        End If
        htoi = BinChar
    End Function
    ''' <summary>
    ''' The first parameter is the low digit and the second the high digit, so htoi(Asc("5"),
    ''' Asc("A")) gives &amp;HA5.
    ''' </summary>
    Private Function htoi(ByVal lChar As Byte, ByVal hChar As Byte) As Byte
        Dim BinChar As Byte
        BinChar = 0
        If hChar >= 48 And hChar <= 57 Then
            BinChar = hChar And 15
        ElseIf hChar >= 65 And hChar <= 70 Then
            BinChar = hChar - 55
        End If
        BinChar = BinChar << 4

        If lChar >= 48 And lChar <= 57 Then
            BinChar = BinChar Or (lChar And 15)
        ElseIf lChar >= 65 And lChar <= 70 Then
            BinChar = BinChar + (lChar - 55)
        End If
        htoi = BinChar
    End Function

    ''' <summary>
    ''' Converts the open Intel HEX file hSend into outfilename one character at a time with a state
    ''' machine. RecordField = 1 expects the byte count, 2 the 16-bit address, 3 the record type, 4 a
    ''' start address, 5 data, 6 an extended address, and 7 skips to the checksum. outfilename must
    ''' already exist because of FileMode.Open. Returns False when cancelled or when a record
    ''' checksum fails.
    ''' </summary>
    Private Function HexToBin(ByVal outfilename As String) As Boolean
        Dim DBUFFER As Byte
        Dim ch, data_count, data_low_add As Integer
        Dim RecordField, data_pos, xdata_count, ext_add As Integer
        Dim low_add As Long
        Dim data_read, load_finished As Boolean
        Dim addstrlen As Integer
        Dim last_percent As Long
        Dim last_add As Integer
        Dim end_add As Long
        Dim outfile As FileStream

        ' ubyte, lbyte and startadd are form-level fields shared with htoi() and with the caller,
        ' so they are reset here.
        ubyte = 0
        lbyte = 0
        startadd = &H0S
        Dim filelen As Long
        ' hSend must already be an open file number. Its length sets the progress maximum.
        filelen = LOF(hSend)

        outfile = New FileStream(outfilename, FileMode.Open)
        Dim binWriter As BinaryWriter
        binWriter = New BinaryWriter(outfile)

        CancelSend = False
        frmCancelSend.DefInstance.Text = LoadString(151)
        frmCancelSend.DefInstance.Label1.Text = "Convert " & Temp & " to dumphex.bin"
        frmCancelSend.DefInstance.Label2.Text = "Formatting ..."
        frmCancelSend.DefInstance.ProgressBar1.Maximum = filelen
        frmCancelSend.DefInstance.Command1.Text = LoadString(26)
        frmCancelSend.DefInstance.ProgressBar1.Value = 1
        frmCancelSend.DefInstance.Show(Me)
        DoProcessShow = True
        SCount = 0
        last_percent = 0
        Application.DoEvents()
        ' Position 1 is the first byte in 1-based file access.
        Seek(hSend, &H1S) 'return header
        data_read = True
        Do While Not EOF(hSend) And Not CancelSend
            FileGet(hSend, DBUFFER)
            last_percent = last_percent + 1

            ' Each ":" restarts a record, resetting the field state, the digit position and the
            ' checksum sum ch.
            If DBUFFER = Asc(":") Then

                RecordField = 1
                data_pos = 0
                ch = 0
            ElseIf RecordField = 1 Or data_count > 0 Then

                ' Digits arrive one per read. The first is held in ubyte, and the second completes
                ' the byte through htoi().
                If data_pos = 0 Then
                    ubyte = DBUFFER
                    data_pos = data_pos + 1
                Else
                    lbyte = DBUFFER
                    DBUFFER = htoi()
                    ch = ch + DBUFFER
                    ' ch is a running byte sum modulo 256. For ":0100000041BE", the bytes
                    ' 01+00+00+00+41 give &H42, and adding &HBE wraps to 0, which marks a valid
                    ' record.
                    If ch > &HFFS Then ch = ch - &H100S

                    If RecordField = 1 Then
                        xdata_count = DBUFFER
                        ' The count byte is already consumed. The extra 5, less the decrement
                        ' below, covers two address bytes, the type byte and the checksum. With a
                        ' count of 2, six pairs remain.
                        data_count = xdata_count + 5
                        RecordField = 2
                        data_low_add = 0
                    ElseIf RecordField = 2 Then
                        If data_low_add = 0 Then
                            low_add = DBUFFER
                            data_low_add = data_low_add + 1
                        Else
                            low_add = low_add << 8
                            ' The address is big-endian, so the pairs 12 and 34 give &H1234.
                            low_add = low_add + DBUFFER
                            RecordField = 3
                        End If
                    ElseIf RecordField = 3 Then

                        ' Type 0 sets load_finished so the first data byte seeks to the record
                        ' address. Type 1 moves to 8, which no branch handles, so its remaining
                        ' pairs only feed the checksum.
                        If DBUFFER = 0 Then
                            RecordField = 5
                            load_finished = True
                        ElseIf DBUFFER = 1 Then
                            RecordField = 8
                        ElseIf DBUFFER = 2 Then
                            'import extended address
                            RecordField = 6
                        ElseIf DBUFFER = 3 Then
                            data_low_add = 4
                            RecordField = 4
                        ElseIf DBUFFER = 4 Then
                            'We don't need the CPU type field now
                            RecordField = 9
                        End If
                    ElseIf RecordField = 6 Then
                        ' When data_read is False, only the pair's first digit is used, so "20"
                        ' gives 2. At the start, or after a type 4 record, the whole pair is used,
                        ' so "20" gives &H20. Either way the rest of the record is skipped at
                        ' field 7.
                        If data_read = False Then
                            lbyte = ubyte
                            ubyte = 0
                        End If
                        data_read = False
                        ext_add = htoi()
                        RecordField = 7
                    ElseIf RecordField = 4 Then
                        If data_low_add > 0 Then
                            If data_low_add = 4 Then
                                ' Type 3 takes four bytes big-endian. The pairs 00 00 12 34 give
                                ' &H1234, and the pair after them (the checksum) moves on to field
                                ' 7.
                                startadd = DBUFFER
                            Else
                                startadd = (startadd << 8) + DBUFFER
                            End If
                            data_low_add = data_low_add - 1
                        Else
                            RecordField = 7
                        End If
                    ElseIf RecordField = 5 Then
                        ' xdata_count counts the remaining data bytes. Once it reaches 0, the
                        ' checksum pair moves the state to field 7.
                        If xdata_count > 0 Then
                            If load_finished Then
                                ' Extended values of 16 or more are split: the first such value
                                ' stores ext_add / 16 in addstrlen, and only the low 4 bits stay
                                ' in the address. For example, 0x20 gives addstrlen 2 and ext_add
                                ' 0, and 0x18 gives addstrlen 1 and ext_add 8.
                                If ext_add >= 16 Then
                                    If addstrlen = 0 Then
                                        addstrlen = ext_add \ 16
                                    End If
                                    ext_add = ext_add Mod 16
                                End If
                                'write
                                Dim pos As Long
                                ' With ext_add 1 and low_add &H0100, the record is written at
                                ' &H10100. Only a record's first data byte seeks, and later bytes
                                ' follow on in sequence.
                                pos = (ext_add << 16) + low_add
                                binWriter.Seek(pos, SeekOrigin.Begin)
                                load_finished = False
                            End If
                            binWriter.Write(DBUFFER)

                            ' last_add keeps the byte sum of the written data modulo 256, and
                            ' end_add counts those bytes.
                            last_add = last_add + DBUFFER
                            If last_add > 255 Then last_add = last_add - 256
                            end_add = end_add + 1
                            xdata_count = xdata_count - 1
                        Else
                            RecordField = 7
                        End If
                    ElseIf RecordField = 9 Then
                        RecordField = 6
                        data_read = True
                    End If
                    data_pos = 0
                    data_count = data_count - 1
                    ' The checksum is judged when the record's last counted pair has been added. A
                    ' nonzero sum sets CancelSend, and the conversion fails.
                    If data_count = 0 And ch <> 0 Then
                        CancelSend = True
                        Exit Do
                    End If
                End If
            End If
            ' The progress display refreshes every 5000 bytes read, with SCount holding the count
            ' at the last refresh.
            If (last_percent - SCount) >= 5000 Then

                frmCancelSend.DefInstance.Label3.Text = Str(last_percent)
                frmCancelSend.DefInstance.ProgressBar1.Value = SCount
                Application.DoEvents()
                SCount = last_percent
            End If
        Loop
        frmCancelSend.DefInstance.Label3.Text = Str(SCount)
        Application.DoEvents()
        frmCancelSend.DefInstance.Close()
        ' CancelSend is True here either after a user cancel or after a checksum failure. hSend is
        ' closed only on the success path below.
        If CancelSend = True Then
            binWriter.Close()
            HexToBin = False
        Else
            CancelSend = True 'for sending procedure
            DoProcessShow = False

            ' startadd is reused to hold the writer's current position, which is just past the
            ' last record written.
            startadd = binWriter.Seek(0, SeekOrigin.Current)

            'get the chackor
            FileClose(hSend)
            binWriter.Close()
            ' Each position up to startadd that was not counted as a written byte adds &HFF to the
            ' sum. With a sum of &H10 after 3 bytes and startadd 5, two steps give &H0F and then
            ' &H0E.
            Do While end_add < startadd
                last_add = last_add + 255

                If last_add > 255 Then last_add = last_add - 256
                end_add = end_add + 1
            Loop
            chkor = last_add
            ' Str puts a leading space before each non-negative number. Values 8192, 14 and 2 give
            ' " 8192 14 2".
            flash_cmd = Str(startadd) & Str(last_add) & Str(addstrlen)
            HexToBin = True
        End If
    End Function
    ''' <summary>
    ''' All bytes of a record, including its final checksum byte, must sum to 0 modulo 256. An empty
    ''' array sums to 0 and passes.
    ''' </summary>
    Public Function CheckLineChecksum(ByVal bytes() As Byte) As Boolean
        Dim Length As Long
        Dim tmp As Integer
        Dim index As Integer
        Length = bytes.GetLength(0)
        tmp = 0
        For index = 0 To Length - 1
            tmp = tmp + bytes(index)
            If tmp > 255 Then
                tmp = tmp - 256
            End If
        Next
        If tmp = 0 Then
            CheckLineChecksum = True
        Else
            CheckLineChecksum = False
        End If
    End Function
    Private Function HexToBin(ByVal infilename As String, ByVal outfilename As String) As Boolean
        ' read in the file
        Dim bytes() As Byte
        Dim reachEnd As Boolean
        Dim count As Integer
        Dim lastByte As Byte
        Dim p As Long
        Dim line As String
        Dim last_percent As Long
        Dim outfile As FileStream
        Dim textfile As FileStream

        p = 0
        startadd = &H0S

        ' Both files must already exist, because of FileMode.Open.
        outfile = New FileStream(outfilename, FileMode.Open)
        Dim binWriter As BinaryWriter
        binWriter = New BinaryWriter(outfile)
        textfile = New FileStream(infilename, FileMode.Open)
        Dim lineReader As StreamReader
        lineReader = New StreamReader(textfile)
        Dim filelen As Long
        filelen = textfile.Length

        CancelSend = False
        frmCancelSend.DefInstance.Text = LoadString(151)
        frmCancelSend.DefInstance.Label1.Text = "Convert " & Temp & " to dumphex.bin"
        frmCancelSend.DefInstance.Label2.Text = "Formatting ..."
        frmCancelSend.DefInstance.ProgressBar1.Maximum = filelen
        frmCancelSend.DefInstance.Command1.Text = LoadString(26)
        frmCancelSend.DefInstance.ProgressBar1.Value = 1
        frmCancelSend.DefInstance.Show(Me)
        DoProcessShow = True
        Application.DoEvents()

        line = lineReader.ReadLine
        reachEnd = False
        count = 0
        Dim low_add, data_low_add, last_add As Integer
        Dim end_add As Long
        Dim size As Integer
        size = 0
        lastByte = &HFFS
        Dim progressStep As Integer
        ' Progress refreshes about twelve times over the run, measured against the input file
        ' length.
        progressStep = filelen \ 12
        Try
        ' A blank line also compares equal to vbNullString, so the loop stops at the first empty
        ' line as well as at the end of the file.
        Do While line <> vbNullString
            ' The first character, normally the ":", is dropped without being checked.
            line = line.Substring(1)
            ReDim bytes(line.Length \ 2 - 1)
            For i As Integer = 0 To line.Length - 1 Step 2
                Dim halfByte As String
                Dim value As Byte

                halfByte = line.Substring(i, 2)
                value = Convert.ToByte(halfByte, 16)
                bytes(i \ 2) = value
            Next

            If CheckLineChecksum(bytes) = False Then
                reachEnd = True
                Exit Do
            End If

            ' Type 4 sets the upper address. Every other record type, including type 1, is handled
            ' as data at its address.
            If bytes(3) = &H4S Then
                low_add = (CInt(bytes(4)) << 8) + bytes(5)
                ' The value is split as in the other overload. &H0012 gives data_low_add 1 and
                ' low_add 2.
                If low_add >= 16 Then
                    If data_low_add = 0 Then
                        data_low_add = low_add \ 16
                    End If
                    low_add = low_add Mod 16
                End If
            Else
                ' size is the record's target offset in the image. Gaps before it are filled with
                ' &HFF. With low_add 1, address &H0010 and count &H10000, sixteen &HFF bytes are
                ' written. A lower address gets no padding, and its bytes are appended.
                size = (low_add << 16) + (CInt(bytes(1)) << 8) + bytes(2)
                While size > count
                    binWriter.Write(lastByte)
                    count = count + 1
                    p = p + 1
                End While

                ' Indexes 4 to length-2 skip the count, address and type bytes at the front and
                ' the checksum at the end.
                For i As Integer = 4 To bytes.GetLength(0) - 2 Step 1
                    binWriter.Write(bytes(i))
                    end_add = end_add + 1
                    last_add = last_add + bytes(i)
                    If last_add > 255 Then
                        last_add = last_add - 256
                    End If
                    count = count + 1
                    p = p + 1
                Next
            End If
            If last_percent + progressStep < p Then
                frmCancelSend.DefInstance.Label3.Text = Str(p)
                ' The bar uses the input stream position, which matches its Maximum of filelen,
                ' while the label shows output bytes.
                frmCancelSend.DefInstance.ProgressBar1.Value = textfile.Position
                Application.DoEvents()
                last_percent = p
            End If

            line = lineReader.ReadLine
        Loop
        Catch ex As Exception
            ' A line of other than hex pairs, or a record too short for its fields, ends the
            ' conversion as a bad checksum does.
            reachEnd = True
        End Try
        lineReader.Close()
        If reachEnd = True Then
            CancelSend = True
        End If
        frmCancelSend.DefInstance.Label3.Text = Str(p)
        Application.DoEvents()
        frmCancelSend.DefInstance.Close()
        If CancelSend = True Then
            binWriter.Close()
            HexToBin = False
        Else
            CancelSend = True 'for sending procedure
            DoProcessShow = False
            ' Writes here are always sequential, so this position equals the number of bytes
            ' written, padding included.
            startadd = binWriter.Seek(0, SeekOrigin.Current)

            'get the chackor
            binWriter.Close()
            ' The padding bytes really are &HFF, so after this loop chkor is the byte sum of the
            ' whole image modulo 256.
            Do While end_add < startadd
                last_add = last_add + 255

                If last_add > 255 Then last_add = last_add - 256
                end_add = end_add + 1
            Loop
            chkor = last_add
            ' The upper-address quotient data_low_add takes the place that addstrlen has in the
            ' other overload.
            flash_cmd = Str(startadd) & Str(last_add) & Str(data_low_add)
            HexToBin = True
        End If

    End Function

    ''' <summary>
    ''' compare the version number in the title and given file name in 
    ''' </summary>
    ''' <returns>true if an conflit found.</returns>
    ''' <remarks></remarks>
    Private Function ver_conflit() As Boolean
        ' Compares characters 2-3, then 6-7 where those are equal, as strings, so the fields must
        ' be two-digit and zero-padded for "09" < "10" to hold. Returns True only when the user
        ' answers No.
        ver_conflit = False
        ' Equal fields give the first prompt and an older file the second. A newer file returns
        ' False without asking. For example, "05" against "07" in characters 2-3 counts as older.
        If ((Mid(SendFileName, 2, 2) = Mid(VersionOld, 2, 2)) And _
            (Mid(SendFileName, 6, 2) = Mid(VersionOld, 6, 2))) Then
            ret = MsgBox(LoadString(290), MsgBoxStyle.YesNo + MsgBoxStyle.Question, LoadString(285))
            If ret = MsgBoxResult.No Then
                ver_conflit = True
            End If
        ElseIf ((Mid(SendFileName, 2, 2) < Mid(VersionOld, 2, 2)) Or _
            ((Mid(SendFileName, 2, 2) = Mid(VersionOld, 2, 2)) And (Mid(SendFileName, 6, 2) < Mid(VersionOld, 6, 2)))) Then
            ret = MsgBox(LoadString(291), MsgBoxStyle.YesNo + MsgBoxStyle.Question, LoadString(285))
            If ret = MsgBoxResult.No Then
                ver_conflit = True
            End If
        End If
    End Function

    Public Sub mnuSendText_Popup(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuSendText.Popup
        ' Opening this menu runs the send directly, through the Click handler.
        mnuSendText_Click(eventSender, eventArgs)
    End Sub


End Class
