' J10-J15, J17, J29: editing the script from the main window, as the program makes it.
Public Class EditingJobs
    Inherits ProgramTest

    ' A mouse click on a toolbar button (PerformClick leaves the button's Pressed state false).
    Private Shared Sub ClickTool(ByVal bar As ToolStrip, ByVal index As Integer)
        ' The item's Bounds are in the strip's own coordinates, so their centre is the point that
        ' the move, press and release below all fall on.
        Dim b = bar.Items(index).Bounds, x = b.X + b.Width \ 2, y = b.Y + b.Height \ 2
        Raise(bar, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(bar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ' Types the red, green and blue values into Mono's colour dialog and clicks OK.
    Private Shared Function PickColour(ByVal colour As Color) As Action(Of Form)
        Return Sub(dialog)
                   Dim boxes = Dialogs.Controls(dialog).OfType(Of TextBox).Skip(3).ToList() ' Hue Sat Bri | Red Green Blue
                   For k = 0 To 2
                       Raise(boxes(k), "OnKeyPress", New KeyPressEventArgs("0"c))
                       ' Box k gets component k of the colour, so Color.Red puts 255, 0 and 0 into
                       ' the red, green and blue boxes.
                       boxes(k).Text = CStr({colour.R, colour.G, colour.B}(k))
                   Next
                   Dialogs.Click("OK")(dialog)
               End Sub
    End Function

    <Fact>
    Public Sub J10_UndoAndRedoStepThroughTheEdits()
        Dim main = MainWindow(), r = main.RichTextBox1
        ' Each insertion raises TextChanged and is stored as its own undo state, so three states
        ' follow the starting one.
        r.SelectedText = "uno" : r.SelectedText = " due" : r.SelectedText = " tre"
        ' The menu and the toolbar undo each step back one state, so two undos go from "uno due
        ' tre" to "uno".
        main.AnnullaToolStripMenuItem.PerformClick()
        Assert.Equal("uno due", r.Text.TrimEnd()) ' Mono's Rtf read back ends in a line feed
        main.ToolStripButton1.PerformClick()
        Assert.Equal("uno", r.Text.TrimEnd())
        ' Three redos from "uno" reach "uno due", then "uno due tre", and the third stops because
        ' the index is already at the redo limit, so the text stays the same.
        main.RipristinaUltimaOperazioneToolStripMenuItem.PerformClick()
        main.ToolStripButton2.PerformClick()
        main.ToolStripButton2.PerformClick()
        Assert.Equal("uno due tre", r.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub J11_CutCopyPasteAndSelectAll()
        Dim main = MainWindow(), r = main.RichTextBox1
        r.Text = "uno due"
        ' mnu702 copies "due" and mnu703 pastes it at the start, which gives "dueuno due". mnu701
        ' then cuts the first three characters.
        r.Select(4, 3) : main.mnu702.PerformClick()
        r.Select(0, 0) : main.mnu703.PerformClick()
        Assert.Equal("dueuno due", r.Text.TrimEnd()) ' Mono pastes a paragraph end too
        r.Select(0, 3) : main.mnu701.PerformClick()
        Assert.Equal("uno due", r.Text.TrimEnd())
        ' Item 9 pastes "due" at the end, giving "uno duedue", and item 7 cuts "uno ", which
        ' leaves "duedue".
        r.Select(7, 0) : main.Toolbar2.Items(9).PerformClick()
        r.Select(0, 4) : main.Toolbar2.Items(7).PerformClick()
        Assert.Equal("duedue", r.Text.TrimEnd())
        main.mnu705.PerformClick()
        Assert.Equal(r.Text, r.SelectedText)
        ' Item 8 copies the selection made by mnu705, so the clipboard then holds the whole text.
        main.Toolbar2.Items(8).PerformClick()
        Assert.Equal(r.Text, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub J12_FindSelectsEachMatchThenSaysNotFound()
        Dim main = MainWindow(), r = main.RichTextBox1, said As New List(Of String)
        ' "uno" starts at 0, 8 and 16. The first find selects 0, and two find-nexts go on to 8 and
        ' then 16.
        r.Text = "uno due uno tre uno"
        Dialogs.Answering(Sub() main.mnu603.PerformClick(), Dialogs.Enter("uno"))
        Assert.Equal({0, 3}, {r.SelectionStart, r.SelectionLength})
        main.mnu604.PerformClick()
        main.mnu604.PerformClick()
        Assert.Equal({16, 3}, {r.SelectionStart, r.SelectionLength})
        ' A fourth find-next finds no further match and shows a message. The next one starts again
        ' from the top and selects 0.
        Dialogs.Answering(Sub() main.mnu604.PerformClick(), Dialogs.Read(said))
        main.mnu604.PerformClick()
        Assert.Equal(0, r.SelectionStart)
        Dialogs.Answering(Sub() main.Toolbar2.Items(17).PerformClick(), Dialogs.Enter("tre"))
        Assert.Equal("tre", r.SelectedText)
        ' A word that is not in the text gives the same not-found message as the end of the
        ' matches, so both notes are equal.
        Dialogs.Answering(Sub() main.mnu603.PerformClick(), Dialogs.Enter("sei"), Dialogs.Read(said))
        Assert.Equal({"Testo non trovato.", "Testo non trovato."}, said)
    End Sub

    <Fact>
    Public Sub J13_ReplaceAllReplacesEveryMatchOnce()
        Dim main = MainWindow(), r = main.RichTextBox1, said As New List(Of String)
        r.Text = "casa e casa, la casa"
        ' The expected text has exactly three "Casale", so each "casa" is replaced once and the
        ' new text is not searched again.
        Dialogs.Answering(Sub() main.mnu605.PerformClick(), Dialogs.Enter("casa"), Dialogs.Enter("Casale"), Dialogs.Read(said))
        Assert.Equal("Casale e Casale, la Casale", r.Text)
        ' Without a match, the message changes to "Nessuna parola sostituita".
        Dialogs.Answering(Sub() main.mnu605.PerformClick(), Dialogs.Enter("villa"), Dialogs.Enter("casa"), Dialogs.Read(said))
        Assert.Equal({"Sostituzione completata", "Nessuna parola sostituita"}, said)
    End Sub

    <Fact>
    Public Sub J14_ColourEveryUpperCaseNameWithThePickedColour()
        Dim main = MainWindow(), r = main.RichTextBox1, said As New List(Of String)
        r.Text = "ANNA entra. Anna vede ANNA."
        ' The name is typed in lower case, but only the all-capital "ANNA" at 0 and 22 turns red,
        ' while the mixed-case "Anna" at 12 stays black.
        Dialogs.Answering(Sub() main.mnuSoscolo.PerformClick(), Dialogs.Enter("anna"), PickColour(Color.Red), Dialogs.Read(said))
        For Each at In {0, 12, 22}
            r.Select(at, 4)
            Assert.Equal(If(at = 12, Color.Black.ToArgb(), Color.Red.ToArgb()), r.SelectionColor.ToArgb())
        Next
        Dialogs.Answering(Sub() main.mnuSoscolo.PerformClick(), Dialogs.Enter("marco"), PickColour(Color.Blue), Dialogs.Read(said))
        Assert.Equal({"Sostituzione completata", "Nessuna parola sostituita"}, said)
    End Sub

    <Fact>
    Public Sub J15_LayoutsAndZoomInFullScreen()
        Dim main = MainWindow(), r = main.RichTextBox1, zoom = main.ToolStripComboBox1
        Assert.True(main.sinistra.Checked) ' Tutto schermo at start
        ' ZoomFactor is a Single, so the checks use 1.3F and 0.9F, the values the preset handler
        ' gives.
        zoom.SelectedItem = "130%"
        Assert.Equal(1.3F, r.ZoomFactor)
        zoom.SelectedItem = "90%"
        Assert.Equal(0.9F, r.ZoomFactor)
        main.normale.PerformClick()
        Assert.InRange(r.Left, (main.Width - r.Width) \ 2 - 1, (main.Width - r.Width) \ 2 + 1) ' centred
        ' The scenes window stands 780 twips (52 pixels) and the shortcuts window's width left of
        ' half the page's left edge.
        Assert.InRange(Forms.Form5.Left, r.Left \ 2 - 52 - Forms.Form6.Width - 1, r.Left \ 2 - 52 - Forms.Form6.Width + 1)
        Assert.True(main.RichTextBox4.Visible)
        zoom.SelectedItem = "130%" ' presets only apply in Tutto schermo
        Assert.Equal(0.9F, r.ZoomFactor)
        ' Best fit disables the zoom list and resets the zoom to 1, whatever preset was in force.
        main.bestfit.PerformClick()
        Assert.Equal({True, False, False}, {main.bestfit.Checked, main.normale.Checked, zoom.Enabled})
        Assert.Equal(1.0F, r.ZoomFactor)
        ' Going back to full screen hides the notepad again and shows "100%" in the zoom list.
        main.sinistra.PerformClick()
        Assert.Equal({False, True, True}, {main.RichTextBox4.Visible, zoom.Enabled, main.sinistra.Checked})
        Assert.Equal("100%", zoom.Text)
    End Sub

    <Fact>
    Public Sub J17_NotepadShowsLoadsAndSaves()
        Dim main = MainWindow(), notes = main.RichTextBox4
        main.bn.PerformClick()
        Assert.True(notes.Visible)
        Dim load = Path.Combine(Folder, "in.txt"), save = Path.Combine(Folder, "out.txt")
        File.WriteAllText(load, "appunto")
        Dialogs.Answering(Sub() main.caricanote.PerformClick(), Dialogs.PickFile(load))
        Assert.Equal("appunto", notes.Text)
        notes.Text = "nuovo"
        Dialogs.Answering(Sub() main.salvanote.PerformClick(), Dialogs.PickFile(save))
        ' The saved file is compared with the typed text exactly, so salvanote writes plain text
        ' and not RTF.
        Assert.Equal("nuovo", File.ReadAllText(save))
        main.bn.PerformClick()
        Assert.False(notes.Visible)
    End Sub

    <Fact>
    Public Sub J29_FormatToolbarAndColourMenu()
        Dim main = MainWindow(), r = main.RichTextBox1, bar = main.Toolbar2
        r.Text = "uno due"
        r.Select(4, 3)
        ' Items 23, 24 and 25 toggle bold, italic and underline. A second click on 23 removes bold
        ' only.
        ClickTool(bar, 23) : ClickTool(bar, 24) : ClickTool(bar, 25)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline, r.SelectionFont.Style)
        ClickTool(bar, 23)
        Assert.False(r.SelectionFont.Bold)
        ClickTool(bar, 20)
        Assert.Equal(HorizontalAlignment.Center, r.SelectionAlignment)
        ClickTool(bar, 21)
        Assert.Equal(HorizontalAlignment.Right, r.SelectionAlignment)
        ' Centre and right alignment act as one group, so choosing right unchecks centre.
        Assert.Equal({False, True}, {CType(bar.Items(20), ToolStripButton).Checked, CType(bar.Items(21), ToolStripButton).Checked})
        ClickTool(bar, 19)
        Assert.Equal(HorizontalAlignment.Left, r.SelectionAlignment)
        ' Menu entries 4 and 6 of button 26 set fixed colours, while entry 8 opens the colour
        ' dialog, which PickColour answers.
        main._Toolbar2_Button26_ButtonMenu4.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), r.SelectionColor.ToArgb())
        main._Toolbar2_Button26_ButtonMenu6.PerformClick()
        Assert.Equal(Color.FromArgb(0, 192, 0).ToArgb(), r.SelectionColor.ToArgb())
        Dialogs.Answering(Sub() main._Toolbar2_Button26_ButtonMenu8.PerformClick(), PickColour(Color.FromArgb(10, 20, 30)))
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), r.SelectionColor.ToArgb())
    End Sub
End Class
