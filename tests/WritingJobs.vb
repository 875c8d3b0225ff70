' J19-J21: writing the script with the element keys and the LUOGO / AMBIENTE / TEMPO / PERSONAGGI
' combos. Mono's RichTextBox keeps no paragraph indents (SelectionIndent reads 0), so the indents
' the handlers set cannot be seen here; the text, colours, alignment and counters can.
Public Class WritingJobs
    Inherits ProgramTest

    Private ReadOnly main As Jfilm30.Form1 = MainWindow()

    ' A key goes down in the focused control, and comes up in whichever has the focus then.
    Private Sub Key(ByVal c As Control, ByVal ch As Char, ByVal k As Keys)
        Raise(c, "OnKeyPress", New KeyPressEventArgs(ch))
        If k = Keys.Enter AndAlso c Is main.RichTextBox1 Then main.RichTextBox1.SelectedText = vbLf
        Raise(main.ActiveControl, "OnKeyUp", New KeyEventArgs(k))
    End Sub

    Private Sub Pick(ByVal combo As ComboBox, ByVal item As String)
        combo.Focus()
        combo.SelectedItem = item
        Key(combo, ChrW(13), Keys.Enter)
    End Sub

    Private Sub Write(ByVal text As String)
        main.RichTextBox1.SelectedText = text
        Key(main.RichTextBox1, text.Last(), Keys.A)
        Key(main.RichTextBox1, ChrW(13), Keys.Enter)
    End Sub

    <Fact>
    Public Sub J20_HeadingCueAndDialogueFromTheCombosWithTheLineCounter()
        Dim r = main.RichTextBox1
        main.combo3.Items.Add("CASA")
        main.Combo2.Items.Add("ANNA") : main.List2.Items.Add("rosso") ' as Form2 sets a character's colour
        main.Text5.Text = "3" ' lines a page
        Pick(main.Combo1, "INT. - ")
        Assert.Same(main.combo3, main.ActiveControl)
        Pick(main.combo3, "CASA")
        Pick(main.Combo4, " - NOTTE")
        Write("Entra.")
        Pick(main.Combo2, "ANNA")
        Write("Ciao.")
        Assert.Equal("INT. - CASA - NOTTE" & vbLf & vbLf & "Entra." & vbLf & "ANNA" & vbLf & "Ciao." & vbLf & vbLf, r.Text)
        r.Select(r.Text.IndexOf("ANNA"), 4)
        Assert.Equal(Color.Red.ToArgb(), r.SelectionColor.ToArgb())
        r.Select(r.Text.IndexOf("Ciao"), 4)
        Assert.NotEqual(Color.Red.ToArgb(), r.SelectionColor.ToArgb())
        ' caret on line 7: line 1 of page 3, of 3 pages
        Assert.Equal({" 1/ 3", "3"}, {main.StatusBar2.Items(1).Text, main.StatusBar2.Items(2).Text})
        Assert.Equal("Azione", main.Combo5.Text)
    End Sub

    <Fact>
    Public Sub J20_RestaSulDialogoGoesBackToTheCharactersAfterEachLine()
        main.Combo2.Items.Add("ANNA") : main.List2.Items.Add("blu")
        main.restasudialogo.PerformClick()
        Assert.True(CType(main.Toolbar2.Items(15), ToolStripButton).Checked)
        Pick(main.Combo2, "ANNA")
        Write("Ciao.")
        Assert.Same(main.Combo2, main.ActiveControl)
        Pick(main.Combo2, "ANNA")
        Assert.Equal("ANNA" & vbLf & "Ciao." & vbLf & vbLf & "ANNA" & vbLf, main.RichTextBox1.Text)
        main.Toolbar2.Items(15).PerformClick() ' the toolbar button turns it off again
        Assert.False(main.restasudialogo.Checked)
    End Sub

    <Fact>
    Public Sub J19_ElementKeysOfTheThreeFormats()
        Dim r = main.RichTextBox1
        r.SelectedText = "TAGLIO SU:"
        main.tra.PerformClick() ' F6
        Assert.Equal(HorizontalAlignment.Right, r.SelectionAlignment)
        main.az.PerformClick() ' F2
        Assert.Equal(HorizontalAlignment.Left, r.SelectionAlignment)
        r.Select(r.TextLength, 0)
        main.pa.PerformClick() ' F4
        Assert.EndsWith(":(", r.Text)
        main.StatusBar2.Items(4).Text = "Jfilm 3" ' licensed: File > Nuovo > Francese / Italiano
        Dialogs.Answering(Sub() main.f.PerformClick(), Dialogs.Click("No"))
        Assert.True(main.france.Enabled)
        r.SelectedText = "DISSOLVENZA"
        main.traf.PerformClick() ' Ctrl+F6
        Assert.Equal(HorizontalAlignment.Right, r.SelectionAlignment)
        Dialogs.Answering(Sub() main.i.PerformClick(), Dialogs.Click("No"))
        Assert.Equal({"Italiano", ""}, {main.StatusBar2.Items(3).Text, r.Text})
        r.SelectionAlignment = HorizontalAlignment.Center
        main.intscIta.PerformClick() ' Ctrl+W
        Assert.Equal(HorizontalAlignment.Left, r.SelectionAlignment)
    End Sub

    <Fact>
    Public Sub J21_InsertedCharactersAndPlacesCanBeWritten()
        Dialogs.Answering(Sub() main.mnu301.PerformClick(), Dialogs.Enter("anna"))
        Dialogs.Answering(Sub() main.Toolbar2.Items(12).PerformClick(), Dialogs.Enter("marco"))
        Dialogs.Answering(Sub() main.mnu303.PerformClick(), Dialogs.Enter("casa"))
        Dialogs.Answering(Sub() main.Toolbar2.Items(11).PerformClick(), Dialogs.Enter("bar"))
        Assert.Equal({"ANNA", "MARCO"}, main.List1.Items.Cast(Of String))
        Assert.Equal({"CASA", "BAR"}, main.combo3.Items.Cast(Of String))
        Pick(main.Combo2, "MARCO")
        Assert.Equal("MARCO" & vbLf, main.RichTextBox1.Text)
    End Sub
End Class
