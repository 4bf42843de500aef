' Drives a serial-attached embossing device through the terminal form's AxMSCom port and turns its
' text replies into shared settings. SendCommand3 writes a command one character at a time, then
' pumps the message loop until WaitCmd is cleared, leaving the reply in TmpStr. FreeCmd, DirCmd,
' RepBcCmd, VerCmd and RepAllCmd (with NVersionRout1 for numeric replies) each send one command
' and parse TmpStr into module globals such as DevInfo, FrmInfo, ValidLanguage, VerStr and the
' StartCmd/EndCmd wrapper that every later command uses. scan_charmap and back_charmap translate
' character codes between screen and device using the CharMap tables, so init_mb must fill those
' tables before any string is mapped. init_mbterminal loads or saves a comma-separated config
' line, and LoadString fetches localized text through a native library, falling back to built-in
' resources.
Option Strict Off
Option Explicit On
Imports System.Text
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module Module1
	''' <summary>
	''' Fills langstring with UTF-16 bytes; LoadString treats the return value as a count of UTF-16
	''' characters, with zero meaning no string was found.
	''' </summary>
	Public Declare Function GetString Lib "LoadResources" (ByVal LangId As Integer, ByVal stringId As Integer, ByVal langstring() As Byte, ByVal bufferlength As Integer) As UInteger
    Public Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" (ByVal lpFileName As String) As Integer
	Public Declare Sub SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer)
	''' <summary>
	''' lParam is passed by reference as a RECT so that a message such as EM_GETRECT can write the
	''' rectangle straight into the caller's structure.
	''' </summary>
	Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As RECT) As Integer
	Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short

	''' <summary>
	''' Passed by reference to user32, so the four fields must keep this order and stay 32-bit
	''' integers.
	''' </summary>
	Public Structure RECT
		Dim left_Renamed As Integer
		Dim top As Integer
		Dim right_Renamed As Integer
		Dim bottom As Integer
	End Structure

	''' <summary>
	''' Layout follows the Win32 text metric record field for field; reordering or resizing a field
	''' would shift every later value read from native code.
	''' </summary>
	Structure TEXTMETRIC
		Dim tmHeight As Integer
		Dim tmAscent As Integer
		Dim tmDescent As Integer
		Dim tmInternalLeading As Integer
		Dim tmExternalLeading As Integer
		Dim tmAveCharWidth As Integer
		Dim tmMaxCharWidth As Integer
		Dim tmWeight As Integer
		Dim tmOverhang As Integer
		Dim tmDigitizedAspectX As Integer
		Dim tmDigitizedAspectY As Integer
		Dim tmFirstChar As Byte
		Dim tmLastChar As Byte
		Dim tmDefaultChar As Byte
		Dim tmBreakChar As Byte
		Dim tmItalic As Byte
		Dim tmUnderlined As Byte
		Dim tmStruckOut As Byte
		Dim tmPitchAndFamily As Byte
		Dim tmCharSet As Byte
	End Structure

	Public Const resMenuTools As UInteger = 314
	Public Const ETX As Short = 3 'end of text, the mimic probe
	Public Const EM_GETRECT As Integer = &HB2

	'device languages; DeviceVersionText shows string 199 + the value
	Public Enum Languages
		''' <summary>
		''' Only the first member has an explicit value and each later one is one higher, so Spanish
		''' is 9 and, by the rule above, DeviceVersionText shows string 208 for it.
		''' </summary>
		U_S_ = 1
		U_K
		English_Canada
		English_Australia
		French_Toolkit
		French_Canada
		French_Canada_Toolkit
		Belgium
		Spanish
		German
		Norwegian
		Swedish
		Dutch
		Danish
		Italian
		Japanese
		Taiwan
		Korea
		China
		Hong_Kong
		Portugal
		Brazil
		Israel
		Arabic
		Thai
		Turkish
	End Enum


	''' <summary>
	''' 1048576 is 2 to the 20th power, one mebibyte.
	''' </summary>
	Public Const ROMLEN As Long = 1048576 'size of the ROM
	Public Const VK_NUMLOCK As Short = &H90s

	Public test1_str As String 'name of file to receive with test1 code
	Public test2_str As String
	''' <summary>
	''' StrTok stores one character per slot and then an empty string as terminator, so indices 0 to
	''' 1024 hold input of up to 1024 characters.
	''' </summary>
	Public TokBuf(1024) As String

	'MB file control
	Public FileDir As String 'file directory for MB file import/export
	Public DirTxt(100) As String 'contents of MB directory
	''' <summary>
	''' set_mbBaud reads only slot 0 of this array.
	''' </summary>
	Public ValidPort(4) As Boolean ' which ports are open to extend

	'terminal display
	Public FrmInfo(8) As Integer
	''' <summary>
	''' Filled from device replies: slots 0 to 3 hold on/off per routing channel, the slots five and
	''' ten higher the back and forward flags, slot 4 the code table number, 8 and 14 grade, 9 and
	''' 15 language; a value of 3 in slot 9 turns on the French digit handling in FreeCmd, DirCmd
	''' and VerCmd.
	''' </summary>
	Public DevInfo(20) As Short
	Public GoodPort As Short
    Public FLength As Integer 'assumed send/receive file length
    Public SerialTxt As String 'MB serial number
	Public SerialOld As String 'old style serial number
	Public VersionOld As String 'old style version number
	Public HVersion As String 'assembly/hardware version number
	Public NVersion As String 'assembly/hardware version number
	Public TmpStr As String 'temporary string variable
	Public VerStr As String 'MB version string
	''' <summary>
	''' Every command built here is wrapped as StartCmd &amp; text &amp; EndCmd; RepBcCmd, VerCmd,
	''' RepAllCmd and NVersionRout set these to one brace or two, depending on code table and
	''' language.
	''' </summary>
	Public StartCmd As String 'command start character
	Public EndCmd As String 'command end character
	Public Echo As Boolean 'on if terminal echoing
	Public CancelSend As Boolean 'true if user cancels send
	Public ShowWait As Boolean 'true if user terminates listen
	''' <summary>
	''' The wait loops in SendCommand3 and set_mbBaud do not change this themselves, so they end
	''' only when a handler run through DoEvents sets it False.
	''' </summary>
	Public WaitCmd As Boolean 'true while waiting for response
	Public SendFileName As String 'file to send to MB
	Public ReceiveFile As Boolean
	Public ReceiveNoEcho As Boolean
	Public ReceiveFinished As Boolean
    Public ReceiveFileName As String 'file to receive from MB
	Public tmpPort As Short
	Public ValidLanguage As Short 'language currently on device
	Public BootIgnored As Boolean
	Public TestVer As Integer 'version of test1 code
	Public BootVersion As Boolean
	Public SLanguage As Byte 'language supported by model
	Public ModelUpdate As Boolean 'allow updating
	Public Advance As Boolean 'current setting of advance option
	Public SendFile As Boolean
	Public DoDir As Boolean
	Public MemFlash As Boolean
    Public get_permission As Byte 'must get permission from user
	Public mimicOn As Boolean
	Public user_only As Boolean 'skip code lock for read without prompt
	Public ProClosed As Boolean
	Public NoChange As Boolean 'true if reprogramming to same file
	Public embOff As Boolean 'Embossor was off when disconnected
	''' <summary>
	''' Read position inside TokBuf, kept between StrTok calls so that an empty first argument
	''' continues the previous string.
	''' </summary>
	Public TokBufPtr As Short
	''' <summary>
	''' Each map is one slot longer than init_mb fills; the filled ranges match the index ranges
	''' scan_charmap and back_charmap compute, for example 161 to 261 minus 161 gives 0 to 100 for
	''' CharMap1.
	''' </summary>
	Public CharMap1(101) As Short
	Public CharMap2(51) As Short
	Public CharMap3(48) As Short
	Public CharMap4(10) As Short
	Public CharMap5(62) As Short
	Public FwdOn As Boolean
	Public MBOk As Boolean 'true after a response from MB terminal
	Public MB25C As Boolean 'true if MB selected on program
	Public BootLoad As Boolean
	Public FromReceive As Boolean
    Public BufferSize As Short 'used to decide if buffer filling
	''' <summary>
	''' VerCmd sets this to 1 when the version reply names an option and 0 for a standard one;
	''' RepAllCmd requests the extra report sections and a longer timeout when it is above zero.
	''' </summary>
	Public Option2 As Short
	Public DirFree As String
	''' <summary>
	''' DirLen counts the lines DirCmd stores in DirTxt; offset is derived from CountryID in
	''' init_mbterminal.
	''' </summary>
	Public DirLen, DirInd, DirRet, DisplayFile, offset, CountryID As Short
	''' <summary>
	''' back_screen_string converts mapped characters back to bytes with this default ANSI encoding
	''' before re-reading them in the input language's code page.
	''' </summary>
	Dim SystemEncoding As Encoding = Encoding.Default
	''' <summary>
	''' Set when a numeric report gives code table 17; with it, NABCC and English replies keep the
	''' doubled command braces.
	''' </summary>
	Public TaiwanSpecial As Boolean
	''' <summary>
	''' SendCommand3 sets this True before writing and False only after every character went out; if
	''' WaitCmd is cleared while it is still True the write stops early and it stays True.
	''' </summary>
	Public ConnectFailure As Boolean
    Public InterfaceLanguage As Integer
	''' <summary>
	''' Chooses the short numeric "pcr" report and the comma-separated parsing path; init_mbterminal
	''' defaults it to True when the config has no value.
	''' </summary>
	Public MBNewVersion As Boolean
	Public MBManagement As Boolean
	''' <summary>
	''' SendCommand3 sends nothing unless this or BootIgnored is True.
	''' </summary>
	Public MBOpen As Boolean
	''' <summary>
	''' When True, SendCommand3 does not arm WaitCmd or ConnectFailure before writing; it is reset
	''' to False once the write finishes.
	''' </summary>
	Public MBFile As Boolean
	Public MBPort As String
    Public MBTest As Boolean
	Public V803 As Boolean
	Public V805 As Boolean
	Public VZ80 As Boolean
	Public VZ80File As String

    ''' <summary>
    ''' Passes all three arguments through to SendCommand3 unchanged.
    ''' </summary>
    Sub SendCommand2(ByRef CmdTxt As String, ByRef TmIntv As Short, ByRef WStatus As Boolean)
        SendCommand3(CmdTxt, TmIntv, WStatus)
    End Sub

    ''' <summary>
    ''' Uses Timer3 to limit the write phase, then either Timer3 or Timer4 to limit the wait for the
    ''' reply, which is collected in TmpStr.
    ''' </summary>
    Sub SendCommand3(ByRef CmdTxt As String, ByRef TmIntv As Short, ByRef WStatus As Boolean)
        'Write command to MB and waits for response
        'CmdTxt:  string to send, should already be initialized
        'WStatus:  if true waits for response

        On Error Resume Next
        Trace.TraceInformation("SendCommand3({0},{1},..)", CmdTxt, TmIntv)
        ' Guard: nothing is written unless the port is open or BootIgnored forces the send, as
        ' set_mbBaud does.
        If BootIgnored = False And MBOpen = False Then
            Exit Sub
        End If
        Dim i As Short
        ' Arming both flags lets an outside handler abort the write loop below by clearing WaitCmd
        ' while ConnectFailure is still True.
        If Not MBFile Then
            WaitCmd = True
            ConnectFailure = True
        End If
        ' Cleared so the reply to this command is collected from scratch; every parser in this
        ' module reads TmpStr right after this call returns.
        TmpStr = "" 'initialize response string to null
        Dim CmdLen As Short = Len(CmdTxt)
        i = 0 'start with first character
        frmTerminal.DefInstance.Timer3.Enabled = False 'stop output monitor
        ' The write-phase timer runs at least half a second: a TmIntv of 2000 gives 2000 ms, while
        ' 200 is raised to 500 ms.
        If TmIntv > 500 Then
            frmTerminal.DefInstance.Timer3.Interval = TmIntv
        Else
            frmTerminal.DefInstance.Timer3.Interval = 500 'half second minimum
        End If
        frmTerminal.DefInstance.Timer3.Enabled = True 'restart MSCom controlled output
        ' Characters are paced: the next one goes out only when the output buffer is empty and DSR
        ' is high, while DoEvents keeps the form's timers and handlers running.
        While i < CmdLen
            i = i + 1
            frmTerminal.DefInstance.AxMSCom.Write(Mid(CmdTxt, i, 1))
            ' Under On Error Resume Next a failed write shows the error text unless ProClosed,
            ' then stops sending but still falls through to the wait phase.
            If Err.Number Then
                If Not ProClosed Then
                    MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
                End If
                Exit While
            End If
            Do
                System.Windows.Forms.Application.DoEvents()
                ' Abort path: returns without resetting ConnectFailure or the timers, so callers
                ' can see ConnectFailure still True.
                If ConnectFailure And Not WaitCmd Then
                    Exit Sub
                End If
            Loop Until My.Forms.frmTerminal.AxMSCom.BytesToWrite = 0 And My.Forms.frmTerminal.AxMSCom.DsrHolding = True
        End While
        ' Reached only when the loop finished or a write error ended it, marking the send as
        ' delivered.
        ConnectFailure = False
        MBFile = False
        frmTerminal.DefInstance.Timer3.Enabled = False 'stop output monitor
        ' Directory listings wait in 1000 ms Timer4 steps; other commands use Timer3 with TmIntv
        ' as given, without the 500 ms minimum applied above.
        If WStatus = True Then 'wait for response
            If DoDir = True Then
                frmTerminal.DefInstance.Timer4.Interval = 1000
                frmTerminal.DefInstance.Timer4.Enabled = True
            Else
                frmTerminal.DefInstance.Timer3.Interval = TmIntv
                frmTerminal.DefInstance.Timer3.Enabled = True 'timer to end waiting
            End If
            ' Spins until a handler clears WaitCmd, which marks the reply complete or timed out.
            Do
                System.Windows.Forms.Application.DoEvents()
            Loop While WaitCmd = True 'looking for the OK response from the device
        End If
        ' Without a wait, WaitCmd is still True from the start, and this clears it; MBFile is
        ' False here unless something set it during the wait.
        If MBFile = False Then
            WaitCmd = False
        End If
    End Sub

    ''' <summary>
    ''' Maps a reply character code to a digit for French-range replies: digits pass through, ten
    ''' punctuation codes stand for 0 to 9 (35, the "#" character, gives "0"), and anything else
    ''' gives an empty string, which callers read as "drop this character".
    ''' </summary>
    Private Function FrenchNum(ByVal acode As Short, ByVal dpoint As Boolean) As String

        ' Tested before the digit range, so code 49 becomes a decimal point only when dpoint is
        ' True and otherwise stays "1".
        If acode = 49 And dpoint = True Then
            FrenchNum = "." 'decimal point in price
        ElseIf acode >= 48 And acode <= 57 Then
            FrenchNum = Chr(acode)
        ElseIf acode = 35 Then
            FrenchNum = "0"
        ElseIf acode = 42 Then
            FrenchNum = "1"
        ElseIf acode = 60 Then
            FrenchNum = "2"
        ElseIf acode = 37 Then
            FrenchNum = "3"
        ElseIf acode = 63 Then
            FrenchNum = "4"
        ElseIf acode = 58 Then
            FrenchNum = "5"
        ElseIf acode = 36 Then
            FrenchNum = "6"
        ElseIf acode = 93 Then
            FrenchNum = "7"
        ElseIf acode = 92 Then
            FrenchNum = "8"
        ElseIf acode = 91 Then
            FrenchNum = "9"
        Else
            FrenchNum = ""
        End If

    End Function

	''' <summary>
	''' Sends "free" and keeps the text after the second space of the reply in DirFree, reduced to
	''' digits only; for a non-French device "#AB" becomes "12", because "#" is dropped and A and B
	''' map to 1 and 2.
	''' </summary>
	Sub FreeCmd()

		Dim jk, i, c, ind As Short
		Dim tmp, tmp1 As String

		SendCommand3(StartCmd & "free" & EndCmd, 2000, True)
		i = 1
		' If the reply has fewer than two spaces, DirFree is left unchanged from any earlier call.
		i = InStr(i, TmpStr, " ")
        On Error Resume Next
		If i Then
			i = i + 1
			i = InStr(i, TmpStr, " ")
			If i Then
				DirFree = Mid(TmpStr, i + 1)
				jk = Len(DirFree)
				i = 1
				While i <= jk
					ind = Asc(Mid(DirFree, i, 1))
					If DevInfo(9) = 3 Then 'FRENCH ranges
						If Mid(DirFree, i, 1) = "," Then
							' Removing a character shortens the string, so jk drops by one and i
							' steps back to re-examine the character that moved into this
							' position.
							DirFree = Left(DirFree, i - 1) & Mid(DirFree, i + 1)
							jk = jk - 1
							i = i - 1
						Else
							tmp = FrenchNum(ind, False)
							If Len(tmp) > 0 Then
								Mid(DirFree, i, 1) = tmp
							Else
								DirFree = Left(DirFree, i - 1) & Mid(DirFree, i + 1)
								jk = jk - 1
								i = i - 1
							End If
						End If
                    ElseIf ind >= 65 And ind <= 73 Then 'File number
                        ' Letters A to I (65 to 73) minus 16 give the digit characters 1 to 9; J
                        ' (74) gives 0.
                        Mid(DirFree, i, 1) = Chr(ind - 16)
                    ElseIf ind = 74 Then
                        Mid(DirFree, i, 1) = "0"
                    ElseIf (ind < 48) Or (ind > 57) Then
						DirFree = Left(DirFree, i - 1) & Mid(DirFree, i + 1)
						jk = jk - 1
						i = i - 1
					End If
					i = i + 1
				End While
			End If
		End If

	End Sub

	''' <summary>
	''' DoDir is set before sending so that SendCommand3 waits in Timer4 steps. Each CR LF line goes
	''' into DirTxt, which holds indices 0 to 100 and grows for a longer listing.
	''' </summary>
	Sub DirCmd()
		DoDir = True
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim imax, jk, i, c As Short
		Dim tmp, tmp1 As String
		Dim ind As Short
		Dim wid, ch As Short

        SendCommand3(StartCmd & "dir" & EndCmd, 2000, True)

		'go through response BUFFER
		'   separating by \r\n
		'   delete extra spaces
		'   remove # or ,
		'   change lowercase to uppercase
		DirLen = 0
		' i scans for line ends and c marks where the current line starts; both are 1-based
		' positions in TmpStr.
		imax = Len(TmpStr)
		i = 1
		c = 1
        On Error Resume Next

