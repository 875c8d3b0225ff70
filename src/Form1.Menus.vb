' Runs the main form's menu commands for a screenplay editor: opening and saving scripts, exiting,
' adding characters and places, find, find next and replace, colouring a name, clipboard commands
' and the scene window. A saved file is the editor's rich text followed by a trailer. mnu102_Click
' appends the trailer just before saving and strips it right after. mnu101_Click parses the
' trailer into the character lists (Combo2, List1, List2), the place list (combo3), sopra and the
' language, and then strips it. The values foundpos, FoundPos2, inizio and trova are shared
' between methods: mnu603_Click leaves trova and foundpos for mnu604_Click to continue from.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	Sub mnu101_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu101.Click

		Dim c As Integer

		On Error GoTo Error_mnu101_Click

		Dim d As Integer

		' The save prompt appears only when the fifth status bar panel reads "Jfilm 3" and the
		' editor holds text. Yes saves through mnu102_Click and empties Form2's two lists; No goes
		' straight on to the open dialog.
		If StatusBar2.Items(4).Text = "Jfilm 3" Then
			salvauto.Enabled = True
			If RichTextBox1.Text <> "" Then
				' The current document is saved before another one is opened.
				If MsgBox("Vuoi salvare prima di chiudere il documento? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
					mnu102_Click(mnu102, New System.EventArgs())
					Form2.List2.Items.Clear()
					Form2.List3.Items.Clear()
				End If
			End If
		End If

		RichTextBox2.Text = ""

		CommonDialog1Open.ShowReadOnly = False
		CommonDialog1Open.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
		CommonDialog1Save.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
		' Cancel keeps the script's file name and characters.
		If CommonDialog1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			List1.Items.Clear()
			CommonDialog1Save.FileName = CommonDialog1Open.FileName
			Combo2.Items.Clear()
			List2.Items.Clear()
			combo3.Items.Clear()
			' The file is loaded as rich text with its trailer. Each field below is read by
			' selecting the text between a pair of markers and reading SelectedText.
			RichTextBox1.LoadFile(CommonDialog1Open.FileName, System.Windows.Forms.RichTextBoxStreamType.RichText)
			Me.Text = "Jfilm - sceneggiatura    " & CommonDialog1Open.FileName

			' The character count sits between the two "¶" marks. If the marks are at 10 and 12,
			' the selection starts at 11 with length 12 - 10 - 1 = 1, for example "2".
			foundpos = RichTextBox1.Find("¶", 0, System.Windows.Forms.RichTextBoxFinds.None)
			RichTextBox1.SelectionStart = foundpos
			FoundPos2 = RichTextBox1.Find("¶", foundpos + 1, System.Windows.Forms.RichTextBoxFinds.None)
			RichTextBox1.SelectionLength = 0
			RichTextBox1.SelectionStart = foundpos + 1
			RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
			Dim j As Integer
			' SelectedText is converted to Integer implicitly. Text that is not a number raises an
			' error, and control goes to the handler at the end.
			Dim numPerso As Integer = RichTextBox1.SelectedText
			j = 0
			' c starts at 0 as a new Integer. Each pass reads one name between two "§" and sets j
			' to the closing "§", which also opens the next name. With "§ANNA§LUCA§" the first
			' pass yields ANNA, and the second starts at the middle "§" and yields LUCA.
			Do While (numPerso - c) > 0
				foundpos = RichTextBox1.Find("§", j, System.Windows.Forms.RichTextBoxFinds.None)
				RichTextBox1.SelectionStart = foundpos
				FoundPos2 = RichTextBox1.Find("§", foundpos + 1, System.Windows.Forms.RichTextBoxFinds.None)
				RichTextBox1.SelectionLength = 0
				RichTextBox1.SelectionStart = foundpos + 1
				RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
				' The same index c is used in Combo2, List1 and List2, so the three lists stay
				' aligned by position.
				Combo2.Items.Insert(c, RichTextBox1.SelectedText)
				List1.Items.Insert(c, RichTextBox1.SelectedText)
				' List2 holds each character's colour; the name stands in for none, as in Form2.
				List2.Items.Insert(c, RichTextBox1.SelectedText)

				c = c + 1
				j = FoundPos2
			Loop

			' Form5, which mscene_Click shows, is closed while the new script loads.
			Form5.Close()

			' Places are read the same way: the count between the two "¨", then one name per pair
			' of "·". After the loop, FoundPos2 and j point at the last "·", where the "|" and "¸"
			' searches start.
			foundpos = RichTextBox1.Find("¨", 0, System.Windows.Forms.RichTextBoxFinds.None)
			RichTextBox1.SelectionStart = foundpos
			FoundPos2 = RichTextBox1.Find("¨", foundpos + 1, System.Windows.Forms.RichTextBoxFinds.None)
			RichTextBox1.SelectionLength = 0
			RichTextBox1.SelectionStart = foundpos + 1
			RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
			Dim numAmbienti As Integer = RichTextBox1.SelectedText
			j = 0
			d = 0
			Do While (numAmbienti - d) > 0
				foundpos = RichTextBox1.Find("·", j, System.Windows.Forms.RichTextBoxFinds.None)
				RichTextBox1.SelectionStart = foundpos
				FoundPos2 = RichTextBox1.Find("·", foundpos + 1, System.Windows.Forms.RichTextBoxFinds.None)
				RichTextBox1.SelectionLength = 0
				RichTextBox1.SelectionStart = foundpos + 1
				RichTextBox1.SelectionLength = FoundPos2 - foundpos - 1
				combo3.Items.Insert(d, RichTextBox1.SelectedText)

				d = d + 1
				j = FoundPos2
			Loop
			Combo1.SelectedIndex = 0
			' The layout digit is the single character right before the "|" that follows the places.
			RichTextBox1.SelectionStart = RichTextBox1.Find("|", FoundPos2, System.Windows.Forms.RichTextBoxFinds.None) - 1
			RichTextBox1.SelectionLength = 1
			' The three tests run in order: "5" gives 5, anything else first gives 3, and "4" then
			' overrides that with 4. So "7" ends as 3.
			If RichTextBox1.SelectedText = "5" Then sopra.Text = "5"
			If RichTextBox1.SelectedText <> "5" Then sopra.Text = "3"
			If RichTextBox1.SelectedText = "4" Then sopra.Text = "4"
			foundpos = RichTextBox1.Find("¸", j, System.Windows.Forms.RichTextBoxFinds.None)
			' The language is read as the 8 characters before "¸"; "Francese" and "Italiano" are
			' each 8 letters long, and "Americano" shows its last 8.
			RichTextBox1.SelectionStart = foundpos - 8
			RichTextBox1.SelectionLength = 8
			' Each language enables exactly one of france, italiano or mnu300 and shows its name
			' in the fourth status bar panel. Any other text changes none of these.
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
		' This runs after every open, even a cancelled one. It removes the trailer from the line
		' feed before "Listaperso" through "¸", so only the screenplay stays in the editor; mnu102
		' writes the trailer back on each save.
		foundpos = RichTextBox1.Find("Listaperso", 0, System.Windows.Forms.RichTextBoxFinds.None) - 1
		' The removed span runs from foundpos through "¸" inclusive, hence the + 1 in the length.
		Dim e As Single = RichTextBox1.Find("¸", System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox1.SelectionStart = foundpos
		RichTextBox1.SelectionLength = e - foundpos + 1
		RichTextBox1.SelectedText = ""
		' Both combos show their first entries. An empty list raises an error here, and the
		' handler only resets the caret.
		combo3.SelectedIndex = 0
		Combo2.SelectedIndex = 0
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = 0
		RichTextBox1.Focus()

		Exit Sub

' Every error in the method jumps here. The caret goes to the start, no message is shown, and
' whatever was loaded before the error stays in the editor.
Error_mnu101_Click:
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = 0
	End Sub

	' True once mnu102_Click has written the file; the callers that clear the script or end the
	' program after saving go on only then.
	Private salvato As Boolean

	Sub mnu102_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu102.Click

		Dim c As Object
		Dim i As Object

		' Cleared first, so only a completed SaveFile can set it.
		salvato = False
		On Error GoTo NoListaPerso


		Dim lStart As Single

		' With the caret at the end, each SelectedText assignment below appends in order.
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)

		c = 0
		' The trailer is written in the order mnu101_Click parses it: character count between "¶",
		' names each followed by "§", place count between "¨", places each followed by "·", sopra
		' and "|", then the language and "¸". For ANNA and LUCA this yields a line feed, then
		' "Listaperso¶2¶§ANNA§LUCA§".
		RichTextBox1.SelectedText = vbLf & "Listaperso" & "¶" & CStr(List1.Items.Count) & "¶" & "§"
		Do While c < List1.Items.Count
			' Characters are taken from List1, not Combo2, so a name is saved only if it is in
			' List1.
			RichTextBox1.SelectedText = VB6.GetItemString(List1, c) & "§"
			c = c + 1
		Loop

		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)

		i = 0
		RichTextBox1.SelectedText = vbLf & "Listaambient" & "¨" & CStr(combo3.Items.Count) & "¨" & "·"

		Do While i < combo3.Items.Count
			RichTextBox1.SelectedText = VB6.GetItemString(combo3, i) & "·"
			i += 1
		Loop

		' On open, only the single character before "|" is read back, so sopra must hold one
		' digit.
		RichTextBox1.SelectedText = sopra.Text & "|"

		RichTextBox1.SelectedText = StatusBar2.Items(3).Text & "¸"
		CommonDialog1Open.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
		CommonDialog1Save.Filter = "Jfilm - sceneggiatura(*.jfi)|*.jfi"
		' Cancel writes nothing; the handler below strips the trailer.
		If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then GoTo NoListaPerso
		' Copying the name into the open dialog makes later save and exit prompts show the file
		' just written.
		CommonDialog1Open.FileName = CommonDialog1Save.FileName
		RichTextBox1.SaveFile(CommonDialog1Open.FileName, System.Windows.Forms.RichTextBoxStreamType.RichText)
		salvato = True
		foundpos = RichTextBox1.Find("Listaperso", 0, System.Windows.Forms.RichTextBoxFinds.None) - 1
		lStart = RichTextBox1.Find("¸", System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox1.SelectionStart = foundpos
		RichTextBox1.SelectionLength = lStart - foundpos + 1
		RichTextBox1.SelectedText = ""

		Exit Sub

' Any failure after the trailer was appended, or a cancelled dialog, lands here and strips it, so
' the editor text is not left carrying the lists.
NoListaPerso:

		Dim lstart2 As Single
		foundpos = RichTextBox1.Find("Listaperso", 0, System.Windows.Forms.RichTextBoxFinds.None) - 1
		lstart2 = RichTextBox1.Find("¸", System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox1.SelectionStart = foundpos

		RichTextBox1.SelectionLength = lstart2 - foundpos + 1
		RichTextBox1.SelectedText = ""

	End Sub

	Sub mnu106_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu106.Click
		Dim c As Object
		' The screen setting is written first because End stops the program at once. A setting
		' that cannot be written does not keep the program from ending.
		On Error Resume Next
		If bestfit.Checked = True Then
			RichTextBox2.Text = "Standardsetscreen"
			RichTextBox2.SaveFile("c:\setjf", System.Windows.Forms.RichTextBoxStreamType.RichText)
		Else
			RichTextBox2.Text = "Tuttoschermosetscreen"
			RichTextBox2.SaveFile("c:\setjf", System.Windows.Forms.RichTextBoxStreamType.RichText)
		End If
		On Error GoTo Fine

		If StatusBar2.Items(4).Text = "Jfilm 3" Then
			If RichTextBox1.Text <> "" Then
				' MsgBox returns 6 for Yes, 7 for No and 2 for Cancel. No ends at the check below.
				' Cancel reaches Fine, and the program keeps running.
				c = MsgBox("Stai uscendo dal programma, vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel, "")
				If c = 6 Then
					mnu102_Click(mnu102, New System.EventArgs())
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
		If c = 7 Then
			End
		End If
Fine:

	End Sub

	Sub mnu301_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu301.Click

		On Error GoTo Fine

		Dim Message, Title As String

		' Set prompt.
		Message = "Inserisci il nome del PERSONAGGIO"

		' Set title.
		Title = "PERSONAGGIO"

		' Concatenating with "" keeps Response a String. A cancelled or empty box gives "", and
		' nothing is added.
		Dim Response As String = "" & InputBox(Message, Title,  , -1, -1)

		If Response <> "" Then
			' Names are stored in upper case. The new name goes at the end of Combo2, so existing
			' indexes into List2 still line up.
			Combo2.Items.Insert(Combo2.Items.Count, UCase(Response))
			' List1 is the list mnu102 saves, and on open both lists are filled from the file, so
			' a new character goes into both. List2 holds its colour, read at the Combo2 index when
			' the cue is written; the name stands in for no colour, as in Form2.
			List1.Items.Add(UCase(Response))
			List2.Items.Add(UCase(Response))
			' The combo then shows its first entry, not the new name.
			Combo2.SelectedIndex = 0
		End If

		RichTextBox1.Focus()

Fine:
	End Sub

	Private Sub mnu302_Click()

		On Error GoTo Fine

		' conta is set to 3, and the paragraphs under the caret or selection are centred.
		conta = 3

		RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center

		RichTextBox1.Focus()

Fine:
	End Sub

	Sub mnu303_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu303.Click


		Dim Message, Title As String

		Dim Response As Object

		On Error GoTo Fine

		' Set prompt.
		Message = "Inserisci l'indicazione dell'AMBIENTE dell'azione"

		' Set title.
		Title = "AMBIENTE"

		Response = InputBox(Message, Title,  , -1, -1)

		If Response <> "" Then
			' Places go only into combo3, which mnu102_Click saves directly, and are upper-cased
			' like characters.
			combo3.Items.Add(UCase(Response))
			combo3.SelectedIndex = 0
		End If

		RichTextBox1.Focus()

Fine:
	End Sub


	Sub mnu401_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu401.Click
		On Error GoTo Fine


		' The help file is opened from a fixed path with Label5 as the parent control. A failure
		' is ignored.
		Help.ShowHelp(Label5, "C:\Guidajf30.hlp")

Fine:
	End Sub

	Sub mnu402_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu402.Click

		On Error GoTo Fine

		Form3.ShowDialog()

Fine:
	End Sub


	Sub mnu603_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu603.Click

		On Error GoTo Fine

		' Each search starts from the beginning and ignores case, because RichTextBoxFinds.None
		' lacks MatchCase.
		inizio = 0
		trova = InputBox("Trova:",  ,  , -1, -1)
		foundpos = RichTextBox1.Find(trova, inizio, System.Windows.Forms.RichTextBoxFinds.None)
		If foundpos <> - 1 Then
			' Mono's Find does not select the match, so it is selected here.
			RichTextBox1.Select(foundpos, Len(trova))
			foundline = RichTextBox1.GetLineFromCharIndex(foundpos)
		Else
			MsgBox("Testo non trovato.", MsgBoxStyle.Exclamation)
		End If

Fine:
	End Sub

	Public Sub mnu601_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

		On Error GoTo Fine

		' GetLineFromCharIndex counts from 0, hence the + 1. Str puts a leading space before a
		' positive number, so the third line shows as " 3".
		RichTextBox4.Text = Str(RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + 1)

Fine:
	End Sub

	Public Sub mnu602_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

		On Error GoTo Fine

		' Turns row/page counting off: attivacontpag is zeroed, the sixteenth toolbar item is
		' unchecked and its tooltip changed, and the second status bar panel is cleared.
		attivacontpag = 0
		CType(Toolbar2.Items(15), System.Windows.Forms.ToolStripButton).Checked = False
		Toolbar2.Items(15).ToolTipText = "Turn on count row/page"
		StatusBar2.Items(1).Text = ""

Fine:
	End Sub

	Sub mnu604_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu604.Click

		On Error GoTo Fine

		' Searches from one past the last match, so a match at 40 sends the next search to 41.
		' After a miss foundpos is -1, so the next call starts at 0 and wraps to the first match.
		foundpos = RichTextBox1.Find(trova, foundpos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		If foundpos <> - 1 Then
			RichTextBox1.Select(foundpos, Len(trova))
			foundline = RichTextBox1.GetLineFromCharIndex(foundpos)
		Else
			MsgBox("Testo non trovato.", MsgBoxStyle.Exclamation)
		End If

Fine:
	End Sub


	Private Sub Option1_Click(ByRef Index As Short)

		On Error GoTo Fine

		If RichTextBox1.SelectionLength > 0 Then
			' Index is taken as a HorizontalAlignment value: 0 left, 1 right, 2 centre.
			RichTextBox1.SelectionAlignment = Index
		End If

Fine:
	End Sub

	Sub mnu605_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu605.Click
		Dim replace As Object
		Dim possosititutito As Integer

		On Error GoTo Fine

		inizio = 0
		Dim Response As Object = InputBox("Sostituisci:", "", "", -1, -1)
		replace = InputBox("Con:", "", "", -1, -1)
		foundpos = 1
		' Each pass searches on from the end of the last replacement. The match is selected,
		' so setting SelectedText replaces it. When nothing matched at all, foundpos stays -1,
		' which also ends the loop.
		Do While foundpos >= 0
			foundpos = RichTextBox1.Find(Response, inizio, System.Windows.Forms.RichTextBoxFinds.None)
			If foundpos <> -1 Then
				foundline = RichTextBox1.GetLineFromCharIndex(foundpos)
				RichTextBox1.Select(foundpos, Len(Response))
				RichTextBox1.SelectedText = replace
				' Resuming after the inserted text keeps it from being matched again. Replacing
				' "A" with "AA" at 5 resumes at 7.
				inizio = foundpos + Len(replace)
				possosititutito = 3
			Else
				If possosititutito = 3 Then
					MsgBox("Sostituzione completata", MsgBoxStyle.Exclamation)
					' -1 ends the loop once at least one replacement was made.
					foundpos = -1
				Else
					MsgBox("Nessuna parola sostituita", MsgBoxStyle.Exclamation)
				End If
			End If
		Loop

Fine:
	End Sub


	Sub mnu607_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu607.Click
		' Form2 is shown modally, and no error handler is set here.
		Form2.ShowDialog()
	End Sub

	Sub mnu701_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu701.Click
		RichTextBox1.Cut()
		' Cut disables its own menu item. mnu703_Click (paste) enables it again, along with
		' mnu702.
		mnu701.Enabled = False
	End Sub

	Sub mnu702_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu702.Click

		On Error GoTo Fine

		RichTextBox1.Copy()

Fine:
	End Sub

	Sub mnu703_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu703.Click

		On Error GoTo Fine

		RichTextBox1.Paste()
		mnu701.Enabled = True
		mnu702.Enabled = True

Fine:
	End Sub

	Sub mnu705_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu705.Click

		On Error GoTo Fine

		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)

Fine:
	End Sub

	Sub mnuSoscolo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSoscolo.Click

		Dim pFound As Single

		Dim pInizio, possosititutito As Single

		On Error GoTo Fine

		inizio = 0
		Dim colore As Single
		Dim i As String
		' The name is upper-cased and searched with MatchCase, so only upper-case occurrences are
		' coloured.
		i = UCase(InputBox("Indicare il nome del personaggio da colorare:" & vbCr & "(successivamente indicare il colore nella tavolozza)",  ,  , -1, -1))
		CommonDialog1Color.ShowDialog()
		' The colour is kept as its OLE value and turned back with FromOle for each match.
		colore = ColorTranslator.ToOle(CommonDialog1Color.Color)

		foundpos = 1

		' inizio moves past a match only when that match is found twice in a row. With matches at
		' 10 and 30: pass 1 finds 10 and sets inizio to 11; pass 2 finds 30 and keeps 11; pass 3
		' finds 30 again and sets 31; pass 4 finds nothing and ends. With no match at all, the
		' first pass gets -1 and ends with the second message.
		Do While foundpos >= 0
			foundpos = RichTextBox1.Find(i, inizio, System.Windows.Forms.RichTextBoxFinds.MatchCase)
			If pInizio = 0 Then
				pFound = foundpos
				pInizio = 1
			End If
			If pFound = foundpos Then
				inizio = foundpos + 1
			End If
			pFound = foundpos

			If foundpos <> -1 Then
				foundline = RichTextBox1.GetLineFromCharIndex(foundpos)
				RichTextBox1.Select(foundpos, Len(i))
				RichTextBox1.SelectionColor = ColorTranslator.FromOle(colore)
				possosititutito = 3
			ElseIf possosititutito = 3 Then
				MsgBox("Sostituzione completata", MsgBoxStyle.Exclamation)
				foundpos = -1
			Else
				MsgBox("Nessuna parola sostituita", MsgBoxStyle.Exclamation)
			End If
		Loop

Fine:
	End Sub

	Public Sub mscene_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mscene.Click

		On Error GoTo ErrHnd

		' Form5 is aligned to Form6's top. When Form6.Left is over 800, Form5 sits just left of
		' Form6: with Form6.Left 1000 and Form5.Width 300, Form5.Left becomes 698, two units
		' clear.
		Form5.Top = Form6.Top
		If Form6.Left > 800 Then
			Form5.Left = Form6.Left - Form5.Width - 2
		End If
		' The menu caption serves as the visibility state. VB6.ShowForm with 0 shows Form5
		' modeless, owned by this form.
		If mscene.Text = "&Mostra Finestra Scene" Then
			VB6.ShowForm(Form5, 0, Me)
			mscene.Text = "&Nascondi Finestra Scene"
		Else
			Form5.Close()
			mscene.Text = "&Mostra Finestra Scene"
		End If

ErrHnd:
	End Sub
End Class
