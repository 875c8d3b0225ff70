Imports System.Reflection

' J16, J26, J30, J31, J32: the scenes window (Form5) on a script written as Form1 writes it.
Public Class ScenesWindow
    Inherits ProgramTest

    Private main As Object
    Private ReadOnly places() As String = {"CASA", "STRADA", "BAR"}

    Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {target, e})
        Application.DoEvents()
    End Sub

    ' Enter in a combo, then the key's release in the script: Form1 writes the combo's text.
    Private Sub Pick(ByVal combo As String)
        Raise(main, combo & "_KeyPress", New KeyPressEventArgs(Chr(13)))
        Raise(main, "RichTextBox1_KeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Text typed in the script and ended with Enter.
    Private Sub Type(ByVal text As String)
        main.RichTextBox1.SelectedText = text
        Raise(main, "RichTextBox1_KeyPress", New KeyPressEventArgs(Chr(13)))
        main.RichTextBox1.SelectedText = vbLf
        Raise(main, "RichTextBox1_KeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Form1 with a heading layout (as Form2's options 3/4/5 set it) and three scenes with dialogue:
    ' heading from Combo1 + combo3 + Combo4, action, then cues from Combo2 with their lines.
    Private Function Script(ByVal layout As Integer) As String()
        main = MainWindow()
        main.sopra.Text = layout
        For Each c In {"ANNA", "BRUNO"} : main.Combo2.Items.Add(c) : main.List1.Items.Add(c) : main.List2.Items.Add("nero") : Next
        Dim lines = {({0, 1}), ({0}), ({1, 0, 1})}
        For s = 0 To 2
            main.combo3.Items.Add(places(s))
            main.combo3.SelectedIndex = s
            main.Combo1.SelectedIndex = If(layout = 4, 2, 0)
            Pick("Combo1") : Pick("Combo3") : Pick("Combo4")
            Type("Entra.")
            For Each who In lines(s)
                main.Combo2.SelectedIndex = who
                Pick("Combo2")
                Type("Battuta " & s & who & ".")
            Next
        Next
        Return places.Select(Function(p) If(layout = 4, "INT. ", "INT. - ") & p & " - GIORNO").ToArray()
    End Function

    Private Function Text() As String
        Return main.RichTextBox1.Text
    End Function

    ' Scene s of the script: from its heading up to the next heading or the end.
    Private Function SceneText(ByVal headings() As String, ByVal s As Integer) As String
        Dim start = Text().IndexOf(headings(s))
        Dim finish = If(s < 2, Text().IndexOf(headings(s + 1)), Text().Length)
        Return Text().Substring(start, finish - start).TrimEnd(CChar(vbLf))
    End Function

    Private Function Listed(ByVal f5 As Object) As String()
        Return CType(f5.List1, ListBox).Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub F12ShowsAndHidesTheScenesWindow()
        Script(3)
        Assert.Equal(Keys.F12, main.mscene.ShortcutKeys)
        main.mscene.PerformClick()
        Assert.True(Forms.Form5.Visible)
        Assert.Equal("&Nascondi Finestra Scene", main.mscene.Text)
        Assert.Equal("Elenco Scene (LUOGO - AMBIENTE - TEMPO)", Forms.Form5.Text)
        main.mscene.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of Form).Any(Function(f) f.Name = "Form5" AndAlso f.Visible))
        Assert.Equal("&Mostra Finestra Scene", main.mscene.Text)
    End Sub

    <Theory>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub ListsTheHeadingsOnShowAndOnRefresh(ByVal layout As Integer)
        Dim headings = Script(layout)
        main.mscene.PerformClick()
        Dim f5 = Forms.Form5
        Assert.Equal(headings, Listed(f5))
        Assert.Equal("Scena n°1 of 3", f5.Label1.Text)
        ' A fourth scene, then the refresh button.
        main.RichTextBox1.Select(Text().Length, 0)
        main.Combo1.SelectedIndex = If(layout = 4, 3, 1)
        Pick("Combo1") : Pick("Combo3") : Pick("Combo4")
        Type("Esce.")
        f5.Command1.PerformClick()
        Assert.Equal(headings.Concat({headings(2).Replace("INT.", "EST.")}), Listed(f5))
        Assert.Equal("Scene n°1 of 4", f5.Label1.Text)
    End Sub

    <Theory>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub DoubleClickAndSpostaSelectTheScene(ByVal layout As Integer)
        Dim headings = Script(layout)
        main.mscene.PerformClick()
        Dim f5 = Forms.Form5
        For s = 0 To 2
            f5.List1.SelectedIndex = s
            Raise(f5, "List1_DoubleClick", EventArgs.Empty)
            Assert.Equal(SceneText(headings, s), main.RichTextBox1.SelectedText.TrimEnd(CChar(vbLf)))
            main.RichTextBox1.Select(0, 0)
            f5.Sposta.PerformClick()
            Assert.Equal(SceneText(headings, s), main.RichTextBox1.SelectedText.TrimEnd(CChar(vbLf)))
        Next
        Assert.Equal("Scena n°3 di 3", f5.Label1.Text)
    End Sub

    ' >> opens the count panel for the chosen scene and << closes it. Mono's RichTextBox keeps no
    ' paragraph indents, so no line is told apart as a cue and the count stays empty here.
    <Theory>
    <InlineData(3, 1)>
    <InlineData(4, 0)>
    <InlineData(4, 2)>
    Public Sub CountButtonShowsThePanelForTheScene(ByVal layout As Integer, ByVal scene As Integer)
        Dim headings = Script(layout)
        main.mscene.PerformClick()
        Dim f5 = Forms.Form5
        f5.List1.SelectedIndex = scene
        f5.Command4.PerformClick()
        Assert.True(f5.Frame1.Visible)
        Assert.Equal("<<", f5.Command4.Text)
        Assert.Equal(SceneText(headings, scene), main.RichTextBox1.SelectedText.TrimEnd(CChar(vbLf)))
        f5.Command4.PerformClick()
        Assert.False(f5.Frame1.Visible)
        Assert.Equal(">>", f5.Command4.Text)
    End Sub

    ' Ctrl+N asks once; No leaves the script alone, Yes numbers it in a scenes window with the
    ' numbering buttons. A second Ctrl+N numbers again without asking and without doubling.
    <Fact>
    Public Sub CtrlNNumbersTheScenesAfterAsking()
        Dim headings = Script(3)
        Dim plain = Text()
        Assert.Equal(Keys.Control Or Keys.N, main.numscene.ShortcutKeys)
        Dialogs.Answering(Sub() main.numscene.PerformClick(), Dialogs.Click("No"))
        Assert.Equal(plain, Text())
        Assert.Equal("0", main.txt1.Text)
        Dialogs.Answering(Sub() main.numscene.PerformClick(), Dialogs.Click("Yes"))
        Dim numbered = headings.Select(Function(h, i) i + 1 & ". " & h).ToArray()
        For Each h In numbered : Assert.Contains(vbLf & h & vbLf, vbLf & Text()) : Next
        Assert.Equal(numbered, Listed(Forms.Form5))
        Assert.True(Forms.Form5.Command2.Visible AndAlso Forms.Form5.Command3.Visible)
        main.numscene.PerformClick()
        Assert.Equal(plain.Length + 9, Text().Length)
        Assert.Equal(numbered, Listed(Forms.Form5))
    End Sub

    <Theory>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub NumbersAndRemovesTheNumbering(ByVal layout As Integer)
        Dim headings = Script(layout)
        Dim plain = Text()
        main.txt1.Text = "1"
        main.mscene.PerformClick()
        Dim f5 = Forms.Form5
        Assert.Equal(headings.Select(Function(h, i) i + 1 & ". " & h), Listed(f5))
        f5.Command3.PerformClick()
        Assert.Equal(plain, Text())
        Assert.Equal(headings, Listed(f5))
        f5.Command2.PerformClick()
        Assert.Equal(plain.Replace(headings(1), "2. " & headings(1)).Replace(headings(0), "1. " & headings(0)).Replace(headings(2), "3. " & headings(2)), Text())
    End Sub
End Class
