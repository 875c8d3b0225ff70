' J22: Strumenti > Impostazioni (F9) opens Form2 over Form1: the four lists, lines a page, the editor
' font, the heading layout, the margins (defaults, save, load), OK / Salva menù / Cancel, the tabs.
' J19: F2 sets the action indent from the margin fields.
Public Class SettingsDialog
    Inherits ProgramTest

    Private Function Main() As Jfilm30.Form1
        ' A Form2 closed by an earlier test is hidden, not closed, and kept by My.Forms.
        Forms.Form2 = Nothing
        Return MainWindow()
    End Function

    ' Form2 as F9 makes it; answer works it while it is open and must close it.
    Private Sub WithSettings(ByVal main As Jfilm30.Form1, ByVal answer As Action(Of Jfilm30.Form2))
        Dialogs.Answering(Sub() main.mnu607.PerformClick(), Sub(d) answer(DirectCast(d, Jfilm30.Form2)))
    End Sub

    ' Form2 shown without its modal loop, so that the dialogs it opens can be answered.
    Private Function Settings() As Jfilm30.Form2
        Return Shown(Forms.Form2)
    End Function

    Private Function Items(ByVal list As Object) As String
        Return String.Join("|", CType(list.Items, IEnumerable).Cast(Of Object))
    End Function

    Private Function Margins(ByVal f As Jfilm30.Form2) As String
        Return String.Join(",", Enumerable.Range(1, 16).Select(Function(i) f.Controls.Find("Text" & i, True)(0).Text))
    End Function

    Private Sub SetMargins(ByVal f As Jfilm30.Form2, ByVal k As Integer)
        For i = 1 To 16
            f.Controls.Find("Text" & i, True)(0).Text = CStr(i * k)
        Next
    End Sub

    Private Const Defaults As String = "0,0,52,7,40,42,25,30,75,0,0,0,99,0,99,0"

    <Fact>
    Public Sub F9ShowsFourTabsEachWithItsPanelAndCancelCopiesNothing()
        Dim m = Main()
        WithSettings(m, Sub(f)
                            Assert.Equal({"Liste", "Righe e font", "Intestazione scena", "Margini"}, f.TabStrip2.Tabs.Cast(Of TabPage).Select(Function(t) t.Text))
                            Assert.True(f.Frame3.Visible)
                            Dim panels = {f.Frame3, f.Frame1, f.Frame2, f.Frame6}
                            For Each t In {1, 2, 3, 0}
                                f.TabStrip2.SelectedIndex = t
                                Assert.Equal({0, 1, 2, 3}.Select(Function(i) i = t), panels.Select(Function(p) p.Visible))
                                Assert.Equal(t = 3, f.Frame8.Visible AndAlso f.Frame10.Visible AndAlso f.Command7.Visible)
                                If t = 1 Then Assert.Equal(24, f.Frame1.Left)
                            Next
                            f.slider1.Value = 60
                            f.Option5.Checked = True
                            f.Text1.Text = "9"
                            f.Command2.PerformClick()
                        End Sub)
        Assert.False(Forms.Form2.Visible)
        Assert.Equal("50", m.Text5.Text)
        Assert.Equal(" 3", m.sopra.Text)
        Assert.Equal("0", m.Text1.Text)
    End Sub

    ' With the empty Personaggi list shown, OK used to stop at its combo and copy nothing after it.
    <Fact>
    Public Sub OkCopiesLinesHeadingAndAllMarginsBackAndCloses()
        Dim m = Main()
        WithSettings(m, Sub(f)
                            f.List1.SelectedIndex = 3
                            f.TabStrip2.SelectedIndex = 1
                            f.slider1.Value = 60
                            f.TabStrip2.SelectedIndex = 2
                            f.Option5.Checked = True
                            f.TabStrip2.SelectedIndex = 3
                            SetMargins(f, 3)
                            f.Command1.PerformClick()
                        End Sub)
        Assert.False(Forms.Form2.Visible)
        Assert.Equal("60", m.Text5.Text)
        Assert.Equal("5", m.sopra.Text)
        Assert.Equal("Elenco Scene (AMBIENTE - LUOGO - TEMPO)", Forms.Form5.Text)
        Dim names = {"Text1", "Text2", "Text3", "Text17", "Text18", "Text19", "Text7", "Text20", "Text9", "Text10", "Text11", "Text12", "Text13", "Text14", "Text15", "Text16"}
        Assert.Equal(Enumerable.Range(1, 16).Select(Function(i) CStr(i * 3)), names.Select(Function(n) m.Controls.Find(n, True)(0).Text))
    End Sub

    ' Removing a character used to leave its colour behind, on the character after it.
    <Fact>
    Public Sub ListsEditedInSettingsReachForm1AndColourTheCue()
        Dim m = Main()
        Dim f = Settings()
        Dialogs.Answering(Sub() f.Command5.PerformClick(), Dialogs.Enter("bosco"))
        f.List2.SelectedIndex = 0
        f.Command3.PerformClick()
        f.Button3.PerformClick()
        Assert.True(f.Visible)
        Assert.Equal("EST. - |INT. |EST. |INTERNO - |ESTERNO - | - Int.| - Est.|BOSCO", Items(m.Combo1))
        ' In another category no row is selected, so nothing is removed.
        f.List1.SelectedIndex = 2
        Dim times = Items(f.List2)
        f.Command3.PerformClick()
        Assert.Equal(times, Items(f.List2))

        f.List1.SelectedIndex = 3
        Dialogs.Answering(Sub() f.Command5.PerformClick(), Dialogs.Enter("mario"))
        Dialogs.Answering(Sub() f.Command5.PerformClick(), Dialogs.Enter("anna"))
        f.List2.SelectedIndex = 1
        Raise(f.Picture1uno, "OnClick", EventArgs.Empty)
        f.List2.SelectedIndex = 0
        f.Command3.PerformClick()
        f.List2.SelectedIndex = 0
        Assert.Equal(Color.Red.ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
        f.Button1.PerformClick()
        f.RichTextBox1.Text = "annina"
        f.Button2.PerformClick()
        f.Command1.PerformClick()
        Assert.Equal("ANNINA", Items(m.Combo2))
        Assert.Equal("rosso", Items(m.List2))

        ' J20: Enter in the PERSONAGGI combo writes the cue in the character's colour.
        m.RichTextBox1.Focus()
        Raise(m.Combo2, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Raise(m.RichTextBox1, "OnKeyUp", New KeyEventArgs(Keys.Return))
        Assert.StartsWith("ANNINA", m.RichTextBox1.Text)
        m.RichTextBox1.Select(0, 6)
        Assert.Equal(Color.Red.ToArgb(), m.RichTextBox1.SelectionColor.ToArgb())
    End Sub

    <Fact>
    Public Sub FontButtonSetsTheEditorFont()
        Dim m = Main()
        Dim f = Settings()
        f.TabStrip2.SelectedIndex = 1
        Dialogs.Answering(Sub() f.Command4.PerformClick(),
                          Sub(d)
                              Dim sizes = Dialogs.Controls(d).OfType(Of ListBox).First(Function(l) l.Text = "12")
                              sizes.SelectedIndex = sizes.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList().IndexOf("20")
                              Dialogs.Click("OK")(d)
                          End Sub)
        Assert.Equal(20.0!, m.RichTextBox1.Font.Size)
    End Sub

    ' A second save, with a long name picked in the lists, used to write its record into the middle
    ' of the loaded one.
    <Fact>
    Public Sub MarginsSaveAndLoadBackAllSixteenFields()
        Dim m = Main()
        Dim f = Settings()
        f.List2.SelectedIndex = 4
        f.TabStrip2.SelectedIndex = 3
        Dim first = Path.Combine(Folder, "uno.rtf"), second = Path.Combine(Folder, "due.rtf")
        SetMargins(f, 3)
        Dialogs.Answering(Sub() f.Command8.PerformClick(), Dialogs.PickFile(first))
        f.Command6.PerformClick()
        Assert.Equal(Defaults, Margins(f))
        Dialogs.Answering(Sub() f.Command7.PerformClick(), Dialogs.PickFile(first))
        Assert.Equal(String.Join(",", Enumerable.Range(1, 16).Select(Function(i) i * 3)), Margins(f))

        SetMargins(f, 5)
        Dialogs.Answering(Sub() f.Command8.PerformClick(), Dialogs.PickFile(second))
        f.Command6.PerformClick()
        Dialogs.Answering(Sub() f.Command7.PerformClick(), Dialogs.Click("Cancel"))
        Assert.Equal(Defaults, Margins(f))
        Dialogs.Answering(Sub() f.Command7.PerformClick(), Dialogs.PickFile(second))
        Assert.Equal(String.Join(",", Enumerable.Range(1, 16).Select(Function(i) i * 5)), Margins(f))
        ' A cancelled save leaves the file loaded last as it was.
        Dim loaded = File.ReadAllBytes(second)
        Dialogs.Answering(Sub() f.Command8.PerformClick(), Dialogs.Click("Cancel"))
        Assert.Equal(loaded, File.ReadAllBytes(second))
    End Sub
End Class
