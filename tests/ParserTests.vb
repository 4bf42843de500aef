''' <summary>
''' The parsers that connect rests on, on the branches the device tests leave open. With no device
''' open SendCommand3 sends nothing and leaves TmpStr as the test set it, so each routine parses
''' that text as the device's reply.
''' </summary>
Public Class ParserTests

    Private Shared Sub Reply(ByVal text As String)
        Module1.MBOpen = False
        Module1.BootIgnored = False
        Module1.TmpStr = text
    End Sub

    <Fact>
    Public Sub ReportLongLayoutShiftsTheLastFieldsAndKeepsTheOldChannel()
        WithProgram(Sub(form)
            Module1.MBNewVersion = True
            Dim fields() As Integer = {1, 400, 100, 4, 110, 100, 250, 100, 26, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 7, 8, 9, 3, 4, 5, 6, 1}
            Reply(String.Join(", ", fields))
            Assert.True(Module1.TmpStr.Length >= 90)
            Module1.RepAllCmd()
            ' The kept value is channel 3's "on" field, already read from this reply.
            Assert.Equal(1S, Module1.DevInfo(16))
            Assert.Equal(7S, Module1.DevInfo(3))
            Assert.Equal(2S, Module1.DevInfo(8))
            Assert.Equal(3S, Module1.DevInfo(9))
            Assert.Equal(9S, Module1.DevInfo(13))
            Assert.Equal(4S, Module1.DevInfo(14))
            Assert.Equal(5S, Module1.DevInfo(15))
            Assert.True(Module1.Advance)
            Assert.Equal(20, Module1.FrmInfo(4))
            ' Language 26 asks for double braces.
            Assert.Equal("{{", Module1.StartCmd)
        End Sub)
    End Sub

    <Fact>
    Public Sub VersionForms()
        Module1.user_only = True
        Reply("V3.05.1" & "12345678" & "L" & "2")
        Module1.VerCmd()
        Assert.Equal("V3.05.1", Module1.VersionOld)
        Assert.Equal("12345678", Module1.SerialOld)
        Assert.Equal("L", Module1.HVersion)
        Assert.Equal(CByte(2), Module1.SLanguage)

        Module1.user_only = False
        Module1.MBNewVersion = True
        Reply("8.032")
        Module1.VerCmd()
        Assert.Equal("8.03", Module1.VerStr)
        Assert.Equal(2S, Module1.Option2)

        Module1.MBNewVersion = False
        Module1.DevInfo(9) = 0
        Reply("OPTION 2 VERSION 2.5" & vbCrLf & "ITALIANO" & vbCrLf)
        Module1.VerCmd()
        Assert.Equal("2.5", Module1.VerStr)
        Assert.Equal(1S, Module1.Option2)
        Assert.Equal(6S, Module1.ValidLanguage)

        ' Braille digits after the number sign: B is 2, 1 the point, E is 5.
        Reply("STANDARD MODEL #B1E" & vbCrLf & "ENGLISH" & vbCrLf)
        Module1.VerCmd()
        Assert.Equal("2.5", Module1.VerStr)
        Assert.Equal(0S, Module1.Option2)
        Assert.Equal(3S, Module1.ValidLanguage)
        Assert.Equal("{", Module1.StartCmd)
    End Sub

    <Fact>
    Public Sub OldReportDigits()
        Module1.MBNewVersion = False
        Reply("CODE NABCC" & vbCrLf & "RIGHT MARGIN #DJ" & vbCrLf & "LEFT MARGIN 2" & vbCrLf & _
              "CHAR PITCH #B1E" & vbCrLf & "FORM LENGTH #AA" & vbCrLf & "GRADE #B" & vbCrLf & "LANGUAGE ENGLISH" & vbCrLf)
        Module1.RepAllCmd()
        Assert.Equal(1S, Module1.DevInfo(4))
        Assert.Equal(40, Module1.FrmInfo(2))
        Assert.Equal(2, Module1.FrmInfo(1))
        ' "2.5" gives 2 * 10 + 5.
        Assert.Equal(25, Module1.FrmInfo(4))
        Assert.Equal(11, Module1.FrmInfo(5))
        Assert.Equal(1S, Module1.DevInfo(8))
        Assert.Equal(1S, Module1.DevInfo(9))
    End Sub

End Class
