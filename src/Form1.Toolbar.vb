' Runs the screenwriting editor's toolbar, its two drop-down menus, a thesaurus lookup, a timer
' and some indent and layout commands, all acting on RichTextBox1 as the script. Open and save
' share an on-disk trailer placed after the script: a character list, a location list, the sopra
' digit and the format name. Save appends the trailer, writes RTF, then cuts it back out. Open
' reads the same sections to refill the lists and then cuts it out. The error label of the toolbar
' handler also cuts any trailer, and the form-level foundpos and FoundPos2 are reused by every
' search here.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the selected word in c:\snnm.tjf and shows the slash-delimited entry that contains
    ''' it. Example: with file text "x/casa dimora/" and "casa" selected, the match is at 2 and the
    ''' next "/" at 13. The text is cut to "x/casa dimora", the last "/" is at 1, and "casa dimora"
    ''' is shown.
    ''' </summary>
    Sub thesaurus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles thesaurus.Click

        ' Any failure, including a missing thesaurus file, ends the handler with no message.
        On Error GoTo errore
        Dim startpos As Integer
        Dim endlung As Integer
        Dim endpos As Integer
        ' Reloaded on every click because the lookup below overwrites RichTextBox3's text with a
        ' truncated copy.
        RichTextBox3.LoadFile("c:\snnm.tjf", RichTextBoxStreamType.RichText)
        startpos = 0
        Dim selez As String
        selez = RichTextBox1.SelectedText
        ' Shortens the editor's selection by one, and it stays shortened. With nothing selected
        ' the length would become -1, which raises an error, so the handler ends silently.
        RichTextBox1.SelectionLength = RichTextBox1.SelectionLength - 1
        Dim selez2 As String
        selez2 = RichTextBox1.SelectedText
        foundpos = RichTextBox3.Find(selez, startpos, RichTextBoxFinds.WholeWord)
        If foundpos <> -1 Then
            ' The entry ends at the first "/" after the match. Everything before it is kept, so
            ' the entry becomes the tail of RichTextBox3's text.
            RichTextBox3.SelectionStart = RichTextBox3.Find("/", foundpos, RichTextBoxFinds.WholeWord)
            endlung = RichTextBox3.SelectionStart
            endpos = endlung
            RichTextBox3.SelectionStart = 0
            RichTextBox3.SelectionLength = endpos
            RichTextBox3.Text = RichTextBox3.SelectedText
            ' This overload searches the whole truncated text backwards, so it finds the slash
            ' that opens the entry. With no earlier slash it returns -1, and the entry starts at
            ' 0.
            startpos = RichTextBox3.Find("/", RichTextBoxFinds.Reverse)
            RichTextBox3.Select(startpos + 1, endlung)
            ' This assigns the form-level rispo.
            rispo = MsgBox(RichTextBox3.SelectedText, MsgBoxStyle.OkOnly, "Thesaurus")
        Else
            MsgBox("La parola evidenziata per intero non è stata trovata. La ricerca proseguirà eliminando la lettera finale per trovare eventuali analogie.", MsgBoxStyle.Information, "Thesaurus")
            ' The fallback is a plain substring search for the selection minus its last letter.
            ' "case" becomes "cas", which can match inside "casa".
            foundpos = RichTextBox3.Find(selez2, startpos, RichTextBoxFinds.None)
            If foundpos <> -1 Then
                RichTextBox3.SelectionStart = RichTextBox3.Find("/", foundpos, RichTextBoxFinds.WholeWord)
                endlung = RichTextBox3.SelectionStart
                endpos = endlung
                RichTextBox3.SelectionStart = 0
                RichTextBox3.SelectionLength = endpos
                RichTextBox3.Text = RichTextBox3.SelectedText
                startpos = RichTextBox3.Find("/", RichTextBoxFinds.Reverse)
                RichTextBox3.Select(startpos + 1, endlung)
                rispo = MsgBox(RichTextBox3.SelectedText, MsgBoxStyle.OkOnly, "Thesaurus")
            Else
                MsgBox("La parola evidenziata non è stata trovata.", MsgBoxStyle.Information, "Thesaurus")
            End If
        End If
        Exit Sub
