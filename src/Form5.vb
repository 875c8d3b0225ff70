' Maintains a scene list for the script held in Form1.RichTextBox1: headings are found by scanning
' for a dash with a space on each side, and each heading line becomes an item of List1.
' Form1.sopra picks the heading layout (3, 4 or 5). Layout 4 has one such dash per heading and
' layouts 3 and 5 have two, so the Nth heading is reached by counting N or 2N of them. The form's
' own RichTextBox1 is scratch space: text up to a point is copied in as RTF so that a reverse
' search for a line feed can find where a line starts. Choosing an item selects that scene in
' Form1, and the double-click and Command4 paths also count, per scene, the Combo2 phrases whose
' paragraph indent matches a per-language value. Every handler traps errors with On Error and
' leaves at once on one, the double-click handler with a beep.
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form5
	Inherits System.Windows.Forms.Form
	Dim foundposc As Short
	Dim foundposcd As Short
	
	'confronta la lista scene con il testo
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Rebuilds List1 from Form1's text. Each pass finds the next "-" from lastpunto and keeps
		' it only when the three characters around it read " - ". In layout 4 one such dash marks
		' a heading. In layouts 3 and 5 the first dash of a heading is remembered in startspace,
		' and the second one adds the item. If SetSelected fails on an empty list, the handler
		' leaves before Label1 is written.
		On Error GoTo err_Command1_click
		Dim I As Single
		'contatore totale scene
		Dim scritto As Single
		Dim Trovato As Single
		Dim trovatoforse As Single
		Dim lastpunto As Single
		Dim startspace As Single
		Dim cardine As Single
		Dim cardinevalore As Single
		Dim Occhiol As Object
        List1.Items.Clear()
		startspace = 0
		scritto = 0
		List1.Items.Clear()
		lastpunto = 0
		Dim mystringasearch As Char
		mystringasearch = "-"
		Trovato = 1
		I = 0
		' The scan ends when Find returns -1; since the test is Trovato > 0, a dash found at
		' position 0 also ends it.
		Do While Trovato > 0
			Trovato = Form1.RichTextBox1.Find(mystringasearch, lastpunto, RichTextBoxFinds.None)
			lastpunto = Trovato + 1
			If Trovato <> -1 Then
				' The window starts one character before the dash, so the comparison matches only
				' a dash with a space on each side.
				Form1.RichTextBox1.SelectionStart = Trovato - 1
				Form1.RichTextBox1.SelectionLength = 3
				If Form1.RichTextBox1.SelectedText = " - " Then
					If CDbl(Form1.sopra.Text) = 4 Then
						' In layout 4 the heading line runs from the line feed before the dash to
						' the one after it. Text from 0 up to the following line feed is copied as
						' RTF into the local box, so a reverse Find bounded at trovatoforse yields
						' the preceding line feed. Form1's selection is then set to the line
						' between them. Example: line feeds at 40 and 90 give selection start 41
						' and length 90 - 40 - 1 = 49.
						trovatoforse = Form1.RichTextBox1.Find(Chr(10), Trovato, RichTextBoxFinds.None)
						Form1.RichTextBox1.SelectionStart = 0
						Form1.RichTextBox1.SelectionLength = trovatoforse
						RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
						startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
						Form1.RichTextBox1.SelectionStart = startspace + 1
						Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
					End If
					' In layout 4 startspace has just become the preceding line feed's position,
					' which is non-zero unless that line feed sits at 0, so the heading is added
					' at once. In layouts 3 and 5 a zero startspace marks the first dash of a
					' heading: its position is stored, and the item is added at the next framed
					' dash.
					If startspace = 0 Then
						startspace = Trovato
					Else
						'porte
						If CDbl(Form1.sopra.Text) = 3 And CDbl(Form1.sotto.Text) = 6 Then
							trovatoforse = Trovato + 12
							trovatoforse = Form1.RichTextBox1.Find(Chr(10), startspace, RichTextBoxFinds.None)
							
							Form1.RichTextBox1.SelectionStart = 0
							Form1.RichTextBox1.SelectionLength = trovatoforse
							RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
							
							startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
							
							Form1.RichTextBox1.SelectionStart = startspace + 1
							Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
						End If
						If CDbl(Form1.sopra.Text) = 5 And CDbl(Form1.sotto.Text) = 6 Then
							trovatoforse = Trovato + 12
							'porte
							trovatoforse = Form1.RichTextBox1.Find(Chr(10), startspace, RichTextBoxFinds.None)
							
							Form1.RichTextBox1.SelectionStart = 0
							Form1.RichTextBox1.SelectionLength = trovatoforse
							RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
							
							startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
							
							Form1.RichTextBox1.SelectionStart = startspace + 1
							Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
						End If
						' Adds whatever Form1 has selected at this point: the heading line after
						' the blocks above, or, when neither block ran, still the three-character
						' window. Resetting startspace makes the next framed dash count as the
						' first of a new heading.
						List1.Items.Add((Form1.RichTextBox1.SelectedText))
						startspace = 0
					End If
				End If
				Form1.RichTextBox1.SelectionLength = 0
			End If
			
            ' The progress bar only shows activity. It climbs one per pass and is put back to 196
            ' on reaching 198, so long scans cycle between 196 and 197.
            Form1.ToolStripProgressBar1.Value = Form1.ToolStripProgressBar1.Value + 1
			If Form1.ToolStripProgressBar1.Value = 198 Then Form1.ToolStripProgressBar1.Value = 196
			
		Loop 
        Form1.ToolStripProgressBar1.Value = 0
		'imposta la prima scena come selezione di default
		List1.SetSelected(0, True)
		cardine = List1.SelectedIndex
		' SetSelected has already raised SelectedIndexChanged, which wrote its own "Scena n° … di
		' …" text; this assignment replaces it.
		Label1.Text = "Scene n°" & cardine + 1 & " of " & List1.Items.Count
		Exit Sub
