' J2-J6, J23: the File jobs and autosave, through Form1's menus and toolbar.
Public Class FileJobs
    Inherits ProgramTest

    ''' <summary>
    ''' Form1 comes from My.Forms and is shown by MainWindow, so Form1_Load has already run and set
    ''' its shareware or licensed state before any test uses it.
    ''' </summary>
    Private ReadOnly main As Jfilm30.Form1 = MainWindow()
    ''' <summary>
    ''' The heading and the action line are joined by a bare line feed, as the RichTextBox joins its
    ''' lines, so Text compares equal after it is set.
    ''' </summary>
    Private Const Script As String = "INT. CASA - GIORNO" & vbLf & "ANNA entra."

    ' Behind the licence check, with what Form1_Load enables for a licence.
    Private Sub Licensed()
        ' Status bar item 4 holds the licence name, and the tests take "Jfilm 3" as licensed;
        ' Dispose puts "Shareware" back before it disposes Form1.
        main.StatusBar2.Items(4).Text = "Jfilm 3"
        main.RichTextBox1.MaxLength = 500000
        main.mnu102.Enabled = True : main.imp.Enabled = True : main.esporta.Enabled = True
        ' Toolbar item 2 is the save button, which these tests click next to mnu102; item 1 is the
        ' open button.
        main.Toolbar2.Items(2).Enabled = True
    End Sub

    ''' <summary>
    ''' Every file a test writes lies in its own Folder, which Dispose deletes with everything in
    ''' it.
    ''' </summary>
    Private Function FileIn(ByVal name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    <Fact>
    Public Sub J3J4_SaveAndOpenMakeARoundTrip()
        Licensed()
        main.RichTextBox1.Text = Script
        For Each name In {"ANNA", "MARCO"}
            main.List1.Items.Add(name) : main.Combo2.Items.Add(name)
        Next
        main.combo3.Items.Add("CASA")
        main.sopra.Text = "5"
        ' The first save to a.jfi shows a file dialog; the text must come through the save
        ' unchanged.
        Dialogs.Answering(Sub() main.mnu102.PerformClick(), Dialogs.PickFile(FileIn("a.jfi")))
        Assert.Equal(Script, main.RichTextBox1.Text)
        ' The new French script asks whether to save, and No discards it. Its layout is changed
        ' next, so the open below must bring back what the file holds.
        Dialogs.Answering(Sub() main.f.PerformClick(), Dialogs.Click("No"))
        main.sopra.Text = "3"
        ' The script was just cleared, so the open shows only its file dialog and needs a single
        ' answer.
        Dialogs.Answering(Sub() main.mnu101.PerformClick(), Dialogs.PickFile(FileIn("a.jfi")))
        ' Mono's RTF reader ends the text with the line feed of the last \par.
        Assert.Equal(Script & vbLf, main.RichTextBox1.Text)
        ' The character list and the PERSONAGGI combo are both filled from the file, in their
        ' saved order.
        Assert.Equal({"ANNA", "MARCO"}, main.List1.Items.Cast(Of String))
        Assert.Equal({"ANNA", "MARCO"}, main.Combo2.Items.Cast(Of String))
        ' An opened character's cue can be written (Enter in PERSONAGGI).
        main.RichTextBox1.Select(main.RichTextBox1.TextLength, 0)
        main.Combo2.SelectedItem = "MARCO"
        Raise(main.Combo2, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Raise(main.RichTextBox1, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        ' Enter in Combo2 and then the key's release in the script write the picked cue at the
        ' caret, followed by a line feed.
        Assert.EndsWith("MARCO" & vbLf, main.RichTextBox1.Text)
        Assert.Equal({"CASA"}, main.combo3.Items.Cast(Of String))
        ' Heading layout 5, the Americano format and its checked menu come back from the file and
        ' undo the French new script.
        Assert.Equal("5", main.sopra.Text)
        Assert.Equal("Americano", main.StatusBar2.Items(3).Text)
        Assert.True(main.a.Checked)
        ' A cancelled open, from the menu or the toolbar, keeps the characters and the file name.
        Dialogs.Answering(Sub() main.mnu101.PerformClick(), Dialogs.Click("No"), Dialogs.Click("Cancel"))
        Dialogs.Answering(Sub() main.Toolbar2.Items(1).PerformClick(), Dialogs.Click("No"), Dialogs.Click("Cancel"))
        Assert.Equal({"ANNA", "MARCO"}, main.List1.Items.Cast(Of String))
        ' The open dialog still remembers a.jfi, so a later open starts from the last file.
        Assert.Equal(FileIn("a.jfi"), main.CommonDialog1Open.FileName)
    End Sub

    ' A save cancelled in its dialog, after a file was saved, writes nothing; the script stays, and
    ' New and Esci, whose Yes saves first, go no further.
    <Fact>
    Public Sub J4_CancelledSaveWritesNothingAndKeepsTheScript()
        Licensed()
        main.RichTextBox1.Text = Script
        Dialogs.Answering(Sub() main.mnu102.PerformClick(), Dialogs.PickFile(FileIn("a.jfi")))
        ' These bytes are compared at the end to show that no cancelled step below rewrote the
        ' file.
        Dim saved = File.ReadAllBytes(FileIn("a.jfi"))
        main.RichTextBox1.Text = "altro"
        ' Even after a file has been saved once, the menu save shows a dialog, and Cancel writes
        ' nothing.
        Dialogs.Answering(Sub() main.mnu102.PerformClick(), Dialogs.Click("Cancel"))
        Dialogs.Answering(Sub() main.Toolbar2.Items(2).PerformClick(), Dialogs.Click("Cancel"))
        ' Yes to the save prompt of New runs a save; cancelling that save stops New, so the
        ' American menu stays checked and the text stays.
        Dialogs.Answering(Sub() main.f.PerformClick(), Dialogs.Click("Yes"), Dialogs.Click("Cancel"))
        Assert.True(main.a.Checked) : Assert.False(main.f.Checked)
        Assert.Equal("altro", main.RichTextBox1.Text)
        ' Esci follows the same path: Yes saves first, and a cancelled save keeps the program and
        ' the script.
        Dialogs.Answering(Sub() main.mnu106.PerformClick(), Dialogs.Click("Yes"), Dialogs.Click("Cancel"))
        Assert.Equal("altro", main.RichTextBox1.Text)
        Assert.Equal(saved, File.ReadAllBytes(FileIn("a.jfi")))
    End Sub

    <Fact>
    Public Sub ToolbarSaveAndOpenKeepTheLayoutWithNoPlaces()
        Licensed()
        main.RichTextBox1.Text = "uno dì"
        main.sopra.Text = "4"
        main.StatusBar2.Items(3).Text = "Americano"
        ' A cancelled save writes nothing and takes the whole trailer away again.
        Dialogs.Answering(Sub() main.Toolbar2.Items(2).PerformClick(), Dialogs.Click("Cancel"))
        Assert.Equal("uno dì", main.RichTextBox1.Text)
        Dialogs.Answering(Sub() main.Toolbar2.Items(2).PerformClick(), Dialogs.PickFile(FileIn("b.jfi")))
        ' The layout and the format are changed after the save, so the assertions below prove they
        ' were read back from b.jfi.
        main.sopra.Text = "3"
        main.StatusBar2.Items(3).Text = "Francese"
        Dialogs.Answering(Sub() main.Toolbar2.Items(1).PerformClick(), Dialogs.Click("No"), Dialogs.PickFile(FileIn("b.jfi")))
        Assert.Equal("uno dì", main.RichTextBox1.Text)
        Assert.Equal("4", main.sopra.Text)
        Assert.Equal("Americano", main.StatusBar2.Items(3).Text)
    End Sub

    <Fact>
    Public Sub J3_CancelledOpenLeavesTheScriptInShareware()
        ' Licensed is not called here, so Form1 stays as shareware.
        main.RichTextBox1.Text = Script
        Dialogs.Answering(Sub() main.mnu101.PerformClick(), Dialogs.Click("Cancel"))
        Assert.Equal(Script, main.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub J2_NewFrenchScriptClearsScriptAndListsWhenLicensed()
        main.RichTextBox1.Text = Script
        ' In shareware, New asks nothing and changes nothing, so no dialog answer is given and the
        ' text and the format stay.
        main.f.PerformClick()
        Assert.Equal(Script, main.RichTextBox1.Text)
        Assert.Equal("Americano", main.StatusBar2.Items(3).Text)
        Licensed()
        main.List1.Items.Add("ANNA") : main.combo3.Items.Add("CASA")
        Dialogs.Answering(Sub() main.f.PerformClick(), Dialogs.Click("No"))
        Assert.Equal("", main.RichTextBox1.Text)
        Assert.Empty(main.List1.Items) : Assert.Empty(main.combo3.Items)
        Assert.Equal("Francese", main.StatusBar2.Items(3).Text)
        Assert.True(main.f.Checked) : Assert.False(main.a.Checked)
        ' The French script offers three element types in Combo5.
        Assert.Equal({"Azione", "Personaggio/Dialogo", "Transizione"}, main.Combo5.Items.Cast(Of String))
        ' Only the French group of the Tasti rapidi window shows.
        Dim shortcuts = Forms.Form6
        Assert.True({shortcuts.Label13, shortcuts.Label5(0), shortcuts.Label5(1), shortcuts.Label5(3)}.All(Function(l) l.Visible))
        Assert.False({shortcuts.Label9, shortcuts.Label10, shortcuts.Label12, shortcuts.Label11(0), shortcuts.Label11(2), shortcuts.Label11(3),
                      shortcuts.Label7, shortcuts.Label8, shortcuts.Label14, shortcuts.Label15}.Any(Function(l) l.Visible))
    End Sub

    ' The format menus take bold, italic and underline off the selection alone.
    <Fact>
    Public Sub J2_FormatMenusClearTheFontFlagsOfTheSelectionOnly()
        ' plain is the box's default font; big is Arial 16, bold and italic, put only on the
        ' selection.
        Dim r = main.RichTextBox1, plain = r.Font, big As New Font("Arial", 16, FontStyle.Bold Or FontStyle.Italic)
        For Each menu In {main.a, main.f, main.i}
            r.Text = "uno due"
            ' The selection covers "due", 3 characters from offset 4.
            r.Select(4, 3)
            r.SelectionFont = big
            menu.PerformClick()
            ' Only the style flags are cleared: the selection becomes Arial 16 regular, not the
            ' default font.
            Assert.Equal(New Font(big, FontStyle.Regular), r.SelectionFont)
            r.Select(0, 3)
            ' "uno" was never given big, so it keeps the default font.
            Assert.Equal(plain, r.SelectionFont)
        Next
    End Sub

    <Fact>
    Public Sub J5_ImportTextAndRtf()
        Licensed()
        File.WriteAllText(FileIn("t.txt"), "riga uno" & vbLf & "riga due")
        Dialogs.Answering(Sub() main.imp.PerformClick(), Dialogs.PickFile(FileIn("t.txt")))
        Assert.Equal("riga uno" & vbLf & "riga due", main.RichTextBox1.Text)
        Using box As New RichTextBox With {.Text = "testo ricco"}
            box.SaveFile(FileIn("r.rtf"), RichTextBoxStreamType.RichText)
        End Using
        ' The RTF filter, the second in the dialog's list of types, reads the file as RTF.
        Dim rtfType As Action(Of Form) =
            Sub(dialog)
                ' The file-type combo is found through every nested control, as the drop-down list
                ' with exactly two entries: the text and RTF filters.
                Dim types = dialog.Controls.Cast(Of Control).SelectMany(AddressOf AllControls).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList AndAlso c.Items.Count = 2)
                types.SelectedIndex = 1
                Dialogs.PickFile(FileIn("r.rtf"))(dialog)
            End Sub
        Dialogs.Answering(Sub() main.imp.PerformClick(), rtfType)
        ' RTF read through Mono can end with a line feed, so trailing line feeds are trimmed
        ' first.
        Assert.Equal("testo ricco", main.RichTextBox1.Text.TrimEnd(ChrW(10)))
        ' The window title ends with the imported file's name.
        Assert.EndsWith("r.rtf", main.Text)
    End Sub

    ''' <summary>
    ''' The control comes first, then its descendants depth first, so every nested control is
    ''' reached.
    ''' </summary>
    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control).SelectMany(AddressOf AllControls))
    End Function

    <Fact>
    Public Sub J6_ExportWritesTheScriptAsRtf()
        Licensed()
        main.RichTextBox1.Text = Script
        Dialogs.Answering(Sub() main.esporta.PerformClick(), Dialogs.PickFile(FileIn("e.rtf")))
        Using box As New RichTextBox
            box.LoadFile(FileIn("e.rtf"), RichTextBoxStreamType.RichText)
            ' The exported RTF, read back, gives the script plus the line feed of its last
            ' paragraph.
            Assert.Equal(Script & vbLf, box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub J23_AutosaveTogglesAndSavesTheScriptAsRtf()
        Licensed()
        main.salvauto.Enabled = True ' as Apri enables it for a licence
        main.RichTextBox1.Text = "uno dì"
        main.salvauto.PerformClick()
        Assert.True(main.salvauto.Checked)
        Assert.True(main.Timer1.Enabled)
        ' The interval is 65000 ms, which is 65 seconds.
        Assert.Equal(65000, main.Timer1.Interval)
        ' One tick of the 65 s timer.
        main.GetType().GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.Timer1, EventArgs.Empty})
        Using box As New RichTextBox
            ' The program's fixed c: path lands under Folder/c:, which the ProgramTest constructor
            ' creates.
            box.LoadFile(Path.Combine(Folder, "c:", "autosaveJfilm.jfi"), RichTextBoxStreamType.RichText)
            Assert.Equal("uno dì" & vbLf, box.Text)
        End Using
        ' A second click turns autosave off and stops the timer.
        main.salvauto.PerformClick()
        Assert.False(main.salvauto.Checked)
        Assert.False(main.Timer1.Enabled)
    End Sub
End Class
