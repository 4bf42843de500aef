''' <summary>Jobs 17 and 18: the screen saved to a file, and cleared.</summary>
Public Class ScreenTests

    <Fact>
    Public Sub SaveDisplayWritesTheScreenText()
        ' A unique temp name keeps runs apart, and the Finally deletes it even when an assertion
        ' fails.
        Dim saved As String = Path.Combine(Path.GetTempPath(), "screen-" & Guid.NewGuid().ToString("N") & ".txt")
        Try
            WithProgram(Sub(form)
                form.txtTerm.Text = "text on the screen"
                Assert.True(form.mnuSaveScreen.Enabled)
                Dim answers As Answers = Answer(FileName(saved))
                form.mnuSaveScreen.PerformClick()
                Assert.True(answers.Done())
                Assert.Contains("text on the screen", File.ReadAllText(saved))
                ' FileDir is expected to follow the folder of the saved file.
                Assert.Equal(Path.GetDirectoryName(saved), Module1.FileDir)
            End Sub)
        Finally
            File.Delete(saved)
        End Try
    End Sub

    <Fact>
    Public Sub ClearScreenOffersToSaveThenClears()
        WithProgram(Sub(form)
            form.txtTerm.Text = "old text"
            Dim seen As New List(Of String)
            ' Declining to save with No still clears the screen; seen captures the one question
            ' asked.
            Dim answers As Answers = Answer(Message("No", seen))
            form.mnuClearScreen.PerformClick()
            Assert.True(answers.Done())
            Assert.Equal("The display has not been saved. Save it now?", seen.Single())
            Assert.Equal("", form.txtTerm.Text)
            ' With the screen empty, both Save and Clear are expected disabled.
            Assert.False(form.mnuSaveScreen.Enabled)
            Assert.False(form.mnuClearScreen.Enabled)
        End Sub)
    End Sub

End Class
