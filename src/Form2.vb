' Settings dialog for the script editor in Form1. On load it copies Form1's sixteen numeric
' fields, slider value, scene-heading format and word lists into its own controls, and the OK
' button copies them back before closing. List1 picks one of four lists, which the InputBox
' prompts name as place, setting, time and character (indexes 0 to 3). List2 shows that list's
' entries, and for characters List3 holds a colour tag at the same index. Row edits go through the
' shared index s, set when a List2 row is picked. The numeric fields can also be reset to
' defaults, or saved to and read from an RTF file as one Þ-separated record.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class Form2
	Inherits System.Windows.Forms.Form
	Dim inscombo As Short
	
	''' <summary>
	''' Index of the List2 row last picked, set by List2_SelectedIndexChanged and reset to -1 when
	''' List1 refills the list. Delete, rename and the colour pictures all act on this row, and for
	''' characters it indexes List3 as well.
	''' </summary>
	Dim s As Short
	Dim sd As Short
	Dim foundpos As Short
	''' <summary>
	''' Set to fixed starting values on load. Later numrosso takes the row index s when Picture1uno
	''' is clicked, and numblu when Picture2 is clicked.
	''' </summary>
	Dim numrosso As Short
	Dim numblu As Short
	Dim conttxt As Short
	
	''' <summary>
	''' OK button: copies the slider, the list shown in List1, the heading format and the sixteen
	''' fields back to Form1, then closes. Because errHandler also resets Combo1 and closes, an
	''' error at any step skips the remaining copies but still closes the form.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		On Error GoTo errHandler
		
		Form1.Text5.Text = slider1.Value
		Dim i As Object
		i = 0
		' Combo1 is replaced only when List2 has entries, so an empty place list leaves Form1's
		' entries as they were, while the other categories are cleared even when empty. Only the
		' category shown in List1 is written; Form1 keeps its contents for the other three.
		If List2.Items.Count > 0 AndAlso List1.SelectedIndex = 0 Then
			Form1.Combo1.Items.Clear()
			' Count minus i stays positive while rows remain, so the loop copies rows 0 to Count-1
			' in order; with three rows, i runs 0, 1, 2 and stops at 3.
			While List2.Items.Count - i > 0
				Form1.Combo1.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
		End If
		i = 0
		If List1.SelectedIndex = 1 Then
			Form1.combo3.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.combo3.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
			' Index 0 is set only if List2 refilled the combo, so an empty list does not skip the
			' rest of the copy.
			If List2.Items.Count > 0 Then Form1.combo3.SelectedIndex = 0
		End If
		i = 0
		If List1.SelectedIndex = 2 Then
			Form1.Combo4.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.Combo4.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
		End If
		i = 0
		If List1.SelectedIndex = 3 Then
			Form1.Combo2.Items.Clear()
			' For characters, Form1.List1 gets the names and Form1.List2 the colour tags, row for
			' row, so both stay index-aligned with Combo2.
			Form1.List1.Items.Clear()
			Form1.List2.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.Combo2.Items.Add(GetItemString(List2, i))
				Form1.List1.Items.Add(GetItemString(List2, i))
				' Reads List3 at the same index as List2, which relies on Command5_Click and
				' Command3_Click adding and removing rows in both lists together.
				Form1.List2.Items.Add(GetItemString(List3, i))
				i = i + 1
			End While
			If List2.Items.Count > 0 Then Form1.Combo2.SelectedIndex = 0
		End If
		' The chosen option's number, 3, 4 or 5, goes to Form1.sopra, which Form2_Load reads back
		' to re-check the same option. Form5's caption shows the heading order that matches the
		' number.
		If Option4.Checked = True Then
			Form1.sopra.Text = 4
			Form5.Text = "Elenco Scene (LUOGO AMBIENTE - TEMPO)"
		End If
		If Option3.Checked = True Then
			Form1.sopra.Text = 3
			Form5.Text = "Elenco Scene (LUOGO - AMBIENTE - TEMPO)"
		End If
		If Option5.Checked = True Then
			Form1.sopra.Text = 5
			Form5.Text = "Elenco Scene (AMBIENTE - LUOGO - TEMPO)"
		End If
		' The mapping is not one to one: Text4 to Text6 go to Form1.Text17 to Text19, and Text8
		' goes to Form1.Text20. Form2_Load reads the same pairs in reverse, so both places must
		' change together.
		Form1.Text1.Text = Text1.Text
		Form1.Text2.Text = Text2.Text
		Form1.Text3.Text = Text3.Text
		Form1.Text17.Text = Text4.Text
		Form1.Text18.Text = Text5.Text
		Form1.Text19.Text = Text6.Text
		Form1.Text7.Text = Text7.Text
		Form1.Text20.Text = Text8.Text
		Form1.Text9.Text = Text9.Text
		Form1.Text10.Text = Text10.Text
		Form1.Text11.Text = Text11.Text
		Form1.Text12.Text = Text12.Text
		Form1.Text13.Text = Text13.Text
		Form1.Text14.Text = Text14.Text
		Form1.Text15.Text = Text15.Text
		Form1.Text16.Text = Text16.Text
		Form1.Combo1.SelectedIndex = 0
		Close()
errHandler: 
		Form1.Combo1.SelectedIndex = 0
		Close()
	End Sub
	
	''' <summary>
	''' Cancel button: closes without copying anything back, after moving Combo1 to its second
	''' entry. If Combo1 has fewer than two entries, the error jump still closes the form.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		On Error GoTo lbl
		
		Form1.Combo1.SelectedIndex = 1
		Close()
