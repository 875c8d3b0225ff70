<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' J1: Form1 as the program makes it, through My.Forms, in Shareware mode.
Public Class Start
    Inherits ProgramTest

    <Fact>
    Public Sub MainWindowOpensInSharewareModeWithTheShortcutsWindow()
        Dim main = MainWindow()
        Assert.Equal("Shareware", main.StatusBar2.Items(4).Text)
        Assert.Equal("Americano", main.StatusBar2.Items(3).Text)
        Assert.False(main.mnu102.Enabled)
        Assert.Equal(2000, main.RichTextBox1.MaxLength)
        Assert.True(Forms.Form6.Visible)
        Assert.True(Forms.Form4.Visible)
        ' Timer1 closes the splash after 8 s.
        Dim shown = DateTime.Now
        ' Application.DoEvents every 50 ms lets Timer1 fire on this thread; the loop stops at 12 s
        ' so a splash that never closes fails the test instead of hanging it.
        While Application.OpenForms.OfType(Of Jfilm30.Form4).Any() AndAlso DateTime.Now < shown.AddSeconds(12)
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.Empty(Application.OpenForms.OfType(Of Jfilm30.Form4))
        ' Allowing 7 to 12 seconds absorbs timer and polling lag around the 8 s delay.
        Assert.InRange((DateTime.Now - shown).TotalSeconds, 7, 12)
    End Sub
End Class