errore:
    End Sub

    ''' <summary>
    ''' The timer's Interval decides its role. At 8000 ms it is a one-shot that closes Form4. At
    ''' 65000 ms it is the autosave.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        On Error GoTo errore
        If Timer1.Interval = 2000 + 6000 Then
            Form4.Close()
            Timer1.Enabled = False
        End If
        ' Each autosave overwrites the same fixed file, whatever script is open.
        If salvauto.Checked = True And Timer1.Interval = 55000 + 10000 Then
            RichTextBox1.SaveFile("c:\autosaveJfilm.jfi", RichTextBoxStreamType.RichText)
            StatusBar2.Items(0).Text = "Autosaving c:\autosaveJfilm.jfi" & CommonDialog1Open.FileName
        End If
        Exit Sub
errore:
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked button's position in its strip. The local rispo declared here
    ''' hides the form-level one, so the quit prompt's answer stays inside this handler.
    ''' </summary>
    Private Sub toolbar2_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar2_Button1.Click, _Toolbar2_Button2.Click, _Toolbar2_Button3.Click, _Toolbar2_Button4.Click, _Toolbar2_Button5.Click, _Toolbar2_Button6.Click, _Toolbar2_Button7.Click, _Toolbar2_Button8.Click, _Toolbar2_Button9.Click, _Toolbar2_Button10.Click, _Toolbar2_Button11.Click, _Toolbar2_Button12.Click, _Toolbar2_Button13.Click, _Toolbar2_Button14.Click, _Toolbar2_Button15.Click, _Toolbar2_Button16.Click, _Toolbar2_Button17.Click, _Toolbar2_Button18.Click, _Toolbar2_Button19.Click, _Toolbar2_Button20.Click, _Toolbar2_Button21.Click, _Toolbar2_Button22.Click, _Toolbar2_Button23.Click, _Toolbar2_Button24.Click, _Toolbar2_Button25.Click, _Toolbar2_Button26.Click, _Toolbar2_Button27.Click, _Toolbar2_Button28.Click
        Dim rispo
        Dim i2 As Single
        Dim comb, var2
        Dim i3
        On Error GoTo errore
        Dim newbutt As ToolStripItem = CType(eventSender, ToolStripItem)
        Select Case newbutt.Owner.Items.IndexOf(newbutt)
            Case 33
                ' The screen mode is written to c:\setjf as RTF on every quit, before any save
                ' prompt; a mode that cannot be written does not keep the program from ending.
                On Error Resume Next
                If bestfit.Checked = True Then
                    RichTextBox2.Text = "Standardsetscreen"
                    ' The mode is saved as RTF text in RichTextBox2, which this handler also
                    ' clears on open.
                    RichTextBox2.SaveFile("c:\setjf", RichTextBoxStreamType.RichText)
                Else
                    RichTextBox2.Text = "Tuttoschermosetscreen"
                    RichTextBox2.SaveFile("c:\setjf", RichTextBoxStreamType.RichText)
                End If
                On Error GoTo errore
                If StatusBar2.Items(4).Text = "Jfilm 3" Then
                    If RichTextBox1.Text <> "" Then
                        rispo = MsgBox("Stai uscendo dal programma, vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel + MsgBoxStyle.ApplicationModal, "")
                        If rispo = MsgBoxResult.Yes Then
                            mnu102_Click(mnu102, New System.EventArgs()) ' salva file
                            ' When the save did not set salvato, the quit is abandoned and the
                            ' program keeps running.
                            If Not salvato Then Exit Sub
                            Form2.List2.Items.Clear()
                            Form2.List3.Items.Clear()
                            End
                        End If
                    Else
                        End
                    End If
                Else
                    End
                End If
                ' Only No reaches this End. Cancel leaves the Select and the program keeps
                ' running.
                If rispo = MsgBoxResult.No Then
                    End
                End If
            Case 0
                Exit Sub
            Case 1
                If StatusBar2.Items(4).Text = "Jfilm 3" Then
                    salvauto.Enabled = True
                    If RichTextBox1.Text <> "" Then
                        ' This prompt has only Yes and No, and opening continues after either
                        ' answer.
                        If MsgBox("Vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                            mnu102_Click(mnu102, New System.EventArgs()) ' salva file
                            Form2.List2.Items.Clear()
                            Form2.List3.Items.Clear()
                        End If
                    End If
                End If
                ' These run before the dialog, so Form2's lists, Form5 and RichTextBox2 are
                ' cleared even if the open is then cancelled.
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                Form5.Close()
                RichTextBox2.Text = ""
                CommonDialog1Open.ShowReadOnly = False
                CommonDialog1Open.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
                CommonDialog1Save.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
                ' Cancel keeps the script's file name and characters.
                If CommonDialog1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    List1.Items.Clear()
                    CommonDialog1Save.FileName = CommonDialog1Open.FileName
                    RichTextBox1.LoadFile(CommonDialog1Open.FileName)
                    Me.Text = "Jfilm - sceneggiatura " & CommonDialog1Open.FileName
                    Combo2.Items.Clear()
                    List2.Items.Clear()
                    combo3.Items.Clear()
                    Dim c2
                    Dim numsc
                    Dim i1 As Single
                    ' The character count is the text between the first two "¶" in the loaded
                    ' text.
                    foundpos = RichTextBox1.Find("¶", 0, RichTextBoxFinds.None)
                    RichTextBox1.SelectionStart = foundpos
                    FoundPos2 = RichTextBox1.Find("¶", foundpos + 1, RichTextBoxFinds.None)
                    RichTextBox1.SelectionLength = 0
                    RichTextBox1.SelectionStart = foundpos + 1
                    RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
                    numsc = RichTextBox1.SelectedText
                    c2 = 0
                    ' numsc is text and is used as a number. For the trailer "¶2¶§ANNA§MARCO§",
                    ' the first pass reads ANNA between the first two "§". c2 then moves to the
                    ' second "§", and that "§" opens MARCO.
                    While numsc - i1 > 0
                        ' The first search starts at 0, so it takes the first "§" anywhere in the
                        ' text.
                        foundpos = RichTextBox1.Find("§", c2, RichTextBoxFinds.None)
                        RichTextBox1.SelectionStart = foundpos
                        FoundPos2 = RichTextBox1.Find("§", foundpos + 1, RichTextBoxFinds.None)
                        RichTextBox1.SelectionLength = 0
                        RichTextBox1.SelectionStart = foundpos + 1
                        RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
                        Combo2.Items.Insert(i1, RichTextBox1.SelectedText)
                        List1.Items.Insert(i1, RichTextBox1.SelectedText)
                        List2.Items.Insert(i1, RichTextBox1.SelectedText)
                        i1 = i1 + 1
                        ' Each closing delimiter becomes the opening one of the next name, which
                        ' is why the trailer writes a single "§" between names.
                        c2 = FoundPos2
                    End While
                    ' Locations use the same scheme, with the count between "¨" and names
                    ' separated by "·".
                    foundpos = RichTextBox1.Find("¨", 0, RichTextBoxFinds.None)
                    RichTextBox1.SelectionStart = foundpos
                    FoundPos2 = RichTextBox1.Find("¨", foundpos + 1, RichTextBoxFinds.None)
                    RichTextBox1.SelectionLength = 0
                    RichTextBox1.SelectionStart = foundpos + 1
                    RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
                    Dim ic As Single, it As Single
                    it = RichTextBox1.SelectedText
                    c2 = 0
                    ic = 0
                    While it - ic > 0
                        foundpos = RichTextBox1.Find("·", c2, RichTextBoxFinds.None)
                        RichTextBox1.SelectionStart = foundpos
                        FoundPos2 = RichTextBox1.Find("·", foundpos + 1, RichTextBoxFinds.None)
                        RichTextBox1.SelectionLength = 0
                        RichTextBox1.SelectionStart = foundpos + 1
                        RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
                        combo3.Items.Insert(ic, RichTextBox1.SelectedText)
                        ic = ic + 1
                        c2 = FoundPos2
                    End While
                    ' This sets Combo1, not Combo2 or combo3, to its first entry.
                    Combo1.SelectedIndex = 0
                    ' The sopra digit is the character just before the "|" that follows the
                    ' locations. "5" and "4" are kept and any other character gives "3".
                    RichTextBox1.SelectionStart = RichTextBox1.Find("|", FoundPos2, RichTextBoxFinds.None) - 1
                    RichTextBox1.SelectionLength = 1
                    If RichTextBox1.SelectedText = "5" Then
                        sopra.Text = "5"
                    Else
                        sopra.Text = "3"
                    End If
                    If RichTextBox1.SelectedText = "4" Then
                        sopra.Text = "4"
                    End If
                    ' Searching from c2, the closing "·" of the last location, reaches the "¸"
                    ' written after the format name.
                    foundpos = RichTextBox1.Find("¸", c2, RichTextBoxFinds.None)
                    ' The format name is read as the 8 characters that end just before ¸
                    ' ("mericano" for the 9-letter "Americano").
                    RichTextBox1.SelectionStart = foundpos - 8
                    RichTextBox1.SelectionLength = 8
                    ' A name matching none of the three checks leaves the format controls and the
                    ' status text as they were.
                    If RichTextBox1.SelectedText = "Francese" Then
                        france.Enabled = True
                        italiano.Enabled = False
                        mnu300.Enabled = False
                        RichTextBox1.Enabled = True
                        f.Checked = True
                        a.Checked = False
                        i.Checked = False
                        StatusBar2.Items(3).Text = "Francese"
                    End If
                    If RichTextBox1.SelectedText = "Italiano" Then
                        france.Enabled = False
                        italiano.Enabled = True
                        mnu300.Enabled = False
                        RichTextBox1.Enabled = True
                        i.Checked = True
                        a.Checked = False
                        f.Checked = False
                        StatusBar2.Items(3).Text = "Italiano"
                    End If
                    If RichTextBox1.SelectedText = "mericano" Then
                        france.Enabled = False
                        italiano.Enabled = False
                        mnu300.Enabled = True
                        RichTextBox1.Enabled = True
                        StatusBar2.Items(3).Text = "Americano"
                        f.Checked = False
                        a.Checked = True
                        i.Checked = False
                    End If
                End If
                Dim s1 As Single
                ' This runs whether or not a file was chosen. It removes from the line feed
                ' before "Listaperso" through the first "¸", length s1 - foundpos + 1, so the
                ' trailer never stays visible in the editor.
                foundpos = RichTextBox1.Find("Listaperso", 0, RichTextBoxFinds.None) - 1
                ' This overload searches the whole text, so s1 is the first "¸".
                s1 = RichTextBox1.Find("¸", RichTextBoxFinds.None)
                RichTextBox1.SelectionStart = foundpos
                RichTextBox1.SelectionLength = s1 - foundpos + 1
                RichTextBox1.SelectedText = ""
                ' If either list is empty, setting index 0 raises an error and control goes to
                ' errore.
                combo3.SelectedIndex = 0
                Combo2.SelectedIndex = 0
                RichTextBox1.SelectionStart = 0
                RichTextBox1.SelectionLength = 0
                RichTextBox1.Focus()
            ' Builds the trailer at the end of the text. Example: with List1 holding ANNA and
            ' MARCO, combo3 holding BAR, sopra 3 and format Italiano, it appends a line feed,
            ' "Listaperso¶2¶§ANNA§MARCO§", another line feed, then
            ' "Listaambient¨1¨·BAR·3|Italiano¸".
            Case 2
                i2 = 0
                i3 = 0
                RichTextBox1.SelectionStart = Len(RichTextBox1.Text) 'fine doc
                ' Each SelectedText assignment leaves the caret after the inserted text. The
                ' following assignments therefore append in order, and the last two rely on this.
                RichTextBox1.SelectedText = vbLf & "Listaperso" & "¶" & List1.Items.Count & "¶" & "§"
                Do While i2 < List1.Items.Count
                    RichTextBox1.SelectedText = GetItemString(List1, i2) & "§"
                    i2 = i2 + 1
                Loop
                RichTextBox1.SelectionStart = Len(RichTextBox1.Text) 'fine doc
                RichTextBox1.SelectedText = vbLf & "Listaambient" & "¨" & combo3.Items.Count & "¨" & "·"
                Do While i3 < combo3.Items.Count
                    RichTextBox1.SelectedText = GetItemString(combo3, i3) & "·"
                    i3 = i3 + 1
                Loop
                RichTextBox1.SelectedText = sopra.Text & "|"
                RichTextBox1.SelectedText = StatusBar2.Items(3).Text & "¸"
                CommonDialog1Open.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
                CommonDialog1Save.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
                ' Cancel writes nothing; errore strips the trailer.
                If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then GoTo errore
                ' The open dialog takes the saved name, and later prompts show it.
                CommonDialog1Open.FileName = CommonDialog1Save.FileName
                ' The file holds the script plus the trailer that open parses.
                RichTextBox1.SaveFile(CommonDialog1Open.FileName, RichTextBoxStreamType.RichText)
                Dim s1 As Single
                ' After writing, the trailer is cut out again, just as after an open.
                foundpos = RichTextBox1.Find("Listaperso", 0, RichTextBoxFinds.None) - 1
                s1 = RichTextBox1.Find("¸", RichTextBoxFinds.None)
                RichTextBox1.SelectionStart = foundpos
                RichTextBox1.SelectionLength = s1 - foundpos + 1
                RichTextBox1.SelectedText = ""
                combo3.SelectedIndex = 0
                Combo2.SelectedIndex = 0
                RichTextBox1.SelectionStart = 0
                RichTextBox1.SelectionLength = 0
                RichTextBox1.Focus()
            Case 4
                SampleFrame.ShowDialog()
            Case 7
                RichTextBox1.Cut()
            Case 8
                RichTextBox1.Copy()
            Case 9
                RichTextBox1.Paste()
            Case 11
                comb = "Inserire l'indicazione dell'AMBIENTE dell'azione"
                var2 = InputBox(comb, , , -1, -1)
                ' An empty answer, which is also what Cancel gives, adds nothing.
                If var2 <> "" Then
                    combo3.Items.Add(UCase(var2))
                    combo3.SelectedIndex = 0
                End If
                RichTextBox1.Focus()
            Case 12
                comb = "Inserire il nome del PERSONAGGIO"
                var2 = InputBox(comb, , , -1, -1) & ""
                If var2 <> "" Then
                    ' Inserting at Count appends the name at the end. Index 0 is then reselected.
                    Combo2.Items.Insert(Combo2.Items.Count, UCase(var2))
                    ' A character goes into both Combo2 and List1, but only List1 is written
                    ' to the file. On load both are filled from the trailer. List2 holds its
                    ' colour (the name stands in for none, as in Form2).
                    List1.Items.Add(UCase(var2))
                    List2.Items.Add(UCase(var2))
                    Combo2.SelectedIndex = 0
                End If
                RichTextBox1.Focus()
            Case 15
                ' The menu item, toolbar button 15 and attivarestadialogo change together. It is 0
                ' when switched on and 3 when switched off.
                If restasudialogo.Checked = False Then
                    attivarestadialogo = 0
                    CType(Toolbar2.Items(15), ToolStripButton).Checked = True
                    restasudialogo.Checked = True
                Else
                    attivarestadialogo = 3
                    CType(Toolbar2.Items(15), ToolStripButton).Checked = False
                    restasudialogo.Checked = False
                End If
            Case 17
                inizio = 0
                ' Every search starts at 0, so repeating it finds the same first match. foundline
                ' keeps the match's line index.
                trova = InputBox("Trova:", , , -1, -1)
                foundpos = RichTextBox1.Find(trova, inizio, RichTextBoxFinds.None)
                If foundpos <> -1 Then
                    RichTextBox1.Select(foundpos, Len(trova))
                    foundline = RichTextBox1.GetLineFromCharIndex(foundpos)
                Else
                    MsgBox("Testo non trovato.", MsgBoxStyle.Exclamation)
                End If
            Case 19
                ' Alignment is applied only when the button reads Pressed. Otherwise only the
                ' check marks are reset, so one of buttons 19, 20 and 21 stays checked.
                If Toolbar2.Items(19).Pressed = True Then
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                    CType(Toolbar2.Items(20), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(21), ToolStripButton).Checked = False
                Else
                    CType(Toolbar2.Items(19), ToolStripButton).Checked = True
                    CType(Toolbar2.Items(21), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(20), ToolStripButton).Checked = False
                End If
            Case 20
                If Toolbar2.Items(20).Pressed = True Then
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                    CType(Toolbar2.Items(19), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(21), ToolStripButton).Checked = False
                Else
                    CType(Toolbar2.Items(20), ToolStripButton).Checked = True
                    CType(Toolbar2.Items(19), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(21), ToolStripButton).Checked = False
                End If
            Case 21
                If Toolbar2.Items(21).Pressed = True Then
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
                    CType(Toolbar2.Items(19), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(20), ToolStripButton).Checked = False
                Else
                    CType(Toolbar2.Items(20), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(19), ToolStripButton).Checked = False
                    CType(Toolbar2.Items(21), ToolStripButton).Checked = True
                End If
            Case 24
                ' SelectionFont is Nothing when the selection mixes fonts. Reading Italic then
                ' raises an error, and errore runs with nothing to strip.
                If RichTextBox1.SelectionFont.Italic = False Then
                    RichTextBox1.SelectionFont = FontChangeItalic(RichTextBox1.SelectionFont, True)
                Else
                    RichTextBox1.SelectionFont = FontChangeItalic(RichTextBox1.SelectionFont, False)
                End If
            Case 23
                If RichTextBox1.SelectionFont.Bold = False Then
                    RichTextBox1.SelectionFont = FontChangeBold(RichTextBox1.SelectionFont, True)
                Else
                    RichTextBox1.SelectionFont = FontChangeBold(RichTextBox1.SelectionFont, False)
                End If
            Case 25
                If RichTextBox1.SelectionFont.Underline = False Then
                    RichTextBox1.SelectionFont = FontChangeUnderline(RichTextBox1.SelectionFont, True)
                Else
                    RichTextBox1.SelectionFont = FontChangeUnderline(RichTextBox1.SelectionFont, False)
                End If
        End Select

        Exit Sub
errore:
        ' Any failure in a toolbar command, and a cancelled save, ends up here. If a trailer was
        ' already appended or loaded, it is removed so it does not stay in the editor text.
        ' Trailers written by the save begin with a line feed, which is removed with them; the
        ' -2 that is left when nothing is found skips the removal.
        foundpos = RichTextBox1.Find("Listaperso", 0, RichTextBoxFinds.None) - 1
        ' A "Listaperso" at index 0 also gives -1 and is left in place.
        If foundpos >= 0 Then
            Dim s1 As Integer
            ' As before, this is the first "¸" in the whole text.
            s1 = RichTextBox1.Find("¸", RichTextBoxFinds.None)
            RichTextBox1.SelectionStart = foundpos
            RichTextBox1.SelectionLength = s1 - foundpos + 1
            RichTextBox1.SelectedText = ""
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the item's position in its own drop-down. The same index selects the same case
    ''' whichever of the two menus was used.
    ''' </summary>
    Private Sub Toolbar2_ButtonMenuClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar2_Button1_ButtonMenu1.Click, _Toolbar2_Button1_ButtonMenu2.Click, _Toolbar2_Button1_ButtonMenu3.Click, _Toolbar2_Button26_ButtonMenu1.Click, _Toolbar2_Button26_ButtonMenu2.Click, _Toolbar2_Button26_ButtonMenu3.Click, _Toolbar2_Button26_ButtonMenu4.Click, _Toolbar2_Button26_ButtonMenu5.Click, _Toolbar2_Button26_ButtonMenu6.Click, _Toolbar2_Button26_ButtonMenu7.Click, _Toolbar2_Button26_ButtonMenu8.Click
        On Error GoTo Acapo

        Dim ButtonMenu As ToolStripItem = CType(eventSender, ToolStripMenuItem)
        Select Case ButtonMenu.Owner.Items.IndexOf(ButtonMenu)

            ' Items 0 to 2 close Form5 and reuse the a, f and i format handlers.
            Case 0
                Form5.Close()
                a_Click(a, New System.EventArgs())

            Case 1
                On Error GoTo Acapo
                Form5.Close()
                f_Click(f, New System.EventArgs())

            Case 2
                On Error GoTo Acapo
                Form5.Close()
                i_Click(i, New System.EventArgs())

            Case 3
                ' Items 3 to 6 apply fixed OLE colour values to the selection.
                RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HFF)

            Case 4
                RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HC00000)

            Case 5
                RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HC000)

            Case 6
                RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007)

            Case 7
                ' The dialog's result is not checked, and its Color is applied either way.
                CommonDialog1Color.ShowDialog()
                RichTextBox1.SelectionColor = CommonDialog1Color.Color

        End Select


        Exit Sub
Acapo:
    End Sub

    ''' <summary>
    ''' The menu caption itself records whether Form6 is shown, so the caption strings must match
    ''' exactly.
    ''' </summary>
    Public Sub tr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tr.Click
        On Error GoTo Acapo
        If Me.tr.Text = "&Mostra la finestra Tasti Rapidi" Then
            Me.tr.Text = "&Nascondi la finestra Tasti Rapidi"
            ShowForm(Form6, 0, Me)
        Else
            Form6.Close()
            Me.tr.Text = "&Mostra la finestra Tasti Rapidi"
        End If
        Exit Sub
Acapo:
    End Sub

    ''' <summary>
    ''' Indents the selected paragraphs from Text15 and Text16 and aligns them right. Val reads
    ''' non-numeric text as 0. Example: "10" gives 574 twips, which at 96 DPI and 15 twips per pixel
    ''' is about 38 pixels.
    ''' </summary>
    Public Sub tra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tra.Click
        On Error GoTo errore
        With RichTextBox1
            .SelectionIndent = TwipsToPixelsX(Val(Me.Text15.Text) * 57.4)
            .SelectionRightIndent = TwipsToPixelsX(Val(Me.Text16.Text) * 57.4)
            .SelectionAlignment = HorizontalAlignment.Right
        End With
        Exit Sub
errore:
    End Sub

    ''' <summary>
    ''' Does the same as tra_Click but reads its indents from Text13 and Text14.
    ''' </summary>
    Public Sub traf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles traf.Click
        On Error GoTo errore
        With RichTextBox1
            .SelectionIndent = TwipsToPixelsX(Val(Me.Text13.Text) * 57.4)
            .SelectionRightIndent = TwipsToPixelsX(Val(Me.Text14.Text) * 57.4)
            .SelectionAlignment = HorizontalAlignment.Right
        End With
        Exit Sub
errore:
    End Sub

    ''' <summary>
    ''' Puts the editor at the form's left edge and makes it 20 twips narrower than the form.
    ''' Example: an 800-pixel form is 12000 twips at 96 DPI, and 11980 twips converts back to about
    ''' 799 pixels.
    ''' </summary>
    Private Sub vnormale_Click()
        On Error GoTo errore
        RichTextBox1.Left = 0
        RichTextBox1.Width = TwipsToPixelsX(PixelsToTwipsX(Me.Width) - 20)
        Exit Sub
errore:
    End Sub
End Class
