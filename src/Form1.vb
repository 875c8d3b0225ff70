' Handles the menu and control events of the main editing form. It formats the current paragraph
' or selection of RichTextBox1 for different kinds of script element, resets the editor to one
' layout, arranges the window layout, shows, hides and loads a side notepad, drives the four
' header combo boxes and exports RTF. Paragraph handlers read margins from text boxes with Val, so
' blank or non-numeric text gives 0. They scale that number by 57.4 to twips and convert it to
' pixels with the VB6 compatibility helpers. Each handler jumps to an ErrorHandler label at its
' end on any error; only the export handler reports the error, and the others silently stop.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Always strips bold, underline and italic from the selection first. The reset only runs when
	''' status panel 4 shows the given title, and each of its branches is driven by the user's
	''' answer.
	''' </summary>
	Public Sub a_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a.Click
		On Error GoTo ErrorHandler
		' Bold, underline and italic are removed from the selection.
		RichTextBox1.SelectionFont = VB6.FontChangeBold(RichTextBox1.SelectionFont, False)
		RichTextBox1.SelectionFont = VB6.FontChangeUnderline(RichTextBox1.SelectionFont, False)
		RichTextBox1.SelectionFont = VB6.FontChangeItalic(RichTextBox1.SelectionFont, False)
		Dim msg As String
		If StatusBar2.Items.Item(4).Text = "Jfilm 3" Then
			' MsgBox returns a MsgBoxResult, which Option Strict Off lets this code store in a
			' String and later compare back against the enum values.
			msg = MsgBox("Vuoi salvare la sceneggiatura prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel, "")
			If msg = MsgBoxResult.Yes Then
				' The save handler is called directly and must set salvato; if the save did not
				' complete, the handler exits and the editor keeps its content.
				Call mnu102_Click(mnu102, New System.EventArgs())
				If Not salvato Then Exit Sub
				Form2.List2.Items.Clear()
				Form2.List3.Items.Clear()
				RichTextBox1.Text = ""
				RichTextBox2.Text = ""
				RichTextBox1.Text = ""
				' Worked example: Text1 = "10" gives 574 twips, which is about 38 pixels at 96 DPI
				' (15 twips per pixel). The text boxes hold margins for the reset paragraph, and
				' Text6 receives the scaled Text3 value without conversion.
				RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text1.Text) * 57.4)
				RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text2.Text) * 57.4)
				Text6.Text = Val(Text3.Text) * 57.4
				
				' The france and italiano menus are disabled, and item a is the only one of a, f
				' and i left checked, so the layout mode cannot be switched again from these menus
				' while this reset state holds.
				france.Enabled = False
				italiano.Enabled = False
				mnu300.Enabled = True
				
				RichTextBox1.Enabled = True
				StatusBar2.Items.Item(3).Text = "Americano"
				f.Checked = False
				a.Checked = True
				i.Checked = False
				Combo2.Items.Clear()
				combo3.Items.Clear()
				List1.Items.Clear()
				Form2.List2.Items.Clear()
				Form2.List3.Items.Clear()
				Combo5.Items.Clear()
				' Combo5 is refilled with five element types in a fixed order, and index 0 is
				' selected, so any code that maps the combo's index to a paragraph style depends
				' on this order.
				Combo5.Items.Add("Azione")
				Combo5.Items.Add("Personaggio")
				Combo5.Items.Add("Parentesi")
				Combo5.Items.Add("Dialogo")
				Combo5.Items.Add("Transizione")
				
				Combo5.SelectedIndex = 0
				
				' Form6 labels are shown or hidden to match this mode; the same set of label
				' changes is repeated in the No branch.
				Form6.Label8.Visible = False
				Form6.Label14.Visible = False
				Form6.Label15.Visible = False
				Form6.Label7.Visible = False
				Form6.Label12.Visible = True
				Form6.Label10.Visible = True
				Form6.Label11(0).Visible = True
				Form6.Label11(2).Visible = True
				Form6.Label11(3).Visible = True
				Form6.Label9.Visible = True
				Form6.Label13.Visible = False
				Form6.Label5(0).Visible = False
				Form6.Label5(1).Visible = False
				Form6.Label5(3).Visible = False
			End If
			' Cancel leaves everything as it was apart from the font reset already applied above.
			If msg = MsgBoxResult.Cancel Then
			End If
			' Runs the same reset without saving, and it also closes Form5; the extra early
			' clearing of Form2 lists seen in the Yes branch is absent here.
			If msg = MsgBoxResult.No Then
				RichTextBox1.Text = ""
				RichTextBox2.Text = ""
				RichTextBox1.Text = ""
				RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text1.Text) * 57.4)
				RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text2.Text) * 57.4)
				Text6.Text = Val(Text3.Text) * 57.4
				
				france.Enabled = False
				italiano.Enabled = False
				mnu300.Enabled = True
				
				RichTextBox1.Enabled = True
				StatusBar2.Items.Item(3).Text = "Americano"
				f.Checked = False
				a.Checked = True
				i.Checked = False
				Form5.Close()
				Combo2.Items.Clear()
				combo3.Items.Clear()
				List1.Items.Clear()
				Form2.List2.Items.Clear()
				Form2.List3.Items.Clear()
				Combo5.Items.Clear()
				Combo5.Items.Add("Azione")
				Combo5.Items.Add("Personaggio")
				Combo5.Items.Add("Parentesi")
				Combo5.Items.Add("Dialogo")
				Combo5.Items.Add("Transizione")
				
				Combo5.SelectedIndex = 0
				
				Form6.Label8.Visible = False
				Form6.Label14.Visible = False
				Form6.Label15.Visible = False
				Form6.Label7.Visible = False
				Form6.Label12.Visible = True
				Form6.Label10.Visible = True
				Form6.Label11(0).Visible = True
				Form6.Label11(2).Visible = True
				Form6.Label11(3).Visible = True
				Form6.Label9.Visible = True
				Form6.Label13.Visible = False
				Form6.Label5(0).Visible = False
				Form6.Label5(1).Visible = False
				Form6.Label5(3).Visible = False
				
			End If
		End If
ErrorHandler: 
	End Sub
	
	''' <summary>
	''' Formats the selected paragraph as left-aligned with the Text1/Text2 margins, the same
	''' margins the reset applies.
	''' </summary>
	Public Sub az_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles az.Click
		On Error GoTo ErrorHandler
		RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text1.Text) * 57.4)
		RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
		RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text2.Text) * 57.4)
		
		
ErrorHandler: 
	End Sub
	
	''' <summary>
	''' Same as the handler above but uses the Text11/Text12 margins.
	''' </summary>
	Public Sub azf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles azf.Click
		On Error GoTo ErrorHandler
		RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text11.Text) * 57.4)
		RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
		RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text12.Text) * 57.4)
		
		