err_Command1_click: 
	End Sub
	
	'numera le scene
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Numbers every heading. Command1 refreshes the list, and Command3 removes existing
		' prefixes and rebuilds the list itself. Each item's text is then found in Form1 after the
		' previous match and prefixed with its ordinal. A final Command1 reloads the list so that
		' the items carry the new numbers.
		On Error GoTo err_Numera_le_scene
		Dim objetto As Object
		Dim I As Long
		Dim numerofinto As Double
		Dim trovato As Double
		Dim stringatrovata As String
		Dim ofset As Double
		'per migliorare
		Command1_Click(Command1, New System.EventArgs())
		Command3_Click(Command1, New System.EventArgs())
		I = 0
		ofset = 0
		' Setting SelectedIndex raises SelectedIndexChanged, so Label1 and Text4 change on each
		' pass; List1.Text is then the current item's text.
		Do While I < List1.Items.Count
			List1.SelectedIndex = I
			stringatrovata = List1.Text
			' Searching from ofset keeps matches in list order, so two identical headings receive
			' different numbers instead of the first one being numbered twice.
			trovato = Form1.RichTextBox1.Find(stringatrovata, ofset, Len(Form1.RichTextBox1.Text), RichTextBoxFinds.None)
			If trovato <> -1 Then
				' Placing the caret at the heading start makes the assignment insert the prefix in
				' front of the heading. Example: the third item gets "3. ".
				Form1.RichTextBox1.Select(trovato, 0)
				Form1.RichTextBox1.SelectedText = (I + 1) & ". "
			End If
			' ofset comes from the position before the insert, so it lands inside the shifted
			' heading. Example: a 20-character heading at 100 prefixed with "3. " gives ofset 121,
			' while the heading now ends before 123. After a miss trovato is -1, and the next
			' search starts at Len(heading).
			ofset = trovato + Len(stringatrovata) + 1
			I = I + 1
            Form1.ToolStripProgressBar1.Value = Form1.ToolStripProgressBar1.Value + 1
			If Form1.ToolStripProgressBar1.Value = 198 Then Form1.ToolStripProgressBar1.Value = 196
		Loop 
        Form1.ToolStripProgressBar1.Value = 0
		'fine loop
		Command1_Click(Command1, New System.EventArgs())
		Exit Sub
err_Numera_le_scene: 
		Exit Sub
	End Sub
	
	'elimina la numerazione delle scene
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		' Strips a leading number from each heading. After Command1 refreshes List1, each item is
		' found in Form1 from inistring and the first space after the heading start is located.
		' Text from the heading start through that space is deleted when it looks like a number
		' prefix. Command1 then rebuilds the list from the cleaned text.
		On Error GoTo err_Cancella_numerazione
		Dim obje As Object
		Dim longsceneall As Object
		Dim longspazio As Object
		Dim longelencotot As Object
		Dim longstring As Integer
		Dim I As Long
		Dim finder As String
		Dim inistring As Integer
		Dim cercalastspace As Long
		Dim cercaspace As Integer
		longstring = 0
		Command1_Click(Command1, New System.EventArgs()) 'aggiorna lista scene
		I = 0 'valore dove parte la ricerca
		inistring = 0 'valore dove parte la riga
		Do While I < List1.Items.Count 'per ogni scena...
			finder = VB6.GetItemString(List1, I) 'prende il testo della riga scena
			longstring = Form1.RichTextBox1.Find(finder, inistring, RichTextBoxFinds.None)
			If longstring <> -1 Then
				Form1.RichTextBox1.SelectionLength = 0
				Form1.RichTextBox1.Focus()
				Form1.RichTextBox1.SelectionStart = longstring
				' cercalastspace is the first space at or after the heading start, the end of a
				' prefix such as "12. ". The one-character selection after it is what the layout 3
				' and 5 test reads.
				cercalastspace = Form1.RichTextBox1.Find(" ", longstring, RichTextBoxFinds.None)
				Form1.RichTextBox1.SelectionStart = cercalastspace + 1
				Form1.RichTextBox1.SelectionLength = 1
				'scena ambiente tempo
				If Me.Text = "Elenco Scene (LUOGO AMBIENTE - TEMPO)" Then
					If cercalastspace - longstring < 4 Then
						Form1.RichTextBox1.SelectionStart = cercalastspace
						Form1.RichTextBox1.SelectionLength = 1
						If Form1.RichTextBox1.SelectedText = " " Then
							Form1.RichTextBox1.SelectionStart = longstring
							Form1.RichTextBox1.SelectionLength = (cercalastspace - longstring) + 1
							Form1.RichTextBox1.SelectedText = ""
						End If
					End If
				Else
					' In layouts 3 and 5 an unnumbered heading such as "HALL - INT - DAY" has its
					' first space followed by "-", so nothing is removed. In "4. HALL - INT - DAY"
					' an "H" follows the first space, so "4. " is deleted.
					If Form1.RichTextBox1.SelectedText <> "-" Then
						Form1.RichTextBox1.SelectionStart = longstring
						Form1.RichTextBox1.SelectionLength = (cercalastspace - longstring) + 1
						Form1.RichTextBox1.SelectedText = ""
					End If
				End If
			End If
			' The next search begins nine characters past this heading's start; after a miss
			' longstring is -1, so searching resumes at position 8.
			inistring = longstring + 9
			I = I + 1
            Form1.ToolStripProgressBar1.Value = Form1.ToolStripProgressBar1.Value + 1
			If Form1.ToolStripProgressBar1.Value = 198 Then Form1.ToolStripProgressBar1.Value = 196
		Loop 
		'fine cancella scene
        Form1.ToolStripProgressBar1.Value = 0
		Command1_Click(Command1, New System.EventArgs())
		Exit Sub