lbl: 
		Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		
		On Error GoTo lbl
		' s is the row last selected in List2 and indexes List2 and List3 alike. It is kept in sd,
		' as removing the selected row runs List2_SelectedIndexChanged, which resets s. For the
		' first three categories List3 is empty, so its RemoveAt raises. Because List2's removal
		' runs first, it still takes effect.
		If s >= 0 Then
			sd = s
			List2.Items.RemoveAt(sd)
			List3.Items.RemoveAt(sd)
		End If
		Exit Sub
lbl: 
		
	End Sub
	
	''' <summary>
	''' Adds an upper-cased entry to the list shown in List1. An empty answer, which InputBox also
	''' returns on Cancel, adds nothing.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		On Error GoTo lbl
		
		Dim prompt As String
		Dim pointer As String
		If List1.SelectedIndex = 0 Then
			prompt = "Inserisci l'indicazione del LUOGO dell'azione" 'Imposta messaggio.
			pointer = InputBox(prompt) 'Visualizza la finestra di dialogo per l'input.
			If pointer <> "" Then
				List2.Items.Add(UCase(pointer))
			End If
		End If
		If List1.SelectedIndex = 1 Then
			prompt = "Inserisci l'indicazione dell'AMBIENTE dell'azione" 'Imposta messaggio.
			pointer = InputBox(prompt) 'Visualizza la finestra di dialogo per l'input.
			If pointer <> "" Then
				List2.Items.Add(UCase(pointer))
			End If
		End If
		If List1.SelectedIndex = 2 Then
			prompt = "Inserisci l'indicazione di TEMPO" 'Imposta messaggio.
			pointer = InputBox(prompt) 'Visualizza la finestra di dialogo per l'input.
			If pointer <> "" Then
				List2.Items.Add(UCase(pointer))
			End If
		End If
		If List1.SelectedIndex = 3 Then
			prompt = "Inserisci il nome del PERSONAGGIO" 'Imposta messaggio.
			pointer = InputBox(prompt) 'Visualizza la finestra di dialogo per l'input.
			If pointer <> "" Then
				' A character name is appended to both List2 and List3, so the rows stay aligned
				' and the new character's colour tag is its own name. For example, entering mario
				' stores MARIO in both lists, and List2_SelectedIndexChanged then shows it like
				' the nero tag.
				List2.Items.Insert(List2.Items.Count, UCase(pointer))
				List3.Items.Insert(List3.Items.Count, UCase(pointer))
			End If
		End If
		Exit Sub
lbl: 
		
	End Sub
	
	''' <summary>
	''' Fills the sixteen fields with fixed default values; nothing reaches Form1 until OK is
	''' pressed.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		On Error GoTo lbl
		
		Text1.Text = 0
		Text2.Text = 0
		Text3.Text = 52
		Text4.Text = 7
		Text5.Text = 40
		Text6.Text = 42
		Text7.Text = 25
		Text8.Text = 30
		Text9.Text = 75
		Text10.Text = 0
		Text11.Text = 0
		Text12.Text = 0
		Text13.Text = 99
		Text14.Text = 0
		Text15.Text = 99
		Text16.Text = 0
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Reads the first record of an RTF file picked by the user into the sixteen fields, in the
	''' order Command8_Click writes them. Fields are filled one at a time, so an error partway
	''' through leaves the earlier ones updated and the rest as they were.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		
		On Error GoTo lbl
		
		' Both names are cleared first, so a cancelled open dialog leaves FileName empty; LoadFile
		' then fails and the handler leaves before any field changes.
		Form1.CommonDialog1Open.FileName = ""
		Form1.CommonDialog1Save.FileName = ""
		Form1.CommonDialog1Open.ShowReadOnly = False
		Form1.CommonDialog1Open.Filter = "Jfilm-margini|*.rtf"
		Form1.CommonDialog1Save.Filter = "Jfilm-margini|*.rtf"
		Form1.CommonDialog1Open.ShowDialog()
		' Gives the save dialog the same name, so a later save in Command8_Click starts on the
		' file just opened.
		Form1.CommonDialog1Save.FileName = Form1.CommonDialog1Open.FileName
		RichTextBox2.LoadFile(Form1.CommonDialog1Open.FileName, System.Windows.Forms.RichTextBoxStreamType.RichText)
		conttxt = 0
		Dim pos As Integer = 0
		' Each value lies between two consecutive Þ markers, with pos on the one before it and
		' lastpos on the one after. In a record that starts with a line feed and margini1, the
		' first marker is at 9; if the next is at 11, Select(10, 1) takes the single character at
		' 10 as Text1.
		pos = RichTextBox2.Find("Þ", pos, System.Windows.Forms.RichTextBoxFinds.None)
		Dim lastpos As Integer = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text1.Text = RichTextBox2.SelectedText
		' Searching again from pos + 1 lands on the previous lastpos, so the closing marker of one
		' value becomes the opening marker of the next.
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text2.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text3.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text4.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text5.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text6.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text7.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text8.Text = RichTextBox2.SelectedText
		' From here the order runs Text15, Text16, Text11, Text12, Text9, Text10, Text13, Text14.
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text15.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text16.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text11.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text12.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text9.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text10.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text13.Text = RichTextBox2.SelectedText
		pos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		lastpos = RichTextBox2.Find("Þ", pos + 1, System.Windows.Forms.RichTextBoxFinds.None)
		RichTextBox2.Select(pos + 1, lastpos - (pos + 1))
		Text14.Text = RichTextBox2.SelectedText
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Builds a record from the sixteen fields inside the hidden RichTextBox2 and writes the whole
	''' box to an RTF file chosen by the user.
	''' </summary>
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		On Error GoTo lbl
		RichTextBox2.SelectionStart = 0
		' The record goes in ahead of any loaded one, as Command7_Click reads only the first.
		' Record layout: a line feed, the tag "margini1", then sixteen values, each followed by Þ.
		' Changing the order here requires the same change in Command7_Click.
		RichTextBox2.SelectedText = vbLf & "margini1" & "Þ" & Text1.Text & "Þ" & Text2.Text & "Þ" & Text3.Text & "Þ" & Text4.Text & "Þ" & Text5.Text & "Þ" & Text6.Text & "Þ" & Text7.Text & "Þ" & Text8.Text & "Þ" & Text15.Text & "Þ" & Text16.Text & "Þ" & Text11.Text & "Þ" & Text12.Text & "Þ" & Text9.Text & "Þ" & Text10.Text & "Þ" & Text13.Text & "Þ" & Text14.Text & "Þ"
		Form1.CommonDialog1Open.Filter = "Jfilm-margini|*.rtf"
		Form1.CommonDialog1Save.Filter = "Jfilm-margini|*.rtf"
		' Cancel writes nothing, as the dialog may still hold the name of the script.
		If Form1.CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
		' Copying the name back keeps both dialogs on the same file. SaveFile with only a path
		' writes rich text, which is what Command7_Click's LoadFile reads.
		Form1.CommonDialog1Open.FileName = Form1.CommonDialog1Save.FileName
		RichTextBox2.SaveFile(Form1.CommonDialog1Open.FileName)
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Copies Form1's current settings into this form and opens on the first tab with the place
	''' list. Any error jumps to lbl and skips the rest of the setup; a non-numeric Form1.Text5, for
	''' instance, stops at the slider line and leaves the frames, options and list unset.
	''' </summary>
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Single
		On Error GoTo lbl
		
		
		Label16.Text = "Scegli il formato dell'intestazione della scena da te utilizzato nella sceneggiatura." & vbCr & "     Nella maggior parte dei casi si scrive il luogo (INT. o EST.), poi trattino (-), poi l'indicazione dell'ambiente, ancora trattino e quindi l'indicazione di tempo (GIORNO o NOTTE).   Alcuni seguono un'altro formato che omette il trattino dopo INT/EST (come nel secondo caso), oppure inserendo prima l'ambiente, poi il trattino, e poi luogo e tempo (terzo caso)." & vbCr & "     Attenzione. Per un buon funzionamento della finestra scene è importante scegliere qui il formato che si adotta e scrivere correttamente, con i giusti spazi e trattini, l'intestazione delle scene."
		' RichTextBox2 only serves as a buffer for Command7_Click and Command8_Click. The editor
		' stays locked until Button1 unlocks it.
		RichTextBox2.Visible = False
		Button2.Enabled = False
		RichTextBox1.Enabled = False
		RichTextBox1.Text = ""
		Text1.Text = Form1.Text1.Text
		Text2.Text = Form1.Text2.Text
		Text3.Text = Form1.Text3.Text
		Text4.Text = Form1.Text17.Text
		Text5.Text = Form1.Text18.Text
		Text6.Text = Form1.Text19.Text
		Text7.Text = Form1.Text7.Text
		Text8.Text = Form1.Text20.Text
		Text9.Text = Form1.Text9.Text
		Text10.Text = Form1.Text10.Text
		Text11.Text = Form1.Text11.Text
		Text12.Text = Form1.Text12.Text
		Text13.Text = Form1.Text13.Text
		Text14.Text = Form1.Text14.Text
		Text15.Text = Form1.Text15.Text
		Text16.Text = Form1.Text16.Text
		Picture1uno.Visible = False
		Picture2.Visible = False
		Picture3.Visible = False
		Picture4.Visible = False
		Picture5.Visible = False
		Picture6.Visible = False
		' Str puts a leading space before a positive number, so a value of 12 shows as " 12";
		' slider1_Scroll_1 formats the label the same way.
		slider1.Value = CInt(Form1.Text5.Text)
		Label19.Text = Str(slider1.Value)
		Frame3.Visible = True
		Frame8.Visible = False
		Frame1.Visible = False
		Frame10.Visible = False
		Frame2.Visible = False
		Frame6.Visible = False
		Command6.Visible = False
		Form1.Combo1.SelectedIndex = 0
		' sopra holds 3, 4 or 5 as written by Command1_Click; any other value leaves the three
		' options as they were.
		If CDbl(Form1.sopra.Text) = 4 Then
			Option4.Checked = True
		End If
		If CDbl(Form1.sopra.Text) = 3 Then
			Option3.Checked = True
		End If
		If CDbl(Form1.sopra.Text) = 5 Then
			Option5.Checked = True
		End If
		numrosso = 29
		numblu = 31
		' Moving List1 from no selection to index 0 raises List1_SelectedIndexChanged, which
		' already fills List2 from Combo1. The Clear below keeps the refill that follows from
		' doubling the entries.
		List1.SelectedIndex = 0
		List3.Items.Clear()
		' The caption shows the editor's font name at load; Command4_Click does not update it.
		Command4.Text = Form1.RichTextBox1.Font.Name
		
		List2.Enabled = True
		List2.Items.Clear()
		If List1.SelectedIndex = 0 Then
			RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'nero
			Picture1uno.Visible = False
			Picture2.Visible = False
			Picture3.Visible = False
			Picture4.Visible = False
			Picture5.Visible = False
			Frame9.Visible = False
			Picture6.Visible = False
			Form1.Combo1.SelectedIndex = 0
			i = 0
			' Walks Combo1 by stepping its SelectedIndex and reading Text, holding the index at
			' the last entry. With entries A, B, C, it adds A, B, C and leaves Combo1 on C.
			While Form1.Combo1.Items.Count - i > 0
				List2.Items.Add(Form1.Combo1.Text)
				If Form1.Combo1.SelectedIndex < (Form1.Combo1.Items.Count - 1) Then
					Form1.Combo1.SelectedIndex = Form1.Combo1.SelectedIndex + 1
				End If
				i = i + 1
			End While
		End If
		
		Exit Sub
lbl: 
		
	End Sub
	
	''' <summary>
	''' Refills List2, and List3 for characters, from the Form1 list that List1 now names. The
	''' colour pictures and Frame9 are shown only for characters. Button1 is disabled because no row
	''' is selected after the refill.
	''' </summary>
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		Dim t As Integer
		Dim o As Integer
		Dim k As Integer
		Dim i2 As Integer
		On Error GoTo lbl
		List2.Enabled = True
		Button1.Enabled = False
		List2.Items.Clear()
		List3.Items.Clear()
		' The selected-row index is reset because List2 is refilled from scratch with no row
		' selected.
		s = -1
		t = 0
		o = 0
		k = 0
		i2 = 0
		RichTextBox1.Text = ""
		If List1.SelectedIndex = 0 Then
			RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'nero
			Picture1uno.Visible = False
			Picture2.Visible = False
			Picture3.Visible = False
			Picture4.Visible = False
			Picture5.Visible = False
			Frame9.Visible = False
			Picture6.Visible = False
			Form1.Combo1.SelectedIndex = 0
			While Form1.Combo1.Items.Count - k > 0
				List2.Items.Add(Form1.Combo1.Text)
				If Form1.Combo1.SelectedIndex < (Form1.Combo1.Items.Count - 1) Then
					Form1.Combo1.SelectedIndex = Form1.Combo1.SelectedIndex + 1
				End If
				k = k + 1
			End While
		End If
		
		If List1.SelectedIndex = 1 Then
			RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'nero
			Picture1uno.Visible = False
			Picture2.Visible = False
			Picture3.Visible = False
			Picture4.Visible = False
			Picture5.Visible = False
			Picture6.Visible = False
			Frame9.Visible = False
			Form1.combo3.SelectedIndex = 0
			While Form1.combo3.Items.Count - t > 0
				List2.Items.Add(Form1.combo3.Text)
				If Form1.combo3.SelectedIndex < (Form1.combo3.Items.Count - 1) Then
					Form1.combo3.SelectedIndex = Form1.combo3.SelectedIndex + 1
				End If
				t = t + 1
			End While
		End If
		
		If List1.SelectedIndex = 2 Then
			RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'nero
			Picture1uno.Visible = False
			Picture2.Visible = False
			Picture3.Visible = False
			Picture4.Visible = False
			Picture5.Visible = False
			Picture6.Visible = False
			Frame9.Visible = False
			List2.Items.Clear()
			Form1.Combo4.SelectedIndex = 0
			While Form1.Combo4.Items.Count - o > 0
				List2.Items.Add(Form1.Combo4.Text)
				If Form1.Combo4.SelectedIndex < (Form1.Combo4.Items.Count - 1) Then
					Form1.Combo4.SelectedIndex = Form1.Combo4.SelectedIndex + 1
				End If
				o = o + 1
			End While
		End If
		' List3 row i holds the colour tag of List2 row i, both read by index from Form1. Stepping
		' Combo2's SelectedIndex does not affect what is read; it only leaves Combo2 on its last
		' entry.
		If List1.SelectedIndex = 3 Then
			Picture1uno.Visible = True
			Picture3.Visible = True
			Picture2.Visible = True
			Picture4.Visible = True
			Picture5.Visible = True
			Picture6.Visible = True
			Frame9.Visible = True
			Form1.Combo2.SelectedIndex = 0
			While Form1.Combo2.Items.Count - i2 > 0
				List2.Items.Insert(i2, GetItemString(Form1.Combo2, i2))
				List3.Items.Insert(i2, GetItemString(Form1.List2, i2))
				If Form1.Combo2.SelectedIndex < (Form1.Combo2.Items.Count - 1) Then
					Form1.Combo2.SelectedIndex = Form1.Combo2.SelectedIndex + 1
				End If
				i2 = i2 + 1
			End While
		End If
		Exit Sub