ErrorHandler: 
	End Sub
	
	
	Public Sub azita_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles azita.Click
		On Error GoTo ErrorHandler
		' The left indent is forced to 0. The right indent is the remainder of 154 after
		' subtracting azitatxt1: "100" gives 54 × 57.4 = 3099.6 twips. A value above 154 makes it
		' negative.
		RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(0) * 57.4)
		RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
		RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX((154 - Val(azitatxt1.Text)) * 57.4)
		
		
ErrorHandler: 
	End Sub
	
	Public Sub bestfit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bestfit.Click
		On Error GoTo ErrorHandler
		' Fixed layout: the editor is 9350 twips wide at 1820 twips from the left. The other
		' boxes, Image1 and Form6 are placed relative to it.
		RichTextBox1.Width = VB6.TwipsToPixelsX(9350)
		RichTextBox1.Left = VB6.TwipsToPixelsX(1820)
		RichTextBox2.Left = RichTextBox1.Left
		RichTextBox3.Left = RichTextBox1.Left
		' Centres nothing; it puts Form6 at half the editor's left offset minus 880, which is
		' 1820/2 − 880 = 30 twips.
		Form6.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) / 2 - 880)
		Image1.Width = RichTextBox1.Width
		Image1.Left = RichTextBox1.Left
		' The notepad starts at the editor's right edge (1820 + 9350 = 11170 twips) and fills the
		' form width to 400 twips short of the right side. It is shown, and its menu caption is
		' set to match, so that bn_Click toggles correctly.
		RichTextBox4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(RichTextBox1.Width))
		RichTextBox4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(RichTextBox4.Left) - 400)
		Label7.Visible = True
		RichTextBox4.Visible = True
		Label7.Left = RichTextBox4.Left
		bn.Text = "&Nascondi block note"
		Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + 20)
		Combo1.Left = Label1.Left
		sinistra.Checked = False
		normale.Checked = False
		bestfit.Checked = True
		Form5.Left = VB6.TwipsToPixelsX(11190)
		ToolStripComboBox1.SelectedIndex = 0
		ToolStripComboBox1.Enabled = False
		
		' Zoom is reset and the zoom selector is locked at index 0 while this layout is active.
		RichTextBox1.ZoomFactor = 1
		RichTextBox1.RightMargin = 600
		Image1.Visible = True
		RichTextBox1.Left = VB6.TwipsToPixelsX(1820)
		' Clamp keeps the editor at least 1 twip from the left; with the fixed 1820 it does not
		' trigger, but it guards against rounding through pixel conversion.
		If VB6.PixelsToTwipsX(RichTextBox1.Left) < 1 Then
			RichTextBox1.Left = VB6.TwipsToPixelsX(1)
		End If
		
		RichTextBox2.Left = RichTextBox1.Left
		Combo1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) - 10)
		' The header combos are chained left to right (Combo1, combo3, Combo4, Combo2), each 44
		' twips after the previous one's right edge; their labels sit 30 or 39 twips inside each
		' combo.
		combo3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + VB6.PixelsToTwipsX(Combo1.Width) + 44)
		Combo4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + VB6.PixelsToTwipsX(combo3.Width) + 44)
		Combo2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + VB6.PixelsToTwipsX(Combo4.Width) + 44)
		Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + 30)
		Label3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + 39)
		Label4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + 30)
		Label2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + 30)
		Image1.Width = RichTextBox1.Width
		Image1.Left = RichTextBox1.Left
		If VB6.PixelsToTwipsX(Image1.Left) < 1 Then
			Image1.Left = VB6.TwipsToPixelsX(1)
		End If
		RichTextBox2.Left = RichTextBox1.Left
		RichTextBox3.Left = RichTextBox1.Left
		' Combo5 is set apart from the chain by a wider 114-twip gap, and Label5 is aligned with
		' it.
		Combo5.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + VB6.PixelsToTwipsX(Combo2.Width) + 114)
		Label5.Left = Combo5.Left
		
