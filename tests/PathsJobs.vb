' J9, J15, J24, J27: the program's fixed c:\ paths (MONO_IOMAP=all puts them in Folder/c:).
Public Class PathsJobs
    Inherits ProgramTest

    ' Starts the built program in a process of its own in Folder, as the README starts it, sends it
    ' keys with xdotool as a user would type them, and waits for it to end.
    Private Sub RunAndType(ByVal ParamArray keys() As String)
        ' The test process opens the display first: Xvfb resets when its last client leaves, and
        ' the program's End would otherwise take the display away from the tests that follow.
        Application.DoEvents()
        Dim program As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Jfilm30.exe") & """") With {
            .WorkingDirectory = Folder, .UseShellExecute = False}
        program.EnvironmentVariables("MONO_IOMAP") = "all"
        Using jfilm = Process.Start(program)
            Try
                Dim window = Xdotool("search --sync --onlyvisible --name ""^Jfilm - sceneggiatura""").Split(ChrW(10))(0)
                Threading.Thread.Sleep(3000)
                For Each key In keys
                    Xdotool("key --window " & window & " " & key)
                    Threading.Thread.Sleep(1000)
                Next
                Assert.True(jfilm.WaitForExit(20000), "Esci did not end the program")
            Finally
                If Not jfilm.HasExited Then jfilm.Kill()
            End Try
        End Using
    End Sub

    Private Shared Function Xdotool(ByVal arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEndAsync()
            Assert.True(tool.WaitForExit(30000), "xdotool " & arguments)
            Return output.Result.Trim()
        End Using
    End Function

    Private Function Setjf() As String
        Using box As New RichTextBox
            box.LoadFile(Path.Combine(Folder, "c:", "setjf"), RichTextBoxStreamType.RichText)
            Return box.Text.Trim()
        End Using
    End Function

    <Fact>
    Public Sub J9_EsciStoresTheLayoutAndEndsTheProgram()
        RunAndType("ctrl+q")
        Assert.Equal("Tuttoschermosetscreen", Setjf())
        Dim main = MainWindow()
        Assert.True(main.sinistra.Checked)
        Assert.False(main.bestfit.Checked)
    End Sub

    <Fact>
    Public Sub J9_EsciEndsTheProgramWhenTheLayoutCannotBeStored()
        Directory.CreateDirectory(Path.Combine(Folder, "c:", "setjf"))
        RunAndType("ctrl+q")
    End Sub

    <Fact>
    Public Sub J15_StandardLayoutIsRestoredAtTheNextStart()
        RunAndType("alt+v", "s", "ctrl+q") ' Visualizza > Standard, Esci
        Assert.Equal("Standardsetscreen", Setjf())
        Dim main = MainWindow()
        Assert.True(main.bestfit.Checked)
        Assert.False(main.sinistra.Checked)
    End Sub

    ' The thesaurus (Ctrl+H) on the selected word of the script; returns the messages shown.
    Private Function Synonyms(ByVal main As Jfilm30.Form1, ByVal word As String, ByVal dialogs As Integer) As List(Of String)
        Dim messages As New List(Of String)
        main.RichTextBox1.Text = "la " & word & " qui"
        main.RichTextBox1.Select(3, word.Length)
        Jfilm30.Tests.Dialogs.Answering(Sub() main.thesaurus.PerformClick(), Enumerable.Repeat(Jfilm30.Tests.Dialogs.Read(messages), dialogs).ToArray())
        Return messages
    End Function

    <Fact>
    Public Sub J24_ThesaurusFindsTheWordOrItsStem()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "c:", "snnm.tjf"), Path.Combine(Folder, "c:", "snnm.tjf"))
        Dim main = MainWindow()
        Assert.Equal({"casa , dimora , abitazione"}, Synonyms(main, "dimora", 1).Select(Function(m) m.Trim()))
        Dim stem = Synonyms(main, "oceani", 2)
        Assert.StartsWith("La parola evidenziata per intero non è stata trovata.", stem(0))
        Assert.Equal("mare , oceano , pelago", stem(1).Trim())
        Assert.Equal("La parola evidenziata non è stata trovata.", Synonyms(main, "tavolo", 2)(1))
    End Sub

    <Fact>
    Public Sub J27_HelpOpensGuidajf30WithTheWinHelpViewer()
        ' Mono's Help.ShowHelp runs the viewer named in MONO_HELP_VIEWER and says so in a message
        ' box when it is absent, as WinHelp is here.
        Dim viewer = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "winhlp32")
        Try
            Dim main = MainWindow()
            Dim messages As New List(Of String)
            Dialogs.Answering(Sub() main.mnu401.PerformClick(), Dialogs.Read(messages))
            Assert.Contains("winhlp32", messages(0))
            Assert.Contains("C:/Guidajf30.hlp", messages(0))
        Finally
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        End Try
    End Sub
End Class