lbl: 
		
	End Sub
	
	
	''' <summary>
	''' Records the picked row in s and shows its text in the editor; for characters it also colours
	''' the whole text by the row's tag in List3. When the selection is cleared, s becomes -1 and
	''' reading that row raises, so the handler leaves through lbl with the editor text unchanged.
	''' </summary>
	Private Sub List2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2.SelectedIndexChanged
		On Error GoTo lbl
		s = List2.SelectedIndex
		Button1.Enabled = True
		RichTextBox1.Text = GetItemString(List2, s)
		If List1.SelectedIndex = 3 Then
			' The tags tested here are the six the Picture click handlers store, and an unknown
			' tag applies no colour. Each branch selects all the text, colours it, then moves the
			' caret to the end with nothing selected.
			If GetItemString(List3, s) = "arancio" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(33023)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			If GetItemString(List3, s) = "oro" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(49344)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			If GetItemString(List3, s) = "verde" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(49152)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			If GetItemString(List3, s) = "blu" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(12582912)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			If GetItemString(List3, s) = "rosso" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(255)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			If GetItemString(List3, s) = "nero" Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
			' A tag equal to the name is what Command5_Click stores for a new character with no
			' colour chosen; such a row gets the same colour as nero.
			If GetItemString(List3, s) = GetItemString(List2, s) Then
				RichTextBox1.SelectionStart = 0
				RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007)
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
			End If
		End If
		
		Exit Sub
lbl: 
		
	End Sub
	
	''' <summary>
	''' When the sender turns on, the other two options are cleared so only one heading format stays
	''' checked. A call for a sender that is being unchecked changes nothing.
	''' </summary>
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error GoTo lbl
		If eventSender.Checked Then
			If Option3.Checked = True Then
				Option4.Checked = False
				Option5.Checked = False
			End If
		End If
		Exit Sub
lbl: 
	End Sub
	
	Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error GoTo lbl
		If eventSender.Checked Then
			If Option4.Checked = True Then
				Option3.Checked = False
				Option5.Checked = False
			End If
		End If
		Exit Sub
lbl: 
	End Sub
	
	Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error GoTo lbl
		If eventSender.Checked Then
			If Option5.Checked = True Then
				Option3.Checked = False
				Option4.Checked = False
			End If
		End If
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Shows the frame for the chosen tab and hides the others, with SelectedItem.Index counting
	''' from 1. The buttons Command6 to Command8 are visible only on tab 4.
	''' </summary>
	Private Sub TabStrip2_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabStrip2.ClickEvent
		On Error GoTo lbl
		If TabStrip2.SelectedItem.Index = 1 Then
			Frame1.Visible = False
			Frame3.Visible = True
			Frame2.Visible = False
			Frame6.Visible = False
			Frame8.Visible = False
			Frame10.Visible = False
			Command6.Visible = False
			Command7.Visible = False
			Command8.Visible = False
		End If
		
		If TabStrip2.SelectedItem.Index = 2 Then
			Frame3.Visible = False
			Frame1.Visible = True
			Frame2.Visible = False
			Frame1.Left = 24
			Frame6.Visible = False
			Frame10.Visible = False
			Frame8.Visible = False
			Command6.Visible = False
			Command7.Visible = False
			Command8.Visible = False
		End If
		
		
		If TabStrip2.SelectedItem.Index = 3 Then
			Frame1.Left = 440
			Frame3.Visible = False
			Frame1.Visible = False
			Frame8.Visible = False
			Frame2.Visible = True
			Frame10.Visible = False
			Frame6.Visible = False
			Command6.Visible = False
			Command7.Visible = False
			Command8.Visible = False
			Frame2.Visible = True
		End If
		
		If TabStrip2.SelectedItem.Index = 4 Then
			Frame3.Visible = False
			Frame1.Visible = False
			Frame2.Visible = False
			Frame6.Visible = True
			Frame8.Visible = True
			Command6.Visible = True
			Frame10.Visible = True
			Command7.Visible = True
			Command8.Visible = True
		End If
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Unlocks the editor and the save button for row s; the edit reaches List2 only through
	''' Button2_Click.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		On Error GoTo lbl
		Dim index As Integer = List2.SelectedIndex
		Button2.Enabled = True
		RichTextBox1.Enabled = True