ErrorHandler: 
	End Sub
	
	Public Sub bn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bn.Click
		On Error GoTo ErrorHandler
		' The menu caption always mirrors the notepad's current visibility.
		If RichTextBox4.Visible = False Then
			RichTextBox4.Visible = True
			Label7.Visible = True
			bn.Text = "&Nascondi block note"
		Else
			RichTextBox4.Visible = False
			Label7.Visible = False
			bn.Text = "&Mostra block note"
		End If
		
ErrorHandler: 
	End Sub
	
	Public Sub caricanote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles caricanote.Click
		On Error GoTo ErrorHandler
		CommonDialog1Open.FileName = ""
		CommonDialog1Save.FileName = ""
		CommonDialog1Open.ShowReadOnly = False
		CommonDialog1Open.Filter = "appunti di testo(*.txt)|*.txt"
		CommonDialog1Save.Filter = "appunti di testo(*.txt)|*.txt"
		' The dialog result is not checked; after Cancel the file name stays empty, LoadFile
		' fails, and the handler ends without a message.
		CommonDialog1Open.ShowDialog()
		' The name is copied to the save dialog so that a later save of the notes defaults to the
		' loaded file.
		CommonDialog1Save.FileName = CommonDialog1Open.FileName
		RichTextBox4.LoadFile(CommonDialog1Open.FileName, RichTextBoxStreamType.PlainText)
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo1_DblClick()
		On Error GoTo ErrorHandler
		' Replaces the editor's current selection, or inserts at the caret, with the combo's text.
		RichTextBox1.SelectedText = Combo1.Text
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.GotFocus
		On Error GoTo ErrorHandler
		' Switches the combo to Simple style so its list stays open while focused, then sets a
		' height large enough to show it.
		Combo1.DropDownStyle = ComboBoxStyle.Simple
		Combo1.Height = 158
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Combo1.KeyPress
		On Error GoTo ErrorHandler
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Only Enter sets the flag to 3. The single-line If does not cover the following lines, so
		' any key returns focus to the editor and collapses the list.
		If KeyAscii = 13 Then var = 3
		RichTextBox1.Focus()
		Combo1.DropDownStyle = ComboBoxStyle.DropDownList
		eventArgs.KeyChar = Chr(KeyAscii)
		' KeyChar is only null for Chr(0); then the key is marked handled.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.GotFocus
		On Error GoTo ErrorHandler
		' Collapses Combo4, the combo before it in the layout chain, before expanding this one;
		' combo3 and Combo4 follow the same pattern for their predecessors.
		Combo4.DropDownStyle = ComboBoxStyle.DropDownList
		Combo2.DropDownStyle = ComboBoxStyle.Simple
		Combo2.Height = 173
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Combo2.KeyPress
		On Error GoTo ErrorHandler
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then vardue = 3
		RichTextBox1.Focus()
		Combo2.DropDownStyle = ComboBoxStyle.DropDownList
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
ErrorHandler: 
	End Sub
	
	Private Sub combo3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo3.GotFocus
		On Error GoTo ErrorHandler
		Combo1.DropDownStyle = ComboBoxStyle.DropDownList
		combo3.DropDownStyle = ComboBoxStyle.Simple
		combo3.Height = 173
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles combo3.KeyPress
		On Error GoTo ErrorHandler
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then vartre = 3
		RichTextBox1.Focus()
		combo3.DropDownStyle = ComboBoxStyle.DropDownList
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo4.GotFocus
		On Error GoTo ErrorHandler
		combo3.DropDownStyle = ComboBoxStyle.DropDownList
		Combo4.DropDownStyle = ComboBoxStyle.Simple
		Combo4.Height = 60
		