RESCAN:

		While i < imax

            ' Lines are assumed to end in CR LF, so each step moves two characters past the CR to
            ' reach the next line's start.
            i = InStr(i, TmpStr, vbCr)
			If i Then
				' A CR right at the line start means an empty line, which is skipped without
				' storing anything.
				If i = c Then 'blank line, ignore it
					i = i + 2
					c = i
					GoTo RESCAN
				End If
				' Leading spaces are skipped; a line of only spaces reaches its CR here and is
				' dropped too.
				While Mid(TmpStr, c, 1) = " "
					c = c + 1
				End While
				If c >= i Then
					i = i + 2
					c = i
					GoTo RESCAN
				End If
				jk = i - c
				tmp = Mid(TmpStr, c, i - c)
				i = i + 2
				c = i

				tmp = UCase(tmp) 'change to uppercase
				' The first word is padded to 20 columns and a page marker right after its space
				' is dropped: "REPORT #C" becomes "REPORT", 14 spaces and "#C", and the loop below
				' turns that into "REPORT", 15 spaces and "3".
				ind = InStr(1, tmp, " ")
                If ind Then
                    wid = ind
                    If DevInfo(9) = 3 Then 'french ranges
                        If Mid(tmp, ind + 1, 1) = "," Then 'remove Page #
                            wid = ind - 1
                        End If
                    Else
                        If Mid(tmp, ind + 1, 1) = "#" Then 'remove Page #
                            wid = ind - 1
                        End If
                    End If
                    tmp = Left(tmp, wid) & Space(20 - wid) & Mid(tmp, ind + 1)
                End If

                ' Conversion starts at column 21, so the padded first word is never altered.
                ind = 21
                jk = Len(tmp)
                If ind Then
                    While ind <= jk 'change numbers
                        ch = Asc(Mid(tmp, ind, 1))
                        If DevInfo(9) = 3 Then 'French ranges
                            If Mid(tmp, ind, 1) = "," Then
                                Mid(tmp, ind, 1) = " "
                            Else
                                ' A Mid assignment with an empty replacement changes nothing, so
                                ' characters FrenchNum cannot map stay as they are in the listing.
                                Mid(tmp, ind, 1) = FrenchNum(ch, False)
                            End If
                        ElseIf Mid(tmp, ind, 1) = "#" Then 'number symbol
                            Mid(tmp, ind, 1) = " "
                        ElseIf ch >= 65 And ch <= 73 Then 'File number A..I
                            Mid(tmp, ind, 1) = Chr(ch - 16)
                        ElseIf ch = 74 Then 'File number 0
                            Mid(tmp, ind, 1) = "0"
                        End If
                        ind = ind + 1
                    End While
                End If
				' DirTxt grows one slot at a time once a listing passes 101 lines, keeping earlier
				' lines.
				If DirLen > UBound(DirTxt) Then ReDim Preserve DirTxt(DirLen)
				DirTxt(DirLen) = tmp
				DirLen = DirLen + 1
			Else
				Exit While
			End If
		End While
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Sends "reportc bc" and reads the code table name after "CODE " into DevInfo(4) as 0 to 9,
	''' each number matched under two spellings; the reply is not upper-cased here, so matching is
	''' case-sensitive.
	''' </summary>
	Sub RepBcCmd()
		Dim i As Short

		SendCommand3(StartCmd & "reportc bc" & EndCmd, 1000, True)
		i = InStr(1, TmpStr, "CODE ")
        On Error Resume Next
		If i Then
			' Single braces are the default once "CODE " is found; the ITALIAN and JAPAN tables,
			' and NABCC with TaiwanSpecial, switch to doubled braces. When "CODE " is absent the
			' wrapper keeps its previous value.
			StartCmd = "{"
			EndCmd = "}"
			i = i + 5
			If Mid(TmpStr, i, 16) = "STANDARD ITALIAN" Then
				DevInfo(4) = 0
				StartCmd = "{{"
				EndCmd = "}}"
			ElseIf Mid(TmpStr, i, 12) = "/&>D ITALIAN" Then
				DevInfo(4) = 0
				StartCmd = "{{"
				EndCmd = "}}"
			ElseIf Mid(TmpStr, i, 5) = "NABCC" Then
				DevInfo(4) = 1
				If (TaiwanSpecial = True) Then
					StartCmd = "{{"
					EndCmd = "}}"
				End If
			ElseIf Mid(TmpStr, i, 11) = "STANDARD UK" Then
				DevInfo(4) = 2
			ElseIf Mid(TmpStr, i, 7) = "/&>D UK" Then
				DevInfo(4) = 2
			ElseIf Mid(TmpStr, i, 15) = "STANDARD FRENCH" Then
				DevInfo(4) = 3
			ElseIf Mid(TmpStr, i, 9) = "/&>D FR5*" Then
				DevInfo(4) = 3
			ElseIf Mid(TmpStr, i, 15) = "STANDARD GERMAN" Then
				DevInfo(4) = 4
			ElseIf Mid(TmpStr, i, 10) = "/&>D G]MAN" Then
				DevInfo(4) = 4
			ElseIf Mid(TmpStr, i, 16) = "8 DOT DIN GERMAN" Then
				DevInfo(4) = 5
			ElseIf Mid(TmpStr, i, 16) = "#H DOT DIN G]MAN" Then
				DevInfo(4) = 5
			ElseIf Mid(TmpStr, i, 16) = "8 DOT 437 GERMAN" Then
				DevInfo(4) = 6
			ElseIf Mid(TmpStr, i, 17) = "#H DOT #DCG G]MAN" Then
				DevInfo(4) = 6
			ElseIf Mid(TmpStr, i, 16) = "8 DOT 850 GERMAN" Then
				DevInfo(4) = 7
			ElseIf Mid(TmpStr, i, 17) = "#H DOT #HEJ G]MAN" Then
				DevInfo(4) = 7
			ElseIf Mid(TmpStr, i, 20) = "8 DOT STANDARD JAPAN" Then
				DevInfo(4) = 8
				StartCmd = "{{"
				EndCmd = "}}"
			ElseIf Mid(TmpStr, i, 17) = "#H DOT /&>D JAPAN" Then
				DevInfo(4) = 8
				StartCmd = "{{"
				EndCmd = "}}"
			ElseIf Mid(TmpStr, i, 15) = "8 DOT HEX JAPAN" Then
				DevInfo(4) = 9
				StartCmd = "{{"
				EndCmd = "}}"
			ElseIf Mid(TmpStr, i, 16) = "#H DOT HEX JAPAN" Then
				DevInfo(4) = 9
				StartCmd = "{{"
				EndCmd = "}}"
			End If
		End If
	End Sub

	''' <summary>
	''' Sends "ver" and extracts the version string, the option flag and, on older devices, the
	''' device language, which also picks InterfaceLanguage and the command braces.
	''' </summary>
	Sub VerCmd()
		Dim tmp As String = Nothing
		Dim s As String
		Dim s1, c, ii, jk As Short
		Dim tmp1 As String
		Dim ind As Short
		Dim dp As Boolean
		Dim IsHex As Boolean
		Dim StrVal As String

		SendCommand3(StartCmd & "ver" & EndCmd, 2000, True)
		Option2 = 0
		c = 0
		s1 = 1
		jk = Len(TmpStr)
        On Error Resume Next
		If user_only = True Then
			' In user_only mode the reply is read by fixed positions: 7 characters of version, 8
			' of serial, then one each for assembly and language.
			VersionOld = Left(TmpStr, 7)
			SerialOld = Mid(TmpStr, 8, 8)
			HVersion = Mid(TmpStr, 16, 1) ' Final assembly
			' The 17th character minus 48 gives its digit value, so "3" yields 3.
			SLanguage = Asc(Mid(TmpStr, 17, 1)) - 48
		Else
			TmpStr = UCase(TmpStr) 'change to uppercase
			' A short new-style reply ends with the option digit: "1.231" gives Option2 = 1 and
			' VerStr = "1.23".
			If MBNewVersion = True And jk <= 12 Then
				Option2 = Asc(Microsoft.VisualBasic.Right(TmpStr, 1)) - 48
				VerStr = Microsoft.VisualBasic.Left(TmpStr, Len(TmpStr) - 1)
			Else
				' Skips spaces and CR LF pairs, then tests each position for a keyword; c is set
				' just past the keyword plus any padding that follows it.
				While s1 < jk
					If Mid(TmpStr, s1, 1) = " " Then
						s1 = s1 + 1
					ElseIf Mid(TmpStr, s1, 2) = vbCrLf Then 'line feed
						s1 = s1 + 2
					Else
						If Mid(TmpStr, s1, 6) = "OPTION" Then
							Option2 = 1
							c = s1 + 8
							Exit While
						ElseIf Mid(TmpStr, s1, 7) = "OPZIONE" Then
							Option2 = 1
							c = s1 + 9
							Exit While
						ElseIf Mid(TmpStr, s1, 4) = "OP;N" Then
							c = s1 + 7
							Option2 = 1
							Exit While
						ElseIf Mid(TmpStr, s1, 8) = "STANDARD" Then
							c = s1 + 8
							Option2 = 0
							Exit While
						ElseIf Mid(TmpStr, s1, 4) = "/&>D" Then
							c = s1 + 4
							Option2 = 0
							Exit While
						End If
						s1 = s1 + 1
					End If
				End While
				FwdOn = Option2 > 0
				If c > 0 Then
					' The version line runs from the keyword to the next CR; its first two
					' space-separated words are dropped and the rest holds the version digits.
					s1 = InStr(s1, TmpStr, vbCr)
					tmp1 = Mid(TmpStr, c, s1 - c)
					c = InStr(tmp1, " ")
					tmp1 = Mid(tmp1, c + 1)
					c = InStr(tmp1, " ")
					tmp1 = Mid(tmp1, c + 1)
					' On an old-style device not yet marked French, a leading comma here is taken
					' as the sign of French number formatting.
					If Left(tmp1, 1) = "," And DevInfo(9) = 0 And MBNewVersion = False Then
						DevInfo(9) = 3
					End If
					' After the marker ("," for French, "#" otherwise) letters are decoded: "#C1E"
					' gives "3.5", since C maps to 3, "1" to a point and E to 5; without a marker
					' only digits and points are kept.
					If DevInfo(9) = 3 Then
						c = InStr(tmp1, ",")
					Else
						c = InStr(tmp1, "#")
					End If
					dp = False
					If c Then
						c = c + 1
						dp = True
					Else
						c = 1
					End If
					While c <= Len(tmp1)
						s = Asc(Mid(tmp1, c, 1))
						' An "S" is appended only once some version text exists, so a leading S is
						' ignored.
						If s = Asc("S") And Len(tmp) > 0 Then
							tmp = tmp & "S" 'add supported to language
						ElseIf dp Then 'have decimal point
							If DevInfo(9) = 3 Then 'FRENCH format
								tmp = tmp & FrenchNum(s, True)
							ElseIf s >= Asc("A") And s <= Asc("I") Then 'File number A..I
								tmp = tmp & Chr(s - 16)
							ElseIf s = Asc("J") Then 'File number 0
								tmp = tmp & "0"
							ElseIf s = Asc("1") Or s = Asc("'") Then 'convert 1 to period for alternate version number
								tmp = tmp & "."
							End If
						ElseIf (s >= Asc("0") And s <= Asc("9")) Or s = Asc(".") Then
							tmp = tmp & Chr(s)
						End If

						c = c + 1
					End While
					VerStr = tmp
					' Moves past the CR LF that ends the version line so the scan below reads the
					' language line.
					s1 = s1 + 2
					If Not MBNewVersion Then
						While s1 < jk
							If Mid(TmpStr, s1, 1) = " " Then
								s1 = s1 + 1
							ElseIf Mid(TmpStr, s1, 2) = vbCrLf Then 'line feed
								s1 = s1 + 2
							Else
								' The language word sets ValidLanguage and a Windows locale ID for
								' InterfaceLanguage (1033 English US, 1036 French, 1034 Spanish,
								' 1040 Italian, 1045 Polish); the alternate English spelling
								' leaves InterfaceLanguage unchanged.
								If Mid(TmpStr, s1, 7) = "ENGLISH" Then
									ValidLanguage = 3
									InterfaceLanguage = 1033
								ElseIf Mid(TmpStr, s1, 5) = "5GLI%" Then
									ValidLanguage = 3
								ElseIf Mid(TmpStr, s1, 8) = "FRAN&AIS" Then
									ValidLanguage = 4
									InterfaceLanguage = 1036
								ElseIf Mid(TmpStr, s1, 7) = "SPANISH" Then
									ValidLanguage = 5
									InterfaceLanguage = 1034
								ElseIf Mid(TmpStr, s1, 8) = "ITALIANO" Then
									ValidLanguage = 6
									InterfaceLanguage = 1040
								ElseIf Mid(TmpStr, s1, 6) = "POLISH" Then
									ValidLanguage = 17
									InterfaceLanguage = 1045
								Else
									ValidLanguage = 0
								End If
								' Languages 6 and 17 keep the current braces; English with
								' TaiwanSpecial takes doubled braces; every other language clears
								' TaiwanSpecial and, like plain English, gets single braces.
								If ValidLanguage <> 6 And ValidLanguage <> 17 Then
									If ValidLanguage = 3 Then
										If TaiwanSpecial = True Then
											StartCmd = "{{"
											EndCmd = "}}"
											Exit While
										End If
									Else
										TaiwanSpecial = False
									End If
									StartCmd = "{"
									EndCmd = "}"
								End If
								Exit While
							End If
						End While
					End If
				End If
			End If
		End If
	End Sub

    ''' <summary>
    ''' Accumulates the digits before the first comma, ignoring other characters; pos is the 1-based
    ''' index after that comma, or one past the end when there is none: "12,34" gives 12 with pos 3,
    ''' "7" gives 7 with pos 2, and an empty string gives 0 with pos 1.
    ''' </summary>
    Private Function getInt(ByVal digitStr As String, ByRef pos As Short) As Integer
        Dim result As Integer = 0
        Dim i As Short
        Dim tmp As Short
        For i = 1 To Len(digitStr)
            tmp = Asc(Mid(digitStr, i, 1))
            If tmp = 44 Then 'find comma
                pos = i + 1 'position after the comma
                Return result
            End If
            If tmp >= 48 And tmp <= 57 Then 'process digit
                result = result * 10 + tmp - 48
            End If
        Next
        pos = i
        getInt = result
    End Function


    ''' <summary>
    ''' Parses the comma-separated numeric report of new-style devices into tt and copies fields
    ''' into DevInfo, FrmInfo, ValidLanguage and Advance, then updates the terminal form's embosser
    ''' status.
    ''' </summary>
    Private Sub NVersionRout1()
        Dim i, imax As Short
        Dim tt(130) As Integer
        Dim cntr, pos As Short


        i = 1
        imax = Len(TmpStr)
        While i <= imax
            ' Each step skips pos characters, i.e. the field, its comma and one more character, so
            ' fields are expected as "3, 120, 5", which yields 3, 120 and 5.
            tt(cntr) = getInt(Mid(TmpStr, i), pos)
            i = i + pos
            cntr = cntr + 1
        End While
        On Error Resume Next
        DevInfo(4) = tt(0)
        ' Code tables 0, 8 to 12 and 17, or language 26 in field 8, need doubled command braces.
        If tt(0) = 0 Or (tt(0) >= 8 And tt(0) <= 12) Or tt(0) = 17 Or tt(8) = 26 Then
            StartCmd = "{{"
            EndCmd = "}}"
        End If
        ' Table 17 is reported as table 1 with TaiwanSpecial set, which RepBcCmd and VerCmd use to
        ' keep doubled braces.
        If tt(0) = 17 Then
            TaiwanSpecial = True
            DevInfo(4) = 1
        Else
            TaiwanSpecial = False
        End If
        'info passed from device
        FrmInfo(2) = tt(1)
        FrmInfo(1) = tt(2)
        ' The field is scaled by five, so a value of 4 gives 20.
        FrmInfo(4) = tt(3) * 5
        FrmInfo(5) = tt(4)
        FrmInfo(6) = tt(5)
        FrmInfo(7) = tt(6)
        FrmInfo(0) = tt(7) 'file list

        ValidLanguage = tt(8)

        'process device information
        cntr = 9
        pos = 0
        While pos < 4
            DevInfo(pos) = tt(cntr)
            DevInfo(pos + 5) = tt(cntr + 1)
            DevInfo(pos + 10) = tt(cntr + 2)
            pos = pos + 1
            cntr = cntr + 3
        End While
        ' A reply under 90 characters has 26 fields; a longer one carries three extra values at 21
        ' to 23 that replace DevInfo 3, 8 and 13 after their old values are kept in 16 to 18,
        ' shifting grade, language and advance by three. Grade and language fields arrive 1-based
        ' and are stored 0-based.
        If imax < 90 Then
            DevInfo(8) = tt(21) - 1
            DevInfo(9) = tt(22) - 1
            DevInfo(14) = tt(23) - 1
            DevInfo(15) = tt(24) - 1
            Advance = tt(25) = 1
        Else
            DevInfo(16) = DevInfo(3)
            DevInfo(17) = DevInfo(8)
            DevInfo(18) = DevInfo(13)
            DevInfo(3) = CShort(tt(21))
            DevInfo(8) = CShort(tt(22))
            DevInfo(13) = CShort(tt(23))
            DevInfo(8) = tt(24) - 1
            DevInfo(9) = tt(25) - 1
            DevInfo(14) = tt(26) - 1
            DevInfo(15) = tt(27) - 1
            Advance = tt(28) = 1
        End If

        ' For language 17 only table 10 counts as table 1; every other table becomes 0.
        If ValidLanguage = 17 Then
            If DevInfo(4) = 10 Then
                DevInfo(4) = 1
            Else
                DevInfo(4) = 0
            End If
        End If
        FwdOn = Advance

        ' DevInfo(3) = 1 shows "Embossor On" and offers Disconnect; any other value shows
        ' "Embossor Off" and offers Connect, recording the state in embOff.
        If DevInfo(3) = 1 Then
            frmTerminal.DefInstance.Text1.Enabled = True
            frmTerminal.DefInstance.Text1.Text = "     Embossor On"
            frmTerminal.DefInstance.Text1.Enabled = False
            frmTerminal.DefInstance.mnuMimicConnect.Enabled = False
            frmTerminal.DefInstance.mnuMimicDisconnect.Enabled = True
            frmTerminal.DefInstance.imgConnected(1).BringToFront()
            embOff = False
        Else
            frmTerminal.DefInstance.Text1.Enabled = True
            frmTerminal.DefInstance.Text1.Text = "     Embossor Off"
            frmTerminal.DefInstance.Text1.Enabled = False
            frmTerminal.DefInstance.mnuMimicConnect.Enabled = True
            frmTerminal.DefInstance.mnuMimicDisconnect.Enabled = False
            frmTerminal.DefInstance.imgNotConnected(1).BringToFront()
            embOff = True
        End If
    End Sub

	''' <summary>
	''' Parses the same comma-separated report as NVersionRout1 into a Long array, always using the
	''' 26-field layout whatever the reply length.
	''' </summary>
	Private Sub NVersionRout()
		Dim i, imax As Integer
        Dim tt(30) As Long
		Dim cntr, pos As Integer
		imax = Len(TmpStr)


		i = 1
        While i <= imax
            tt(cntr) = getInt(Mid(TmpStr, i), pos)
            i = i + pos
            cntr = cntr + 1
        End While
		On Error Resume Next
		DevInfo(4) = CShort(tt(0))
        If tt(0) = 0 Or (tt(0) >= 8 And tt(0) <= 12) Or tt(0) = 17 Then
			StartCmd = "{{"
			EndCmd = "}}"
        End If
        If tt(0) = 17 Then
			TaiwanSpecial = True
            DevInfo(4) = 1
        Else
			TaiwanSpecial = False
        End If
        'info passed from device
        FrmInfo(2) = CInt(tt(1))
        FrmInfo(1) = CInt(tt(2))
		FrmInfo(4) = CInt(tt(3) * 5)
        FrmInfo(5) = CInt(tt(4))
        FrmInfo(6) = CInt(tt(5))
        FrmInfo(7) = CInt(tt(6))
        FrmInfo(0) = CInt(tt(7)) 'file list
		ValidLanguage = CShort(tt(8))
		'process device information
		cntr = 9
		pos = 0
		While pos < 4
            DevInfo(pos) = CShort(tt(cntr))
            DevInfo(pos + 5) = CShort(tt(cntr + 1))
            DevInfo(pos + 10) = CShort(tt(cntr + 2))
			pos = pos + 1
			cntr = cntr + 3
		End While
        DevInfo(8) = CShort(tt(21) - 1)
        DevInfo(9) = CShort(tt(22) - 1)
        DevInfo(14) = CShort(tt(23) - 1)
        DevInfo(15) = CShort(tt(24) - 1)
        Advance = tt(25) = 1
		If ValidLanguage = 17 Then
			If DevInfo(4) = 10 Then
				DevInfo(4) = 1
			Else
				DevInfo(4) = 0
			End If
		End If
		FwdOn = Advance

		If DevInfo(3) = 1 Then
			frmTerminal.DefInstance.Text1.Enabled = True
			frmTerminal.DefInstance.Text1.Text = "     Embossor On"
			frmTerminal.DefInstance.Text1.Enabled = False
			frmTerminal.DefInstance.mnuMimicConnect.Enabled = False
			frmTerminal.DefInstance.mnuMimicDisconnect.Enabled = True
			frmTerminal.DefInstance.imgConnected.Item(1).BringToFront()
			embOff = False
		Else
			frmTerminal.DefInstance.Text1.Enabled = True
			frmTerminal.DefInstance.Text1.Text = "     Embossor Off"
			frmTerminal.DefInstance.Text1.Enabled = False
			frmTerminal.DefInstance.mnuMimicConnect.Enabled = True
			frmTerminal.DefInstance.mnuMimicDisconnect.Enabled = False
			frmTerminal.DefInstance.imgNotConnected.Item(1).BringToFront()
			embOff = True
		End If
	End Sub

	''' <summary>
	''' Requests the full settings report, with more sections and a longer timeout when Option2 is
	''' set, then parses it: numeric replies go to NVersionRout1, older text replies are scanned
	''' keyword by keyword.
	''' </summary>
	Sub RepAllCmd()
		Dim ff, first As Boolean
		Dim i, tdex, pos, delta, imax As Short
		Dim buf As String
		Dim buf1 As String
		Dim tmp As String

		If MBNewVersion Then
			SendCommand3(StartCmd & "pcr" & EndCmd, 3000, True)
		Else
			If Option2 > 0 Then
				SendCommand3(StartCmd & "reportc bc pf kb dr bt ft" & EndCmd, 10000, True)
			Else
				SendCommand3(StartCmd & "reportc bc pf kb dr" & EndCmd, 6000, True)
			End If
		End If	'MBNewVersion
		' Braces are reset to single before parsing, so only a code table or language in this
		' reply restores doubled ones.
		StartCmd = "{"
		EndCmd = "}"
		' first limits the short right-margin form to one match; ff sends the first GRADE and
		' LANGUAGE to DevInfo 8 and 9 and the second to 14 and 15, and the second LANGUAGE ends
		' the scan.
		first = True
		ff = True
		tdex = 0
		i = 1

		imax = Len(TmpStr) 'length of data
		' Upper-casing keeps the length, so imax stays valid, and lets keywords match in any case.
		TmpStr = UCase(TmpStr) 'remove lowercase letters
		If MBNewVersion Then
			NVersionRout1()
		Else
            On Error Resume Next
			While i < imax
				buf1 = Mid(TmpStr, i)
				If Mid(TmpStr, i, 1) = " " Then
					i = i + 1
				ElseIf Mid(TmpStr, i, 2) = vbCrLf Then 'line feed
					i = i + 2
				ElseIf Mid(TmpStr, i, 5) = "CODE " Then
					i = i + 5
					If Mid(TmpStr, i, 16) = "STANDARD ITALIAN" Then
						DevInfo(4) = 0
						StartCmd = "{{"
						EndCmd = "}}"
					ElseIf Mid(TmpStr, i, 12) = "/&>D ITALIAN" Then
						DevInfo(4) = 0
						StartCmd = "{{"
						EndCmd = "}}"
					ElseIf Mid(TmpStr, i, 5) = "NABCC" Then
						DevInfo(4) = 1
						If (TaiwanSpecial = True) Then
							StartCmd = "{{"
							EndCmd = "}}"
						End If
					ElseIf Mid(TmpStr, i, 14) = "STANDARD NABCC" Then
						DevInfo(4) = 1
						If (TaiwanSpecial = True) Then
							StartCmd = "{{"
							EndCmd = "}}"
						End If
					ElseIf Mid(TmpStr, i, 11) = "STANDARD UK" Then
						DevInfo(4) = 2
					ElseIf Mid(TmpStr, i, 7) = "/&>D UK" Then
						DevInfo(4) = 2
					ElseIf Mid(TmpStr, i, 15) = "STANDARD FRENCH" Then
						DevInfo(4) = 3
					ElseIf Mid(TmpStr, i, 9) = "/&>D FR5*" Then
						DevInfo(4) = 3
					ElseIf Mid(TmpStr, i, 15) = "STANDARD GERMAN" Then
						DevInfo(4) = 4
					ElseIf Mid(TmpStr, i, 10) = "/&>D G]MAN" Then
						DevInfo(4) = 4
					ElseIf Mid(TmpStr, i, 16) = "8 DOT DIN GERMAN" Then
						DevInfo(4) = 5
					ElseIf Mid(TmpStr, i, 16) = "#H DOT DIN G]MAN" Then
						DevInfo(4) = 5
					ElseIf Mid(TmpStr, i, 16) = "8 DOT 437 GERMAN" Then
						DevInfo(4) = 6
					ElseIf Mid(TmpStr, i, 17) = "#H DOT #DCG G]MAN" Then
						DevInfo(4) = 6
					ElseIf Mid(TmpStr, i, 16) = "8 DOT 850 GERMAN" Then
						DevInfo(4) = 7
					ElseIf Mid(TmpStr, i, 17) = "#H DOT #HEJ G]MAN" Then
						DevInfo(4) = 7
					ElseIf Mid(TmpStr, i, 20) = "8 DOT STANDARD JAPAN" Then
						DevInfo(4) = 8
						StartCmd = "{{"
						EndCmd = "}}"
					ElseIf Mid(TmpStr, i, 17) = "#H DOT /&>D JAPAN" Then
						DevInfo(4) = 8
						StartCmd = "{{"
						EndCmd = "}}"
					ElseIf Mid(TmpStr, i, 15) = "8 DOT HEX JAPAN" Then
						DevInfo(4) = 9
						StartCmd = "{{"
						EndCmd = "}}"
					ElseIf Mid(TmpStr, i, 16) = "#H DOT HEX JAPAN" Then
						DevInfo(4) = 9
						StartCmd = "{{"
						EndCmd = "}}"
					End If
					i = InStr(i, TmpStr, vbCr)
					If i = 0 Then
						Exit Sub
					End If
				ElseIf Mid(TmpStr, i + 1, 2) = "R " And first = True Then
					i = i + 3
					' DigitConvert reads to the end of the line and returns pos so that i lands
					' just past the line's CR LF.
					FrmInfo(2) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
					first = False
				ElseIf Mid(TmpStr, i, 5) = "RIGHT" Then
					i = i + 5
					FrmInfo(2) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
					first = False
				ElseIf Mid(TmpStr, i, 4) = "LEFT" Then
					i = i + 4
					FrmInfo(1) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i + 4, 4) = "PIT*" Then
					i = i + 8
					FrmInfo(4) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i + 5, 5) = "PITCH" Then
					i = i + 10
					FrmInfo(4) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 2) = "=M" Then
					i = i + 2
					FrmInfo(5) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 4) = "FORM" Then
					i = i + 4
					FrmInfo(5) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 4) = "PAGE" Then
					i = i + 4
					FrmInfo(6) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 3) = "L9E" Then
					i = i + 3
					FrmInfo(7) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 4) = "LINE" Then
					i = i + 4
					FrmInfo(7) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos
				ElseIf Mid(TmpStr, i, 3) = "TOP" Then
					i = i + 3
					FrmInfo(0) = DigitConvert(Mid(TmpStr, i), pos)
					i = i + pos

					' After the TOP value, blank lines are skipped and i moves to the second CR,
					' so the line after TOP is passed over.
					pos = i + 2
					While True
						i = InStr(pos, TmpStr, vbCr) 'find first \r
						If i = pos Then
							pos = pos + 2 'removing the extra \n
						Else
							Exit While
						End If
					End While
					If i = 0 Then
						Exit Sub
					End If
					i = InStr(i, TmpStr, vbCr) 'find 2nd \r
					If i = 0 Then
						Exit Sub
					End If
				ElseIf Mid(TmpStr, i, 4) = "IBM " Then
					' Lines starting with "IBM " are skipped up to their CR without storing
					' anything.
					tmp = Mid(TmpStr, i)
					i = i + 4
					i = InStr(i, TmpStr, " ") + 1
					tmp = Mid(TmpStr, i)
					i = InStr(i, TmpStr, vbCr)
					tmp = Mid(TmpStr, i)
					If i = 0 Then
						Exit Sub
					End If
				ElseIf (Mid(TmpStr, i, 8) = "ROUTING ") Or (Mid(TmpStr, i, 5) = "R\T+ ") Then
					tmp = Mid(TmpStr, i)
					delta = i + 5
                    i = InStr(i + 1, TmpStr, vbCr)
                    If i Then
                        ' Each routing line fills one channel: on or off into DevInfo(tdex), back
                        ' into tdex + 5 and forward into tdex + 10, which are off unless named.
                        DevInfo(tdex + 5) = 0
                        DevInfo(tdex + 10) = 0
                        While delta < i
                            If Mid(TmpStr, delta, 2) = "ON" Then
                                DevInfo(tdex) = 1
                                delta = delta + 2
                            ElseIf Mid(TmpStr, delta, 2) = "(F" Then
                                DevInfo(tdex) = 0
                                delta = delta + 2
                            ElseIf Mid(TmpStr, delta, 3) = "OFF" Then
                                DevInfo(tdex) = 0
                                delta = delta + 3
                            ElseIf (Mid(TmpStr, delta, 4) = "BACK") Then
                                DevInfo(tdex + 5) = 1
                                delta = delta + 4
                            ElseIf (Mid(TmpStr, delta, 4) = "=W>D") Then
                                DevInfo(tdex + 10) = 1
                                delta = delta + 4
                            ElseIf (Mid(TmpStr, delta, 7) = "FORWARD") Then
                                DevInfo(tdex + 10) = 1
                                delta = delta + 7
                            Else
                                delta = delta + 1
                                'ignore this
                            End If
                        End While
                    Else
                        Exit Sub
                    End If
					' Steps past the CR LF; tdex then points at the next channel, so routing lines
					' fill channels 0, 1, 2 and so on in order.
					i = i + 2
					tdex = tdex + 1
				ElseIf Mid(TmpStr, i, 6) = "GRADE " Then
					' "#A" or "1" stores grade 0, "#B" or "2" stores grade 1, in the first or
					' second settings set depending on ff.
					i = i + 6
					If Mid(TmpStr, i, 2) = "#A" Then
						If ff Then
							DevInfo(8) = 0
						Else
							DevInfo(14) = 0
						End If
					ElseIf Mid(TmpStr, i, 2) = "#B" Then
						If ff Then
							DevInfo(8) = 1
						Else
							DevInfo(14) = 1
						End If
					ElseIf Mid(TmpStr, i, 1) = "1" Then
						If ff Then
							DevInfo(8) = 0
						Else
							DevInfo(14) = 0
						End If
					ElseIf Mid(TmpStr, i, 1) = "2" Then
						If ff Then
							DevInfo(8) = 1
						Else
							DevInfo(14) = 1
						End If
					End If
					i = InStr(i, TmpStr, vbCr)
					If i = 0 Then
						Exit Sub
					End If
				ElseIf Mid(TmpStr, i, 9) = "LANGUAGE " Then
					' Only four language spellings set a value; others leave the slot unchanged
					' but still count as the first or second LANGUAGE line.
					i = i + 9
					If Mid(TmpStr, i, 10) = "AUSTRALIAN" Then
						If ff = True Then
							DevInfo(9) = 0
						Else
							DevInfo(15) = 0
						End If
					ElseIf Mid(TmpStr, i, 7) = "ENGLISH" Then
						If ff = True Then
							DevInfo(9) = 1
						Else
							DevInfo(15) = 1
						End If
					ElseIf Mid(TmpStr, i, 5) = "5GLI%" Then 'FRENCH
						If ff = True Then
							DevInfo(9) = 1
						Else
							DevInfo(15) = 1
						End If
					ElseIf Mid(TmpStr, i, 3) = "USA" Then
						If ff = True Then
							DevInfo(9) = 2
						Else
							DevInfo(15) = 2
						End If
					End If
					If ff Then
						ff = False
					Else
						Exit While
					End If
					i = InStr(i, TmpStr, vbCr)
					If i = 0 Then
						Exit Sub
					End If
				Else
					i = i + 1
				End If
			End While
		End If
	End Sub

	''' <summary>
	''' Reads the text before the first CR; if it has "#", letters after it are decoded to digits
	''' and "1" to a point, otherwise only digits and points are kept. A value with a point is
	''' returned in tenths: "#A1E" becomes "1.5" and then 15, while plain "12" returns 12.
	''' </summary>
	Private Function DigitConvert(ByVal digitStr As String, ByRef pos As Short) As Integer

		On Error Resume Next
		Dim astr, astr1 As String
		Dim c, pt, imax As Short
		Dim SawPunct As Boolean

		pos = InStr(digitStr, vbCr)
		astr = Mid(digitStr, 1, pos - 1)
		astr1 = Nothing
		pt = InStr(astr, "#")
		If pt Then
			pt = pt + 1
			SawPunct = True
		Else
			pt = 1
		End If
		imax = Len(astr)
		While pt <= imax
			c = Asc(Mid(astr, pt, 1))
			If SawPunct Then
				If c >= Asc("A") And c <= Asc("I") Then 'File number (range 1 to 9)
					astr1 = astr1 & Chr(c - 16)
				ElseIf c = Asc("J") Then
					astr1 = astr1 & "0"
				ElseIf c = Asc("1") Then 'convert 1 to period for alternate version number
					astr1 = astr1 & "."
				End If
			ElseIf (c >= Asc("0") And c <= Asc("9")) Or c = Asc(".") Then
				astr1 = astr1 & Chr(c)
			End If
			pt = pt + 1
		End While
		' pos becomes the CR position plus one, so the caller adding it to its index lands after
		' the LF.
		pos = pos + 1
		pt = InStr(astr1, ".")
		If pt Then
			imax = Len(astr1)
			DigitConvert = CInt(Val(Left(astr1, pt - 1)) * 10 + Val(Right(astr1, imax - pt)))
		Else
			DigitConvert = CInt(Val(astr1))
		End If
	End Function


	''' <summary>
	''' Splits a string on s2 in successive calls: a non-empty s1 loads TokBuf and restarts, an
	''' empty s1 continues; "8, 1, s1" yields "8", then "1", then "s1", then an empty string.
	''' </summary>
	Private Function StrTok(ByRef s1 As String, ByRef s2 As String) As String
		On Error Resume Next
		Dim ii, imax As Short
        Dim newtoken As String = Nothing
		If s1 <> "" Then
			TokBufPtr = 0
			imax = Len(s1)
			For ii = 1 To imax
				TokBuf(ii - 1) = Mid(s1, ii, 1)
			Next ii
			TokBuf(imax) = ""
		End If
		While TokBuf(TokBufPtr) <> "" And TokBuf(TokBufPtr) <> s2
            newtoken = newtoken & TokBuf(TokBufPtr)
			TokBufPtr = TokBufPtr + 1
		End While
		' And binds tighter than Or, so the loop skips delimiters and spaces alike; spaces inside
		' a token are kept because only the delimiter ends one.
		While TokBuf(TokBufPtr) <> "" And TokBuf(TokBufPtr) = s2 Or TokBuf(TokBufPtr) = " "
			TokBufPtr = TokBufPtr + 1
		End While
		StrTok = newtoken
	End Function

	''' <summary>
	''' With entry True, reads country, protocol flag, device port name, serial port and file
	''' directory from the config file or applies defaults; with entry False, writes the same five
	''' fields back.
	''' </summary>
	Sub init_mbterminal(ByRef entry As Boolean)
		Dim filnr As Short
		Dim readstr As String
		Dim filename As String
		Dim last As Short
		Dim tmpValue, portstr, configstr As String
		Dim tt(5) As String
		Dim i As Integer

		tmpValue = Nothing
		filename = VB6.GetPath() & "\WelriNex.ini"

		'find or create the working directory and point the file name there
		configstr = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\WelriNex"
		If My.Computer.FileSystem.DirectoryExists(configstr) = False Then
			My.Computer.FileSystem.CreateDirectory(configstr)
		End If
		filename = configstr & "\WelriNex.ini"

		If entry = True Then 'input current setup
			If Dir(filename) <> "" Then
				filnr = FreeFile()
				FileOpen(filnr, filename, OpenMode.Input)

				' WriteLine below stores the whole line as one quoted string, so Input reads it
				' back in one piece into filename, which is then reused as the text to tokenize.
				Input(filnr, filename)
				FileClose(filnr)
				'get first field
				readstr = StrTok(filename, ",")
				i = 1
				' At most five fields are kept in tt(1) to tt(5); slot 0 is unused, and an empty
				' field ends the list early.
				While readstr <> "" And i <= 5 'only parse the first items.
					tt(i) = readstr
					i = i + 1
					readstr = StrTok("", ",")
				End While
			End If
			If tt(1) <> "" Then
				CountryID = CShort(Val(tt(1)))
			Else
				' With no stored country the current UI culture chooses one, and any unlisted
				' language gives 1.
				Select Case My.Application.Culture.TwoLetterISOLanguageName.ToLower
					Case "de"
						CountryID = 8
					Case "pl"
						CountryID = 17
					Case "pt"
						CountryID = 7
					Case "fi"
						CountryID = 13
					Case "fr"
						CountryID = 4
					Case Else
						CountryID = 1
				End Select
			End If
			' Country 24 gives offset 18000 and sets ValidLanguage; above 3 the offset is the
			' country times 1000, so 8 gives 8000; 1 to 3 give 0.
			If CountryID = 24 Then
				offset = 18000
				ValidLanguage = 24
			ElseIf CountryID > 3 Then
				offset = CountryID * 1000
			Else
				offset = 0
			End If
			If tt(2) <> "" Then
                MBNewVersion = tt(2) = "1"
			Else
                MBNewVersion = True
			End If
			If tt(3) <> "" Then
				MBPort = tt(3)
			Else
				MBPort = "s1"
			End If
			' Runs once, for index 0: the fourth field names the serial port, or COM1 when it is
			' empty.
			For last = 0 To 0
				If tt(last + 4) <> "" Then
					frmTerminal.DefInstance.AxMSCom.PortName = tt(last + 4)
				Else
					frmTerminal.DefInstance.AxMSCom.PortName = String.Format("COM{0}", last + 1)
				End If
			Next last
			If tt(5) <> "" Then
				FileDir = tt(5)
			Else
				FileDir = VB6.GetPath()
			End If
		Else 'save information
			' Builds a line such as "8, 1, s1,COM3, C:\Data"; LTrim removes the leading space Str
			' puts before positive numbers, and StrTok later drops the spaces after the commas.
			configstr = LTrim(Str(CountryID))
			If MBNewVersion Then
				configstr = configstr & ", 1, "
			Else
				configstr = configstr & ", 0, "
			End If
			For i = 0 To 0
				portstr = frmTerminal.DefInstance.AxMSCom.PortName
				portstr = portstr & ","
			Next i
			portstr = portstr & " " & FileDir
			configstr = configstr & MBPort & "," & portstr
			' The old file is deleted before writing; a deletion error is shown unless ProClosed.
			If Dir(filename) <> "" Then
				Kill(filename)
			End If
			If Err.Number And Not ProClosed Then
				MsgBox(ErrorToString(), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
			End If
			filnr = FreeFile()
			FileOpen(filnr, filename, OpenMode.Output)
			WriteLine(filnr, configstr)
			FileClose(filnr)
		End If

	End Sub

	''' <summary>
	''' Fills the character tables used by scan_charmap (CharMap1, and CharMap5 for language 14) and
	''' back_charmap (CharMap2, and CharMap3 and CharMap4 for language 14); entries set to 0 map
	''' those codes to Chr(0).
	''' </summary>
	Sub init_mb()
		'load the character maps
		CharMap1(0) = 161
		CharMap1(1) = 155
		CharMap1(2) = 156
		CharMap1(3) = 252
		CharMap1(4) = 157
		CharMap1(5) = 166
		CharMap1(6) = 21
		CharMap1(7) = 168
		CharMap1(8) = 169
		CharMap1(9) = 166
		CharMap1(10) = 174
		CharMap1(11) = 172
		CharMap1(12) = 173
		CharMap1(13) = 174
		CharMap1(14) = 175
		CharMap1(15) = 248
		CharMap1(16) = 177
		CharMap1(17) = 178
		CharMap1(18) = 179
		CharMap1(19) = 180
		CharMap1(20) = 181
		CharMap1(21) = 20
		CharMap1(22) = 183
		CharMap1(23) = 184
		CharMap1(24) = 185
		CharMap1(25) = 167
		CharMap1(26) = 175
		CharMap1(27) = 172
		CharMap1(28) = 171
		CharMap1(29) = 190
		CharMap1(30) = 168
		CharMap1(31) = 192
		CharMap1(32) = 193
		CharMap1(33) = 194
		CharMap1(34) = 195
		CharMap1(35) = 142
		CharMap1(36) = 143
		CharMap1(37) = 146
		CharMap1(38) = 128
		CharMap1(39) = 200
		CharMap1(40) = 144
		CharMap1(41) = 202
		CharMap1(42) = 203
		CharMap1(43) = 204
		CharMap1(44) = 205
		CharMap1(45) = 206
		CharMap1(46) = 207
		CharMap1(47) = 158
		CharMap1(48) = 165
		CharMap1(49) = 210
		CharMap1(50) = 211
		CharMap1(51) = 212
		CharMap1(52) = 213
		CharMap1(53) = 153
		CharMap1(54) = 215
		CharMap1(55) = 157
		CharMap1(56) = 217
		CharMap1(57) = 218
		CharMap1(58) = 219
		CharMap1(59) = 154
		CharMap1(60) = 221
		CharMap1(61) = 222
		CharMap1(62) = 225
		CharMap1(63) = 133
		CharMap1(64) = 160
		CharMap1(65) = 131
		CharMap1(66) = 227
		CharMap1(67) = 132
		CharMap1(68) = 134
		CharMap1(69) = 145
		CharMap1(70) = 135
		CharMap1(71) = 138
		CharMap1(72) = 130
		CharMap1(73) = 136
		CharMap1(74) = 137
		CharMap1(75) = 141
		CharMap1(76) = 161
		CharMap1(77) = 140
		CharMap1(78) = 139
		CharMap1(79) = 240
		CharMap1(80) = 164
		CharMap1(81) = 149
		CharMap1(82) = 162
		CharMap1(83) = 147
		CharMap1(84) = 245
		CharMap1(85) = 148
		CharMap1(86) = 246
		CharMap1(87) = 155
		CharMap1(88) = 151
		CharMap1(89) = 163
		CharMap1(90) = 150
		CharMap1(91) = 129
		CharMap1(92) = 253
		CharMap1(93) = 254
		CharMap1(94) = 152
		CharMap1(95) = 0
		CharMap1(96) = 0
		CharMap1(97) = 0
		CharMap1(98) = 0
		CharMap1(99) = 0
		CharMap1(100) = 0
		CharMap2(0) = 199
		CharMap2(1) = 252
		CharMap2(2) = 233
		CharMap2(3) = 226
		CharMap2(4) = 228
		CharMap2(5) = 224
		CharMap2(6) = 229
		CharMap2(7) = 231
		CharMap2(8) = 234
		CharMap2(9) = 235
		CharMap2(10) = 232
		CharMap2(11) = 239
		CharMap2(12) = 238
		CharMap2(13) = 236
		CharMap2(14) = 196
		CharMap2(15) = 197
		CharMap2(16) = 201
		CharMap2(17) = 230
		CharMap2(18) = 198
		CharMap2(19) = 244
		CharMap2(20) = 246
		CharMap2(21) = 242
		CharMap2(22) = 251
		CharMap2(23) = 249
		CharMap2(24) = 255
		CharMap2(25) = 214
		CharMap2(26) = 220
		CharMap2(27) = 162
		CharMap2(28) = 163
		CharMap2(29) = 165
		CharMap2(30) = 208
		CharMap2(31) = 159
		CharMap2(32) = 225
		CharMap2(33) = 237
		CharMap2(34) = 243
		CharMap2(35) = 250
		CharMap2(36) = 241
		CharMap2(37) = 209
		CharMap2(38) = 170
		CharMap2(39) = 186
		CharMap2(40) = 191
		CharMap2(41) = 169
		CharMap2(42) = 170
		CharMap2(43) = 189
		CharMap2(44) = 188
		CharMap2(45) = 173
		CharMap2(46) = 171
		CharMap2(47) = 187
		CharMap2(48) = 176
		CharMap2(49) = 177
		CharMap2(50) = 178
		CharMap3(0) = 193
		CharMap3(1) = 194
		CharMap3(2) = 195
		CharMap3(3) = 196
		CharMap3(4) = 197
		CharMap3(5) = 198
		CharMap3(6) = 199
		CharMap3(7) = 200
		CharMap3(8) = 201
		CharMap3(9) = 202
		CharMap3(10) = 203
		CharMap3(11) = 204
		CharMap3(12) = 205
		CharMap3(13) = 206
		CharMap3(14) = 207
		CharMap3(15) = 208
		CharMap3(16) = 209
		CharMap3(17) = 211
		CharMap3(18) = 212
		CharMap3(19) = 213
		CharMap3(20) = 214
		CharMap3(21) = 215
		CharMap3(22) = 216
		CharMap3(23) = 217
		CharMap3(24) = 225
		CharMap3(25) = 226
		CharMap3(26) = 227
		CharMap3(27) = 228
		CharMap3(28) = 229
		CharMap3(29) = 230
		CharMap3(30) = 231
		CharMap3(31) = 232
		CharMap3(32) = 233
		CharMap3(33) = 234
		CharMap3(34) = 235
		CharMap3(35) = 236
		CharMap3(36) = 237
		CharMap3(37) = 238
		CharMap3(38) = 239
		CharMap3(39) = 240
		CharMap3(40) = 241
		CharMap3(41) = 243
		CharMap3(42) = 242
		CharMap3(43) = 244
		CharMap3(44) = 245
		CharMap3(45) = 246
		CharMap3(46) = 247
		CharMap3(47) = 248
		CharMap4(0) = 249
		CharMap4(1) = 220
		CharMap4(2) = 221
		CharMap4(3) = 222
		CharMap4(4) = 250
		CharMap4(5) = 223
		CharMap4(6) = 252
		CharMap4(7) = 253
		CharMap4(8) = 251
		CharMap4(9) = 254
		CharMap5(0) = 128
		CharMap5(1) = 129
		CharMap5(2) = 130
		CharMap5(3) = 131
		CharMap5(4) = 132
		CharMap5(5) = 133
		CharMap5(6) = 134
		CharMap5(7) = 135
		CharMap5(8) = 136
		CharMap5(9) = 137
		CharMap5(10) = 138
		CharMap5(11) = 139
		CharMap5(12) = 140
		CharMap5(13) = 141
		CharMap5(14) = 142
		CharMap5(15) = 143
		CharMap5(16) = 144
		CharMap5(17) = 0
		CharMap5(18) = 145
		CharMap5(19) = 146
		CharMap5(20) = 147
		CharMap5(21) = 148
		CharMap5(22) = 149
		CharMap5(23) = 150
		CharMap5(24) = 151
		CharMap5(25) = 0
		CharMap5(26) = 0
		CharMap5(27) = 225
		CharMap5(28) = 226
		CharMap5(29) = 227
		CharMap5(30) = 229
		CharMap5(31) = 0
		CharMap5(32) = 152
		CharMap5(33) = 153
		CharMap5(34) = 154
		CharMap5(35) = 155
		CharMap5(36) = 156
		CharMap5(37) = 157
		CharMap5(38) = 158
		CharMap5(39) = 159
		CharMap5(40) = 160
		CharMap5(41) = 161
		CharMap5(42) = 162
		CharMap5(43) = 163
		CharMap5(44) = 164
		CharMap5(45) = 165
		CharMap5(46) = 166
		CharMap5(47) = 167
		CharMap5(48) = 168
		CharMap5(49) = 170
		CharMap5(50) = 169
		CharMap5(51) = 171
		CharMap5(52) = 172
		CharMap5(53) = 173
		CharMap5(54) = 174
		CharMap5(55) = 175
		CharMap5(56) = 224
		CharMap5(57) = 228
		CharMap5(58) = 232
		CharMap5(59) = 230
		CharMap5(60) = 231
		CharMap5(61) = 233
	End Sub

	''' <summary>
	''' True only for language 9, which back_charmap checks for two extra mappings.
	''' </summary>
	Private Function spc_lang() As Boolean
		spc_lang = ValidLanguage = 9
	End Function

	''' <summary>
	''' Maps a device character code to a screen code: fixed and language-specific single codes are
	''' tested first, then range tables, so with language 14 code 130 gives CharMap3(2) = 195 and
	''' otherwise, except language 17, CharMap2(2) = 233; codes above 255 not matched earlier give
	''' 0.
	''' </summary>
	Function back_charmap(ByRef Index As Short) As Short
		back_charmap = 0
		If Index = 223 Then
			back_charmap = 128
		ElseIf Index = 20 Then
			back_charmap = 182
		ElseIf Index = 21 Then
			back_charmap = 167
		ElseIf Index = 155 And spc_lang() Then
			back_charmap = 248
		ElseIf Index = 157 And spc_lang() Then
			back_charmap = 216
		ElseIf Index = 246 Then
			back_charmap = 247
		ElseIf Index = 248 Then
			back_charmap = 176
		ElseIf Index = 224 And ValidLanguage = 13 Then
			back_charmap = 245
		ElseIf Index = 225 And ValidLanguage = 13 Then
			back_charmap = 246
		ElseIf Index = 226 And ValidLanguage = 13 Then
			back_charmap = 252
		ElseIf Index = 227 And ValidLanguage = 13 Then
			back_charmap = 255
		ElseIf Index = 251 And ValidLanguage = 12 Then
			back_charmap = 164
		ElseIf ValidLanguage = 14 Then
			If Index >= 128 And Index <= 175 Then
				back_charmap = CharMap3(Index - 128)
			ElseIf Index >= 224 And Index <= 233 Then
				back_charmap = CharMap4(Index - 224)
			Else
				back_charmap = Index
			End If
		ElseIf Index >= 128 And Index <= 178 And ValidLanguage <> 17 Then
			back_charmap = CharMap2(Index - 128)
		ElseIf Index = 225 Then
			back_charmap = 223
		ElseIf Index <= 255 Then
			back_charmap = Index
		End If
	End Function

	''' <summary>
	''' Converts a device string for display in place; with BootVersion or language 26 it is left as
	''' it is.
	''' </summary>
	Sub back_screen_string(ByRef char_string As String)
		Dim i, ln As Short
		Dim tmp As String
		Dim InpLang As InputLanguage
        If BootVersion = True Or ValidLanguage = 26 Then

		Else
			ln = Microsoft.VisualBasic.Len(char_string)
            InpLang = InputLanguage.CurrentInputLanguage
            Dim Enc As Encoding = Encoding.GetEncoding(InpLang.Culture.TextInfo.ANSICodePage)
            While i < ln
                i = i + 1
                tmp = Mid(char_string, i, 1)
                ' Asc gives the character's code in the system ANSI code page, which back_charmap
                ' expects.
                Dim Back As Short = back_charmap(Asc(tmp))
                Mid(char_string, i, 1) = Chr(Back)
            End While
            ' Mapped characters become bytes in the default ANSI code page and are decoded with
            ' the current keyboard layout's ANSI code page, so each mapped code shows as that
            ' layout's character.
            char_string = Enc.GetString(SystemEncoding.GetBytes(char_string))

		End If
	End Sub

	''' <summary>
	''' Maps a screen character code to a device code, the reverse of back_charmap: with language
	''' 14, 200 gives CharMap5(7) = 135; with language 25, codes from 224 drop by 32, so 230 gives
	''' 198; other languages except 17 and 26 map 161 and up through CharMap1 and give 0 above 261.
	''' </summary>
	Function scan_charmap(ByRef Index As Short) As Short
		scan_charmap = 0
		If Index = 128 Then
			scan_charmap = 223
		ElseIf Index = 247 And ValidLanguage <> 14 Then
			scan_charmap = 246
		ElseIf Index = 245 And ValidLanguage = 13 Then
			scan_charmap = 224
		ElseIf Index = 246 And ValidLanguage = 13 Then
			scan_charmap = 225
		ElseIf Index = 252 And ValidLanguage = 13 Then
			scan_charmap = 226
		ElseIf Index = 255 And ValidLanguage = 13 Then
			scan_charmap = 227
		ElseIf Index = 164 And ValidLanguage = 12 Then
			scan_charmap = 251
		ElseIf ValidLanguage = 14 Then
			If Index > 192 And Index < 255 Then
				scan_charmap = CharMap5(Index - 193)
			Else
				scan_charmap = Index
			End If
		ElseIf ValidLanguage = 25 Then
			If Index >= 224 Then
				scan_charmap = Index - 32
			Else
				scan_charmap = Index
			End If
		ElseIf ValidLanguage <> 17 And ValidLanguage <> 26 Then
			If Index >= 161 And Index <= 261 Then
				scan_charmap = CharMap1(Index - 161)
			ElseIf Index < 161 Then
				scan_charmap = Index
			End If
		Else
			scan_charmap = Index
		End If
	End Function

	''' <summary>
	''' Replaces each character in place with the result of scan_charmap for its ANSI code.
	''' </summary>
	Sub scan_screen_string(ByRef char_string As String)
		Dim ln, i As Short
		Dim tmp As String

		ln = Len(char_string)
		While i < ln
			i = i + 1
			tmp = Mid(char_string, i, 1)
			Dim Back As Short = scan_charmap(Asc(tmp))
			Mid(char_string, i, 1) = Chr(Back)
		End While

	End Sub

	''' <summary>
	''' Reads the text as character pairs and turns a space in the second position of a pair into
	''' Chr(0): "A B " becomes "A", Chr(0), "B", Chr(0); with an odd length the last character is
	''' dropped.
	''' </summary>
	Function init_st(ByVal tmp As String) As String
		Dim imax As Short
        Dim result As String
        Dim c As String
        For imax = 2 To Len(tmp) Step 2
            result = result & Mid(tmp, imax - 1, 1)
            c = Mid(tmp, imax, 1)
            If c = " " Then
                result = result & Chr(0)
            Else
                result = result & c
            End If
        Next
        Return result
	End Function

	''' <summary>
	''' Changes the baud rate: the new rate plus the last 6 + offset characters of the old settings,
	''' so "38400" with "9600,N,8,1" and offset 0 gives "38400,N,8,1". Returns True only when port 0
	''' is valid and the device answers exactly "OK" after the switch.
	''' </summary>
	Function set_mbBaud(ByVal baud As String, ByVal oldsettings As String, ByVal offset As Short) As Boolean
		On Error Resume Next
		Dim tmpset As String
		Dim First As Boolean
		tmpPort = GoodPort
		First = True
		tmpset = baud & Microsoft.VisualBasic.Right(oldsettings, 6 + offset)
		'    "38400,N,8,1"

		If ValidPort(0) = True Then
			GoodPort = 1
			If First = True Then
				First = False
				set_mbBaud = True
			End If
			' BootIgnored is forced True around the send so SendCommand3's open-port guard lets
			' the command through.
			BootIgnored = True
			SendCommand3(StartCmd & "sbd " & baud & EndCmd, 500, True)
			BootIgnored = False
		End If
		frmTerminal.DefInstance.AxMSCom.Settings = tmpset
		' Stores the new settings under the assembly name, section "Properties", key "Settings",
		' whether or not the device confirmed them.
		SaveSetting(System.Reflection.Assembly.GetExecutingAssembly.GetName().Name, "Properties", "Settings", tmpset)
		If ValidPort(0) = True Then
			frmTerminal.DefInstance.Timer3.Enabled = False 'stop output monitor
			' After switching, waits at most 0.8 s for the device to answer at the new rate; the
			' reply is compared with "OK".
			frmTerminal.DefInstance.Timer3.Interval = 800 '.8 seconds max
			frmTerminal.DefInstance.Timer3.Enabled = True 'restart MSCom controlled output
			WaitCmd = True
			Do
				System.Windows.Forms.Application.DoEvents()
			Loop While WaitCmd = True 'looking for the OK response from the device
			set_mbBaud = set_mbBaud And (TmpStr = "OK") 'valid baud rate selected
		End If
		' First is False only when port 0 was valid; then GoodPort gets back the value saved on
		' entry, otherwise the result is False.
		If First = False Then
			GoodPort = tmpPort
		Else
			set_mbBaud = False
		End If

	End Function

    ''' <summary>
    ''' Asks the native library for the string in the given language; a result of i characters keeps
    ''' the first i * 2 bytes, so 5 gives bytes 0 to 9, decoded as UTF-16. With no result it falls
    ''' back to the built-in resource string, and to "Missing text" if that throws.
    ''' </summary>
    Function LoadString(ByVal LangId As Integer, ByVal stringId As UInteger) As String
        Dim i As UInteger
        Dim unicode(512) As Byte
        Dim temp As String
        i = GetString(LangId, stringId, unicode, 255)
        If i > 0 Then
            ReDim Preserve unicode(i * 2 - 1)
            LoadString = Encoding.Unicode.GetString(unicode)
        Else
            Try
                temp = VB6.LoadResString(stringId)
            Catch ex As Exception
                temp = "Missing text"
            End Try
            LoadString = temp
        End If
    End Function

    ''' <summary>
    ''' Uses InterfaceLanguage, which VerCmd sets from the device's language reply.
    ''' </summary>
    Function LoadString(ByVal stringId As UInteger) As String
        LoadString = LoadString(InterfaceLanguage, stringId)
    End Function
End Module