lbl: 
	End Sub
	
	''' <summary>
	''' Writes the editor text, upper-cased, into row s of List2 and locks the editor again. List3
	''' is not touched, so a character whose tag was its old name keeps that old name as its tag.
	''' </summary>
	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		On Error GoTo lbl
		SetItemString(List2, s, UCase(RichTextBox1.Text))
		Button2.Enabled = False
		RichTextBox1.Enabled = False
lbl: 
	End Sub
	
	
	''' <summary>
	''' Tags row s in List3 with blu and colours the editor text to match. Command1_Click later
	''' copies the tag to Form1.List2. The pictures are visible only for characters, the only case
	''' in which List3 has a row for each name.
	''' </summary>
	Private Sub Picture2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture2.Click
		On Error GoTo lbl
		numblu = s
		SetItemString(List3, s, "blu")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(12582912)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	''' <summary>
	''' Same steps as Picture2_Click_1 with the nero tag, without touching numblu or numrosso.
	''' </summary>
	Private Sub Picture3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture3.Click
		On Error GoTo lbl
		SetItemString(List3, s, "nero")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	''' <summary>
	''' Like Picture2_Click_1, but records the row in numrosso and stores the rosso tag.
	''' </summary>
	Private Sub Picture1uno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1uno.Click
		On Error GoTo lbl
		numrosso = s
		SetItemString(List3, s, "rosso")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(255)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	''' <summary>
	''' Stores the oro tag for row s and colours the editor text to match.
	''' </summary>
	Private Sub Picture5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture5.Click
		On Error GoTo lbl
		SetItemString(List3, s, "oro")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(49344)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	''' <summary>
	''' Stores the arancio tag for row s and colours the editor text to match.
	''' </summary>
	Private Sub Picture6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture6.Click
		On Error GoTo lbl
		SetItemString(List3, s, "arancio")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(33023)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	''' <summary>
	''' Stores the verde tag for row s and colours the editor text to match.
	''' </summary>
	Private Sub Picture4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture4.Click
		On Error GoTo lbl
		SetItemString(List3, s, "verde")
		RichTextBox1.SelectionStart = 0
		RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
		RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(49152)
		RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