err_Cancella_numerazione: 
		Exit Sub
	End Sub
	
	'chiama la procedura di selezione della scena
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		' Toggles Frame1 and, either way, selects the chosen scene in Form1, copies it into the
		' local box and counts Combo2 phrases in it into Text4. The dash counts here use
		' whole-word matches, and the target count is set only for sotto values 6 and 7; with any
		' other value nexcalcnext stays 0.
		On Error GoTo err_command4_click
		Dim nocommand4 As String
		Dim newprecise As Single
		Dim nextprecise As Single
		Dim trattiprecise As Single
		Dim ricercatoinizio As Integer
		Dim ricercatofine As Integer
		Dim Trovato As Integer
		Dim trovatoforse As Integer
		Dim incremento As Integer
		Dim Incognitacifre As Integer

        ' The list height offsets, 2780 twips with the frame and 1690 without, are the ones
        ' Form5_Resize uses for the same two states.
        If Command4.Text = ">>" Then
            Command4.Text = "<<"
            Frame1.Visible = True
            List1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2780)
            Frame1.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2780)
        Else
            Command4.Text = ">>"
            Frame1.Visible = False
            List1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1690)
        End If
        
        Me.Text1.Text = CStr((List1.SelectedIndex))
        Dim ricercoforse As String
        Dim mystringasearch As String
        Dim myreversestring As String
        Dim myreversepositionspace As String
        Dim iniziostring As String
        Dim finelunghezza As String
        Dim Trovatodialog As Integer
        '2
        Dim mylastspace As String
        Dim mylastspacepunto As String
        Dim mylastspaceforse As String
        Dim startspace As Integer
        Dim mylastreturnpunto As Integer
        Dim codicepersonaggio As String
        Dim stringaletta As String
        Dim puntidascrivere As String
        Dim interprete As String
        Dim I As Integer
        Dim valperlimite As Integer
        Dim valperforse As Integer
        Dim sommaok As Integer
        Dim doorposition As Integer
        Dim doorpositioninv As Integer
        Dim condoor As Integer
        Dim finder As String
        Dim Letto As String
        Dim contatore As Single
        Dim posizionecalcolata As Integer
        Dim nomepers As String
        Dim numpers As Single


        'questa è la procedura finale più aggiornata
        '1
        Dim nextselection As Integer
        Dim nexcalcnext As Integer
        Dim inizio2 As Integer
        '2
        '2corpo
        'se la modalità è in lingua = 4
        nextselection = List1.SelectedIndex + 1
        If (CDbl(Form1.sopra.Text) = 4) And (CDbl(Form1.sotto.Text) = 6) Then
            nexcalcnext = nextselection
        End If
        If (CDbl(Form1.sopra.Text) = 4) And (CDbl(Form1.sotto.Text) = 7) Then
            nexcalcnext = nextselection
        End If

        If (CDbl(Form1.sopra.Text) = 3) And (CDbl(Form1.sotto.Text) = 6) Then
            nexcalcnext = nextselection * 2
        End If
        If (CDbl(Form1.sopra.Text) = 3) And (CDbl(Form1.sotto.Text) = 7) Then
            nexcalcnext = nextselection * 2
        End If
        If (CDbl(Form1.sopra.Text) = 5) And (CDbl(Form1.sotto.Text) = 6) Then
            nexcalcnext = nextselection * 2
        End If
        If (CDbl(Form1.sopra.Text) = 5) And (CDbl(Form1.sotto.Text) = 7) Then
            nexcalcnext = nextselection * 2
        End If

        '2 corpo1

        incremento = 0

        mylastreturnpunto = 0
        Dim mystringtofind As Char
        mystringtofind = "-"

        Trovato = 1

        ' Counts whole-word dashes up to the first one of the chosen heading, which in layout 4 is
        ' its only one. Each pass resumes 2 past the dash.
        Dim numeroeffettivo As Integer = nexcalcnext - 1
        If CDbl(Form1.sopra.Text) = 4 Then numeroeffettivo = nexcalcnext
        While (mylastreturnpunto < numeroeffettivo)
            'dall'ultimo return che sia -, righe -1 per cambiare scena, righe -2 per tenere conto della ripetizione
            Trovato = Form1.RichTextBox1.Find(mystringtofind, incremento, RichTextBoxFinds.WholeWord)
            incremento = Trovato + 2
            mylastreturnpunto = mylastreturnpunto + 1

            'fine 1
        End While

        ' Example: if the last dash found was at 100, incremento is 102 and the selection starts
        ' at 95. In layout 4 the place stands before the dash, so the heading's line start is taken.
        inizio2 = incremento - 7
        If CDbl(Form1.sopra.Text) = 4 Then inizio2 = Form1.RichTextBox1.Find(Chr(10), 0, Trovato, RichTextBoxFinds.Reverse) + 1

        'inizio corpo2
        mylastreturnpunto = 0
        ' Recounting nexcalcnext + 1 dashes from the start stops at the first dash of the
        ' following heading; for the third item in layout 3 that is the seventh. A miss sets
        ' incremento to 1, so counting carries on from the top of the text until the count is
        ' reached.
        incremento = 0
        Trovato = 1
        'trova il punto teorico per la selezione (per i lenr- no)
        While mylastreturnpunto < nexcalcnext + 1
            Trovato = Form1.RichTextBox1.Find(mystringtofind, incremento, RichTextBoxFinds.WholeWord)
            incremento = Trovato + 2
            mylastreturnpunto = mylastreturnpunto + 1
        End While

        Form1.Activate()
        Form1.RichTextBox1.Focus()
        Dim Cardine As Integer
        Cardine = List1.SelectedIndex
        Form1.RichTextBox1.SelectionStart = inizio2
        ' The end stops 7 short of the position after the last dash counted, in layout 4 at the
        ' line end before the next heading; the last scene runs to the end of the text.
        If Trovato = -1 Then
            Form1.RichTextBox1.SelectionLength = Len(Form1.RichTextBox1.Text) - inizio2
        ElseIf CDbl(Form1.sopra.Text) = 4 Then
            Form1.RichTextBox1.SelectionLength = Form1.RichTextBox1.Find(Chr(10), 0, Trovato, RichTextBoxFinds.Reverse) - inizio2
        Else
            Form1.RichTextBox1.SelectionLength = incremento - inizio2 - 7
        End If

        Form1.RichTextBox1.Focus()

        ' The scene's RTF replaces the local box's content, so the phrase counts below see only
        ' this scene.
        RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf

        'fine corpo 2

        'corpo 3
        Text4.Text = ""
        incremento = 0
        Dim Conta As Integer
        Dim numeroaltezze As Integer
        Dim numeroposto As Single
        Dim posizionefrase As Single
        Dim cercafrase As String
        Dim conteggio As Single
        posizionefrase = 0
        Dim miaesclamazione As Single
        Conta = 1
        Dim limitelar As Single
        Dim linguavalore As Single
        numeroposto = 0
        ' linguavalore comes from a Form1 field chosen by the language named in status bar item 3,
        ' and is compared with paragraph indents below; for any other language it stays 0.
        If Form1.StatusBar2.Items(3).Text = "Americano" Then
            linguavalore = VB6.TwipsToPixelsX(Val(Form1.Text3.Text)) * 57.47 * 1
        End If
        If Form1.StatusBar2.Items(3).Text = "Francese" Then
            linguavalore = VB6.TwipsToPixelsX(Val(Form1.Text9.Text)) * 57.47 * 1
        End If
        If Form1.StatusBar2.Items(3).Text = "Italiano" Then
            linguavalore = VB6.TwipsToPixelsX((Val(Form1.azitatxt1.Text) + 4) * 57.4) * 1
        End If

        Dim numcombo As Single
        numcombo = Form1.Combo2.Items.Count
        ' For each Combo2 entry, every occurrence in the scene is found. RichTextBox.Find selects
        ' the match, so SelectionIndent then gives that paragraph's indent, and only matches whose
        ' indent truncates to the same whole number as linguavalore are counted. Entries counted
        ' at least once are appended to Text4 as "phrase= n; ", with Str adding a space before
        ' positive numbers.
        Do While numeroposto < numcombo
            Conta = 1
            incremento = 0
            posizionefrase = 0
            If numcombo > numeroposto Then
                Form1.Combo2.SelectedIndex = numeroposto
                numeroposto = numeroposto + 1
                cercafrase = Form1.Combo2.Text
            End If
            ' The inner loop ends when Find returns -1; a match at position 0 also ends it after
            ' being counted, since the loop needs Conta above zero.
            Do While Conta > 0
                'non compatibile con win7
                Conta = RichTextBox1.Find(cercafrase, incremento, RichTextBoxFinds.None)
                Dim laum As Integer
                laum = RichTextBox1.SelectionIndent
                If Conta <> -1 Then
                    If Int(laum) = Int(linguavalore) Then
                        posizionefrase = posizionefrase + 1
                    End If
                    incremento = Conta + 1
                    miaesclamazione = 3
                Else
                    If posizionefrase > 0 Then
                        Text4.Text = Text4.Text & cercafrase & "=" & Str(posizionefrase) & "; "
                        Conta = 0
                    End If
                End If
            Loop 
            posizionefrase = 0
        Loop 
        ' Combo1 goes back to its first entry after the count, as in the double-click handler.
        Form1.Combo1.SelectedIndex = 0
        Exit Sub