ErrorHandler: 
	End Sub
	
	Private Sub Combo4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Combo4.KeyPress
		On Error GoTo ErrorHandler
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then varquattro = 3
		RichTextBox1.Focus()
		Combo4.DropDownStyle = ComboBoxStyle.DropDownList
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
ErrorHandler: 
	End Sub
	
	Public Sub dia_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dia.Click
		On Error GoTo ErrorHandler
		With RichTextBox1
			' Dialogue paragraphs use the Text7/Text20 margins; diaf below uses Text9/Text10.
			RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
			.SelectionIndent = VB6.TwipsToPixelsX(Val(Text7.Text) * 57.4)
			.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text20.Text) * 57.4)
			
		End With
		
ErrorHandler: 
	End Sub
	
	Public Sub diaf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles diaf.Click
		On Error GoTo ErrorHandler
		With RichTextBox1
			RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
			.SelectionIndent = VB6.TwipsToPixelsX(Val(Text9.Text) * 57.4)
			.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text10.Text) * 57.4)
		End With
		
ErrorHandler: 
	End Sub
	
	Public Sub esporta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles esporta.Click
		On Error GoTo ErrorHandler
		CommonDialog1Open.FileName = ""
		CommonDialog1Save.FileName = ""
		CommonDialog1Open.Filter = "Rich Text Format (*.rtf)|*.rtf"
		CommonDialog1Save.Filter = "Rich Text Format (*.rtf)|*.rtf"
		' If the dialog is cancelled, nothing is written; a file that cannot be written is said.
		If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
		' The chosen name is mirrored into the open dialog so that later open actions start from
		' the exported file.
		CommonDialog1Open.FileName = CommonDialog1Save.FileName
		' SaveFile with only a path writes Rich Text Format.
		RichTextBox1.SaveFile(CommonDialog1Open.FileName)
		' Exit Sub keeps a successful save from falling into the message box below.
		Exit Sub
ErrorHandler: 
		' Any failure during the export, such as a file that cannot be written, is shown to the
		' user as the runtime error text.
		MsgBox(Err.Description)
	End Sub
	
	
	Public WithEvents _StatusBar2_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
End Class