lbl: 
	End Sub
	
	Private Sub RichTextBox1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
		On Error GoTo lbl
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
		End If
		Exit Sub
lbl: 
	End Sub
	
	''' <summary>
	''' Apply button: writes the slider and the list shown in List1 to Form1 as Command1_Click does.
	''' It leaves the form open and does not copy the sixteen fields or the heading format.
	''' </summary>
	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
		On Error GoTo lbl
		
		Form1.Text5.Text = slider1.Value
		Dim i As Integer = 0
		If List2.Items.Count > 0 AndAlso List1.SelectedIndex = 0 Then
			Form1.Combo1.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.Combo1.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
		End If
		i = 0
		If List1.SelectedIndex = 1 Then
			Form1.combo3.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.combo3.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
			' Unlike Command1_Click, index 0 is set without checking the count, so an empty list
			' raises here and the handler ends the call.
			Form1.combo3.SelectedIndex = 0
		End If
		i = 0
		If List1.SelectedIndex = 2 Then
			Form1.Combo4.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.Combo4.Items.Add(GetItemString(List2, i))
				i = i + 1
			End While
		End If
		i = 0
		If List1.SelectedIndex = 3 Then
			
			Form1.Combo2.Items.Clear()
			Form1.List1.Items.Clear()
			Form1.List2.Items.Clear()
			While List2.Items.Count - i > 0
				Form1.Combo2.Items.Add(GetItemString(List2, i))
				Form1.List1.Items.Add(GetItemString(List2, i))
				Form1.List2.Items.Add(GetItemString(List3, i))
				
				i = i + 1
			End While
			Form1.Combo2.SelectedIndex = 0
		End If
		
lbl: 
		
	End Sub
	
	''' <summary>
	''' Keeps Label19 in step with the slider while it moves. The value reaches Form1.Text5 only
	''' through Command1_Click or Button3_Click.
	''' </summary>
	Private Sub slider1_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slider1.Scroll
		On Error GoTo lbl
		Label19.Text = Str(slider1.Value)
lbl: 
	End Sub
	
	Private Sub Command4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
		On Error GoTo lbl
		' The font picked is applied to Form1's editor immediately, not on OK, so the settings'
		' Cancel does not undo it; the font dialog's Cancel keeps the editor's font.
		If Form1.commonDialog1font.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Form1.RichTextBox1.Font = Form1.commonDialog1font.Font
lbl: 
	End Sub
	
End Class