err_command4_click: 
	End Sub
	
    ''' <summary>
    ''' Sets the title from the layout code, hides Frame1 and fills List1 with the same scan as
    ''' Command1, but without the progress bar. It then selects the first item and, when Form1.txt1
    ''' holds "1", shows the numbering buttons and numbers the headings at once.
    ''' </summary>
    Private Sub Form5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo err_Form5_Load
        Dim obje As Object
        Dim longsceneall As Object
        Dim longspazio As Object
        Dim longelencotot As Object
        Dim longstring As Single
        Dim inistring As Single
        Dim I As Object
        Dim finder As String
        Dim Letto As String
        Dim contatore As Single
        Dim posizionecalcolata As Single
        Dim nomepers As String
        Dim numpers As Single
        '1
        Dim valdefault As Object
        Dim defaultdoc As Object
        Dim numrighe As Object
        Dim posizione As Object
        Dim intestazione As String
        Dim cerca3 As Single


        '2
        Dim mylastspace As String
        Dim mylastspacepunto As String
        Dim mylastspaceforse As String
        Dim startspightspace As Integer
        Dim codicepersonaggio As String
        Dim stringaletta As String
        Dim puntidascrivere As String
        Dim interprete As String
        Dim I2 As Integer
        Dim valperlimite As Integer
        Dim valperforse As Integer
        Dim sommaok As Integer
        Dim doorposition As Integer
        Dim doorpositioninv As Integer
        Dim condoor As Integer

        '1
        Dim Frame1Top As String
        Frame1.Visible = False
        ' Command3 compares the window title with the layout 4 string to pick its removal rule, so
        ' the two strings must stay identical.
        If CDbl(Form1.sopra.Text) = 3 Then
            Me.Text = "Elenco Scene (LUOGO - AMBIENTE - TEMPO)"
        End If
        If CDbl(Form1.sopra.Text) = 4 Then
            Me.Text = "Elenco Scene (LUOGO AMBIENTE - TEMPO)"
        End If
        If CDbl(Form1.sopra.Text) = 5 Then
            Me.Text = "Elenco Scene (AMBIENTE - LUOGO - TEMPO)"
        End If
        List1.Items.Clear()
        Dim mystringasearch As String
        Dim firstspace As Integer
        Dim spaceagain As Integer
        Dim reversepoint As Integer
        Dim Trovato As Single
        Dim trovatoforse As Single
        Dim lastpunto As Single
        Dim startspace As Single
        Dim cardine As Single
        Dim cardinevalore As Single
        Dim Occhiol As Object
        Dim punteg As String
        Dim finalpuntodavedere As Integer
        Dim computopunteg As Single
        Dim iniziodalpunteg As Integer
        Dim respiro As Integer
        Dim computorespiro As Single
        Dim respirodacanc As String
        Dim puntodap As Integer
        Dim mystringtofind As Char
        mystringtofind = "-"
        lastpunto = 0
        Trovato = 1
        'ripeto tutto ma senza il messaggio per ricercare la prima frase
        'per inserire in lista
        'inizio1
        While Trovato > 0
            Trovato = Form1.RichTextBox1.Find(mystringtofind, lastpunto, RichTextBoxFinds.None)
            lastpunto = Trovato + 1
            If Trovato <> -1 Then
                Form1.RichTextBox1.SelectionStart = Trovato - 1
                Form1.RichTextBox1.SelectionLength = 3
                If Form1.RichTextBox1.SelectedText = " - " Then
                    If CDbl(Form1.sopra.Text) = 4 Then
                        'al limite definire la dimensione nel rtf
                        trovatoforse = Form1.RichTextBox1.Find(Chr(10), Trovato, RichTextBoxFinds.None)
                        Form1.RichTextBox1.SelectionStart = 0
                        Form1.RichTextBox1.SelectionLength = trovatoforse
                        RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
                        startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
                        Form1.RichTextBox1.SelectionStart = startspace + 1
                        Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
                    End If
                    If startspace = 0 Then
                        startspace = Trovato
                    Else
                        'porte
                        If CDbl(Form1.sopra.Text) = 3 And CDbl(Form1.sotto.Text) = 6 Then
                            trovatoforse = Trovato + 12
                            trovatoforse = Form1.RichTextBox1.Find(Chr(10), startspace, RichTextBoxFinds.None)
                            Form1.RichTextBox1.SelectionStart = 0
                            Form1.RichTextBox1.SelectionLength = trovatoforse
                            RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
                            startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
                            Form1.RichTextBox1.SelectionStart = startspace + 1
                            Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
                        End If
                        If CDbl(Form1.sopra.Text) = 5 And CDbl(Form1.sotto.Text) = 6 Then
                            trovatoforse = Trovato + 12
                            trovatoforse = Form1.RichTextBox1.Find(Chr(10), startspace, RichTextBoxFinds.None)
                            Form1.RichTextBox1.SelectionStart = 0
                            Form1.RichTextBox1.SelectionLength = trovatoforse
                            RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
                            startspace = RichTextBox1.Find(Chr(10), 0, trovatoforse, RichTextBoxFinds.Reverse)
                            Form1.RichTextBox1.SelectionStart = startspace + 1
                            Form1.RichTextBox1.SelectionLength = trovatoforse - startspace - 1
                        End If
                        List1.Items.Add((Form1.RichTextBox1.SelectedText))
                        startspace = 0
                    End If
                End If
                Form1.RichTextBox1.SelectionLength = 0
            End If
        End While
        'fine 1
        'imposta la prima scena come selezione di default
        List1.SetSelected(0, True)
        cardine = List1.SelectedIndex
        Label1.Text = "Scena n°" & cardine + 1 & " of " & List1.Items.Count
        ' Command2 calls Command1 and Command3 itself, so List1 is rebuilt again right after the
        ' load when numbering runs.
        If Form1.txt1.Text = "1" Then
            Command2.Visible = True
            Command3.Visible = True
            Command2_Click(Command2, New System.EventArgs())
        End If
        Exit Sub
err_Form5_Load: 

    End Sub
	
	''' <summary>
	''' Clamps the form to at least 2500 by 3720 twips, then lays out controls from the bottom edge.
	''' With Frame1 visible the list loses 2780 twips of the form height and the frame sits 30 twips
	''' below it; without the frame the list loses 1690. The label and buttons sit at fixed
	''' distances above the bottom.
	''' </summary>
	Private Sub Form5_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error GoTo err_Form5_Resize
		If VB6.PixelsToTwipsY(Me.Height) < 2500 Then
			Me.Height = VB6.TwipsToPixelsY(2500)
		End If
		If VB6.PixelsToTwipsX(Me.Width) < 3720 Then
			Me.Width = VB6.TwipsToPixelsX(3720)
		End If
		List1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 138)
		Frame1.Width = List1.Width
		Text4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Frame1.Width) - 80)
		
		If Frame1.Visible = True Then
			'frame
            List1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2780)
			Frame1.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(List1.Height) + 30)
			Frame1.Visible = True
		Else
			List1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1690)
		End If
		
        Label1.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1640)
        Command1.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1260)
        Command2.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1260)
        Command3.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 870)
        Sposta.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 900)
        ' Command4 is placed 40 twips below Label1's top, so it follows the label rather than the
        ' form edge.
        Command4.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Label1.Top) + 40)
        Command2.Left = VB6.TwipsToPixelsX(2040)
        Command3.Left = VB6.TwipsToPixelsX(2040)
		
		Exit Sub
err_Form5_Resize: 
	End Sub
	
	Private Sub Form5_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		On Error GoTo err_Form5_Unload
		' Resets Form1.mscene's caption to the show-window text when this window closes.
		Form1.mscene.Text = "&Mostra Finestra Scene"
        Exit Sub
err_Form5_Unload:
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        On Error GoTo err_cambansel
        Dim Cardine As Object
        ' Any selection change clears Text4, whose phrase counts belong to the previous scene, and
        ' shows the 1-based position. Example: index 2 of 10 reads "Scena n°3 di 10", and no
        ' selection reads "Scena n°0 di 0".
        Cardine = List1.SelectedIndex
        Text4.Text = ""
        Label1.Text = "Scena n°" & Cardine + 1 & " di " & List1.Items.Count
        Exit Sub
err_cambansel:
    End Sub


    Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
        ' Selects the double-clicked scene in Form1 from its heading line to just before the next
        ' heading, copies it into the local box and counts Combo2 phrases as Command4 does,
        ' writing "nessun dialogo" when none match. Unlike Command4, it counts any dash framed by
        ' spaces rather than whole-word dashes, and the target depends only on the layout.
        On Error GoTo err_List1_Click
        '0
        '1

        Dim lunghezzafinale As Integer
        Dim nextselection As Integer
        Dim nexcalcnext As Integer
        Dim linedainvertire As String
        Dim startposindainverti As Integer
        '1corpo
        Dim incremento As Integer
        Dim ricerca As Integer
        Dim iniziosel As Integer
        Dim posizionecalcolata As Integer
        Dim mystringtofind As Char
        Dim lastpunto As Integer
        Dim letta As Integer
        '1corpo3
        Dim mylastreturnpunto As Integer
        '2
        Dim obje As Object
        Dim longsceneall As Object
        Dim longspazio As Object
        Dim longelencotot As Object
        Dim longstring As Integer
        Dim inistring As Integer
        Dim I As Object
        Dim finder As String
        Dim Letto As String
        Dim contatore As Single
        Dim nomepers As String
        Dim numpers As Single
        '3
        Dim codicepersonaggio As String
        Dim puntidascrivere As String
        Dim interprete As String
        Dim I2 As Integer
        Dim valperlimite As Integer
        Dim valperforse As Integer
        Dim sommaok As Integer
        Dim doorposition As Integer
        Dim doorpositioninv As Integer
        Dim condoor As Integer
        'corpo 4
        Dim Conta As Integer
        Dim nextprecise As Single
        Dim numeroaltezze As Integer
        Dim numeroposto As Single
        Dim puntoiniziorighe As Integer
        Dim posizionefrase As Single
        Dim cercafrase As String
        Dim conteggio As Single
        Dim linguavalore As Single
        Dim posizioneletta As Single
        Dim miaesclamazione As Single
        Dim iniziometodo As Single
        Dim limitelar As Single
        Text1.Text = CStr((List1.SelectedIndex))
        '1
        nextselection = List1.SelectedIndex + 1
        If (CDbl(Form1.sopra.Text) = 4) Then
            nexcalcnext = nextselection
        End If
        If (CDbl(Form1.sopra.Text) = 3) Then
            nexcalcnext = nextselection * 2
        End If
        If (CDbl(Form1.sopra.Text) = 5) Then
            nexcalcnext = nextselection * 2
        End If
        'corpo 1
        iniziosel = 0
        incremento = 0
        Dim cardinesearch As Char
        cardinesearch = "-"
        ricerca = 1
        'corpo 2
        Dim numeroeffettivo As Integer
        ' Example: the second item in layout 3 gives nexcalcnext 4 and numeroeffettivo 3, the
        ' third framed dash, which is the first dash of the second heading; in layout 4 the second
        ' item stops at the second framed dash.
        numeroeffettivo = nexcalcnext
        If CDbl(Form1.sopra.Text) <> 4 Then
            numeroeffettivo = nexcalcnext - 1
        End If
        ' Each pass moves iniziosel two past a found dash, and only a " - " window raises the
        ' count, so dashes without spaces are skipped. If the dash is not found, ricerca is -1 and
        ' setting SelectionStart to -2 raises an error that ends the handler with a beep.
        While incremento < numeroeffettivo 'serve per stabilire il valore di inizio 
            ricerca = Form1.RichTextBox1.Find(cardinesearch, iniziosel, RichTextBoxFinds.None)
            Form1.RichTextBox1.SelectionStart = ricerca - 1
            Form1.RichTextBox1.SelectionLength = 3
            If ricerca > 0 Then iniziosel = ricerca + 2
            If Form1.RichTextBox1.SelectedText = " - " Then incremento = incremento + 1
        End While
        Form1.RichTextBox1.SelectionStart = 0
        Form1.RichTextBox1.SelectionLength = ricerca
        RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
        'inizio1
        'trova il cardine esatto
        posizionecalcolata = RichTextBox1.Find(Chr(10), 0, ricerca, RichTextBoxFinds.Reverse) + 1
        RichTextBox1.Rtf = ""
        'corpo 2
        'trova il punto teorico per la selezione (per i lenr- no)
        incremento = 0
        mylastreturnpunto = 0
        ricerca = 1
        iniziosel = 0
        Dim numairighedaf As Integer
        numairighedaf = nexcalcnext + 1
        If CDbl(Form1.sopra.Text) <> 4 Then numairighedaf = nexcalcnext + 1
        ' Counts up to nexcalcnext + 1 framed dashes, reaching the first dash of the next heading.
        ' A miss adds one and sets iniziosel to 1; the three-character selection stays on the last
        ' window, so the same pass can add one more. Example: layout 3 with five headings, last
        ' item: nexcalcnext is 10, and after the tenth dash the miss takes the count from 10 to
        ' 12.
        While mylastreturnpunto < numairighedaf
            ricerca = Form1.RichTextBox1.Find(cardinesearch, iniziosel, RichTextBoxFinds.None) '*******non lo ha trovato!
            If ricerca > -1 Then
                Form1.RichTextBox1.SelectionStart = ricerca - 1
            Else
                mylastreturnpunto = mylastreturnpunto + 1
            End If
            'questo ha solo funzione di verifica
            Form1.RichTextBox1.SelectionLength = 3
            iniziosel = ricerca + 2
            If Form1.RichTextBox1.SelectedText = " - " Then mylastreturnpunto = mylastreturnpunto + 1
        End While
        ' In layout 4 the scene ends at the line feed before the next heading's dash, found again
        ' through an RTF copy. For the last item the end is the heading start plus the heading's
        ' length plus 7, and the check below applies this whatever the search gave.
        If CDbl(Form1.sopra.Text) = 4 Then
            Form1.RichTextBox1.SelectionStart = 0
            If List1.SelectedIndex = List1.Items.Count - 1 And ricerca = -1 Then
                iniziosel = posizionecalcolata + Len(List1.SelectedItem) + 7
            Else
                Form1.RichTextBox1.SelectionLength = ricerca
                RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf 'metodo alternativo efficace
                iniziosel = RichTextBox1.Find(Chr(10), 0, ricerca, RichTextBoxFinds.Reverse)
            End If
            Form1.Activate()
            Form1.RichTextBox1.Focus()
            Dim Cardine As Integer
            Cardine = List1.SelectedIndex
            Form1.RichTextBox1.SelectionStart = posizionecalcolata
            If List1.SelectedIndex = List1.Items.Count - 1 Then iniziosel = posizionecalcolata + Len(List1.SelectedItem) + 7
            Form1.RichTextBox1.SelectionLength = iniziosel - posizionecalcolata
        Else
            Form1.RichTextBox1.SelectionStart = posizionecalcolata
            If List1.SelectedIndex = List1.Items.Count - 1 Then iniziosel = posizionecalcolata + Len(List1.SelectedItem) + 7
            ' In layouts 3 and 5 the end is seven before iniziosel, which is the next heading's
            ' first dash plus 2. Example: a dash at 300 gives iniziosel 302 and a selection ending
            ' at 295.
            Form1.RichTextBox1.SelectionLength = iniziosel - posizionecalcolata - 7
        End If
        ' When the search ran off the end, the selection is stretched to the end of the text, less
        ' its last character.
        If (mylastreturnpunto = nexcalcnext + 2) And (ricerca = -1) Then
            Form1.RichTextBox1.SelectionStart = posizionecalcolata
            Form1.RichTextBox1.SelectionLength = Len(Form1.RichTextBox1.Text) - posizionecalcolata - 1
        End If
        ' The selected scene's RTF is copied so the counts below see only this scene.
        RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
        'corpo 3

        '2
        Text4.Text = ""
        Dim vallinguadacalc As Single
        Dim numcombo As Single
        incremento = 0
        posizionefrase = 0
        Conta = 1
        numeroposto = 0
        ' Same language value as in Command4; it stays 0 when the status text names none of the
        ' three languages.
        If Form1.StatusBar2.Items(3).Text = "Americano" Then

            vallinguadacalc = VB6.TwipsToPixelsX(Val(Form1.Text3.Text)) * 57.47 * 1
        End If
        If Form1.StatusBar2.Items(3).Text = "Francese" Then

            vallinguadacalc = VB6.TwipsToPixelsX(Val(Form1.Text9.Text)) * 57.47 * 1
        End If
        If Form1.StatusBar2.Items(3).Text = "Italiano" Then

            vallinguadacalc = VB6.TwipsToPixelsX((Val(Form1.azitatxt1.Text) + 4) * 57.4) * 1
        End If

        numcombo = Form1.Combo2.Items.Count
        Do While numeroposto < numcombo
            Conta = 1
            incremento = 0
            posizionefrase = 0
            If numcombo > numeroposto Then
                Form1.Combo2.SelectedIndex = numeroposto
                numeroposto = numeroposto + 1
                cercafrase = Form1.Combo2.Text
            End If
            Do While Conta > 0
                'non compatibile con win7
                Conta = RichTextBox1.Find(cercafrase, incremento, RichTextBoxFinds.None)
                Dim laum As Integer
                laum = RichTextBox1.SelectionIndent

                If Conta <> -1 Then
                    If Int(laum) = Int(vallinguadacalc) Then
                        posizionefrase = posizionefrase + 1
                    End If
                    incremento = Conta + 1
                    miaesclamazione = 3
                Else
                    If posizionefrase > 0 Then
                        Text4.Text = Text4.Text & cercafrase & "=" & Str(posizionefrase) & "; "
                        Conta = 0
                    End If
                End If
            Loop 
            posizionefrase = 0
        Loop 
        If Text4.Text = "" Then
            Text4.Text = "nessun dialogo"
        End If
        Form1.Combo1.SelectedIndex = 0
        ' Focus returns to Form1 so the selected scene shows in its editor.
        Form1.Activate()
        Form1.RichTextBox1.Focus()
        Exit Sub

err_List1_Click:
        Beep()
    End Sub
	
	'rende possibile il cambiamento del cursore o altro durante il movimento del mouse per la vista
	Private Sub list1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles List1.MouseMove
		On Error GoTo err_list1_mousemov
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' Puts the list's caption into Form1's first status-bar panel each time the pointer moves
		' over the list.
		Form1.StatusBar2.Items(0).Text = "Intestazione scene"
		Exit Sub
err_list1_mousemov: 
	End Sub
	
	Private Sub Sposta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sposta.Click
        ' Selects the chosen scene in Form1 without copying it or counting phrases. Layout 4 uses
        ' the same line-feed boundaries as the double-click. In layouts 3 and 5 the first
        ' selection is replaced by a second pass that runs from five before the chosen heading's
        ' first dash to five before the next heading's first dash.
        On Error GoTo LAB_SBAG3
        '0
        Dim lunghezzafinale As Integer
        Dim nextselection As Integer
        Dim nexcalcnext As Integer
        Dim linedainvertire As String
        Dim startposindainverti As Integer
        '1
        Dim incremento As Integer
        Dim ricerca As Single
        Dim inizioinvers As Integer
        Dim posizionecalcolata As Integer
        Dim mystringasearch As String
        Dim lastpunto As Integer
        Dim letta As Integer
        '1
        Dim firstspace As Integer
        Dim mylastreturnpunto As Integer
        '2
        Dim obje As Object
        Dim longsceneall As Object
        Dim longspazio As Object
        Dim longelencotot As Object
        Dim longstring As Integer
        Dim inistring As Integer
        Dim I As Object
        Dim finder As String
        Dim Letto As String
        Dim contatore As Single
        Dim nomepers As String
        Dim numpers As Single
        '3
        Dim startspace As Integer
        Dim codicepersonaggio As String
        Dim stringaletta As String
        Dim puntidascrivere As String
        Dim interprete As String
        Dim I2 As Integer
        Dim valperlimite As Integer
        Dim valperforse As Integer
        Dim sommaok As Integer
        Dim doorposition As Integer
        Dim doorpositioninv As Integer
        Dim condoor As Integer

        Text1.Text = CStr((List1.SelectedIndex))

        '1
        'corpo 2
        '1
        nextselection = List1.SelectedIndex + 1
        If (CDbl(Form1.sopra.Text) = 4) Then
            nexcalcnext = nextselection
        End If
        If (CDbl(Form1.sopra.Text) = 3) Then
            nexcalcnext = nextselection * 2
        End If
        If (CDbl(Form1.sopra.Text) = 5) Then
            nexcalcnext = nextselection * 2
        End If
        'corpo 1
        inizioinvers = 0
        incremento = 0
        Dim cardinesearch As String
        cardinesearch = "-"
        'rivede la ricerca in senso opposto per poi cambiare scena
        ricerca = 1
        'corpo 2
        Dim numeroeffettivo As Integer
        numeroeffettivo = nexcalcnext
        If CDbl(Form1.sopra.Text) <> 4 Then
            numeroeffettivo = nexcalcnext - 1
        End If
        ' Unlike the double-click loop, inizioinvers moves on even after a miss, so ricerca -1
        ' leaves it at 1; the SelectionStart of -2 set just before then raises an error that ends
        ' the handler.
        While incremento < numeroeffettivo  'serve per stabilire
            ricerca = Form1.RichTextBox1.Find(cardinesearch, inizioinvers, RichTextBoxFinds.None)
            Form1.RichTextBox1.SelectionStart = ricerca - 1
            Form1.RichTextBox1.SelectionLength = 3
            inizioinvers = ricerca + 2
            If Form1.RichTextBox1.SelectedText = " - " Then incremento = incremento + 1
        End While
        Form1.RichTextBox1.SelectionStart = 0
        Form1.RichTextBox1.SelectionLength = ricerca
        RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
        'inizio1
        'trova il cardine esatto
        startspace = RichTextBox1.Find(Chr(10), 0, ricerca, RichTextBoxFinds.Reverse) + 1
        RichTextBox1.Rtf = ""
        'corpo 2
        'trova il punto teorico per la selezione (per i lenr- no)
        incremento = 0
        mylastreturnpunto = 0
        ricerca = 1
        inizioinvers = 0
        Dim numairighedaf As Integer
        numairighedaf = nexcalcnext + 1
        If CDbl(Form1.sopra.Text) <> 4 Then numairighedaf = nexcalcnext + 1
        While mylastreturnpunto < numairighedaf
            ricerca = Form1.RichTextBox1.Find(cardinesearch, inizioinvers, RichTextBoxFinds.None) '*******non lo ha trovato!
            If ricerca > -1 Then
                Form1.RichTextBox1.SelectionStart = ricerca - 1
            Else
                mylastreturnpunto = mylastreturnpunto + 1
            End If
            Form1.RichTextBox1.SelectionLength = 3
            inizioinvers = ricerca + 2
            If Form1.RichTextBox1.SelectedText = " - " Then mylastreturnpunto = mylastreturnpunto + 1
        End While
        If CDbl(Form1.sopra.Text) = 4 Then
            Form1.RichTextBox1.SelectionStart = 0
            If List1.SelectedIndex = List1.Items.Count - 1 And ricerca = -1 Then
                inizioinvers = startspace + Len(List1.SelectedItem) + 7
            Else
                'nel caso di ultima riga
                Form1.RichTextBox1.SelectionLength = ricerca
                RichTextBox1.Rtf = Form1.RichTextBox1.SelectedRtf
                inizioinvers = RichTextBox1.Find(Chr(10), 0, ricerca, RichTextBoxFinds.Reverse)
            End If
            Form1.Activate()
            Form1.RichTextBox1.Focus()
            Dim Cardine As Single
            Cardine = List1.SelectedIndex
            Form1.RichTextBox1.SelectionStart = startspace
            If List1.SelectedIndex = List1.Items.Count - 1 Then inizioinvers = startspace + Len(List1.SelectedItem) + 7
            Form1.RichTextBox1.SelectionLength = inizioinvers - startspace
        Else
            Form1.Activate()
            Form1.RichTextBox1.Focus()
            If List1.SelectedIndex = List1.Items.Count - 1 Then inizioinvers = startspace + Len(List1.SelectedItem) + 7
            ' In layouts 3 and 5 this selection is replaced by the block below, which recomputes
            ' both ends.
            Form1.RichTextBox1.Select(startspace, inizioinvers - startspace - 7)
        End If
        If CDbl(Form1.sopra.Text) <> 4 Then
            Form1.RichTextBox1.Focus()
            inizioinvers = 0
            mylastreturnpunto = 0
            mystringasearch = "-"
            ricerca = 1
            'ripeto tutto ma senza il messaggio per ricercare la prima frase
            'per inserire in lista
            'inizio1
            While mylastreturnpunto < nexcalcnext - 1
                ricerca = Form1.RichTextBox1.Find(mystringasearch, inizioinvers, RichTextBoxFinds.None)
                Form1.RichTextBox1.SelectionStart = ricerca - 1
                Form1.RichTextBox1.SelectionLength = 3
                inizioinvers = ricerca + 2
                If Form1.RichTextBox1.SelectedText = " - " Then mylastreturnpunto = mylastreturnpunto + 1
            End While
            startspace = inizioinvers - 7
            'fine 1
            'inizio corpo2
            mylastreturnpunto = 0
            inizioinvers = 0
            ricerca = 1
            'trova il punto teorico per la selezione (per i lenr- no)
            While mylastreturnpunto < nexcalcnext + 1
                'inizio corpo3
                ricerca = Form1.RichTextBox1.Find(mystringasearch, inizioinvers, RichTextBoxFinds.None)
                If ricerca > -1 Then
                    Form1.RichTextBox1.SelectionStart = ricerca - 1
                Else
                    mylastreturnpunto = mylastreturnpunto + 1
                End If
                Form1.RichTextBox1.SelectionLength = 3
                ' Here a miss leaves inizioinvers at the last dash plus 2. Because the window
                ' stays on that last separator, the count can rise by two, reaching the
                ' nexcalcnext + 2 tested below.
                If ricerca > 0 Then inizioinvers = ricerca + 2
                If Form1.RichTextBox1.SelectedText = " - " Then mylastreturnpunto = mylastreturnpunto + 1
            End While
            Form1.Activate()
            Form1.RichTextBox1.Focus()
            'fine
            Form1.RichTextBox1.SelectionStart = startspace
            ' Example: first dashes at 120 for the chosen heading and 340 for the next give a
            ' selection from 115 with length 342 - 115 - 7 = 220, ending at 335.
            Form1.RichTextBox1.SelectionLength = inizioinvers - startspace - 7
        End If
        ' When the search ran off the end, the selection is stretched to the end of the text, less
        ' its last character.
        If mylastreturnpunto = nexcalcnext + 2 And ricerca = -1 Then
            Form1.RichTextBox1.SelectionStart = startspace
            Form1.RichTextBox1.SelectionLength = Len(Form1.RichTextBox1.Text) - startspace - 1
        End If
        Form1.RichTextBox1.Focus()
        Exit Sub
LAB_SBAG3:
    End Sub
End Class
