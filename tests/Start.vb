<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' J1: Form1 as the program makes it, through My.Forms, in Shareware mode.
Public Class Start
    Inherits ProgramTest

    <Fact>
    Public Sub MainWindowOpensInSharewareModeWithTheShortcutsWindow()
        Dim main = Forms.Form1
        main.Show()
        Application.DoEvents()
        Assert.Equal("Shareware", main.StatusBar2.Items(4).Text)
        Assert.Equal("Americano", main.StatusBar2.Items(3).Text)
        Assert.False(main.mnu102.Enabled)
        Assert.Equal(2000, main.RichTextBox1.MaxLength)
        Assert.True(Forms.Form6.Visible)
        Assert.True(Forms.Form4.Visible)
    End Sub
End Class
