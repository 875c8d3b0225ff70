' Event handlers for the main editing form. One lays out the editor, notes pane, combo row and the
' Form5 and Form6 windows from the form's current width. Four apply paragraph indents to the
' RichTextBox1 selection from values typed into text fields, and others toggle scene numbering and
' the restasudialogo option. Handlers share state through fields: pa_Click sets acapo, which
' RichTextBox1_KeyPress consumes on the next Enter, and restasudialogo's checked state decides
' what Enter does when acapodue is 3. Layout math converts pixels to twips, computes, then
' converts back, and every handler shows any runtime error in a message box and exits.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Fixes the editor at 9350 twips wide and centres it. For example, a 12000-twip form gives
	''' RichTextBox1.Left = 6000 - 4675 = 1325 twips. RichTextBox4 then starts at 10675 and is 12000
	''' - 10675 - 400 = 925 twips wide.
	''' </summary>
	Public Sub normale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles normale.Click
		On Error GoTo PROC_ERR

		RichTextBox1.Width = VB6.TwipsToPixelsX(9350)
		RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)
		RichTextBox2.Left = RichTextBox1.Left
		RichTextBox3.Left = RichTextBox1.Left
		Form6.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) / 2 - 750)
		Image1.Width = RichTextBox1.Width
		Image1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)

		RichTextBox4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(RichTextBox1.Width))
		' RichTextBox4 takes whatever width remains right of the editor, less a 400-twip margin,
		' so a narrow form shrinks it first.
		RichTextBox4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(RichTextBox4.Left) - 400)
		Label7.Visible = True
		RichTextBox4.Visible = True
		Label7.Left = RichTextBox4.Left
		bn.Text = "&Nascondi block note"
		Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + 20)
		Combo1.Left = Label1.Left


		sinistra.Checked = False
		normale.Checked = True
		bestfit.Checked = False

		' Centring is repeated and clamped to at least 1 twip, so on a form narrower than 9350
		' twips the editor pins to the left edge instead of going negative.
		RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)
		If VB6.PixelsToTwipsX(RichTextBox1.Left) < 1 Then RichTextBox1.Left = VB6.TwipsToPixelsX(1)
		RichTextBox2.Left = RichTextBox1.Left

		' Each combo is placed 44 twips after the previous one's right edge, so the row must be
		' set in this order. Each label is then offset slightly from its own combo.
		Combo1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) - 10)
		combo3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + VB6.PixelsToTwipsX(Combo1.Width) + 44)
		Combo4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + VB6.PixelsToTwipsX(combo3.Width) + 44)
		Combo2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + VB6.PixelsToTwipsX(Combo4.Width) + 44)
		Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + 30)
		Label3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + 39)
		Label4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + 30)
		Label2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + 30)

		Image1.Width = RichTextBox1.Width

		Image1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2 - 20)
		If VB6.PixelsToTwipsX(Image1.Left) < 1 Then Image1.Left = VB6.TwipsToPixelsX(1)
		RichTextBox2.Left = RichTextBox1.Left
		RichTextBox3.Left = RichTextBox1.Left
		Combo5.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + VB6.PixelsToTwipsX(Combo2.Width) + 114)
		Label5.Left = Combo5.Left
		' Form5 is positioned from Form6's width, so Form6 must already be sized when this runs.
		Form5.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(RichTextBox1.Left) / 2) - 780 - VB6.PixelsToTwipsX(Form6.Width))
PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub

	Public Sub numscene_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles numscene.Click
		On Error GoTo PROC_ERR

		' The prompt appears only while txt1 is "0". Otherwise rispo keeps whatever value it last
		' held and decides the next step on its own.
		If txt1.Text = "0" Then
			rispo = MsgBox("Si consiglia di numerare le scena al termine della sceneggiatura, tuttavia è possibile in ogni momento inserire ed eliminare la numerazione delle scene. Vuoi procedere ora con la numerazione?", MsgBoxStyle.YesNo, "Numerazione delle scene")
		End If
		If rispo = MsgBoxResult.Yes Then
			txt1.Text = "1"

			' Both paths reach mscene_Click with the caption set to "&Mostra Finestra Scene":
			' either it already was, or Form5 is closed and the caption reset first.
			If mscene.Text = "&Mostra Finestra Scene" Then
				GoTo Passo
			End If
			Form5.Close()
			mscene.Text = "&Mostra Finestra Scene"
Passo:
			mscene_Click(mscene, New System.EventArgs())
		End If


PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub

	Public Sub pa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pa.Click
		On Error GoTo PROC_ERR


		With RichTextBox1
			RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
			' The field value times 57.4 gives twips, then pixels. For example, "10" gives 574
			' twips. Val returns 0 for non-numeric text, so the indent becomes zero. Only this
			' left indent is truncated with Int.
			.SelectionIndent = VB6.TwipsToPixelsX(Int(Val(Text18.Text) * 57.4))
			.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text19.Text) * 57.4)
			RichTextBox1.SelectedText = "("
			' Flags the opening parenthesis so the next Enter in RichTextBox1_KeyPress clears
			' acapo and sets acapodue to 2.
			acapo = 1
		End With

PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub
	Public Sub pef_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pef.Click
		On Error GoTo PROC_ERR

		With RichTextBox1
			RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
			.SelectionIndent = VB6.TwipsToPixelsX(Val(Text9.Text) * 57.4)
			.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text10.Text) * 57.4)
		End With

PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub

	Public Sub peita_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles peita.Click
		On Error GoTo PROC_ERR

		With RichTextBox1
			RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
			' Adds a fixed 4 units to the field value before converting. For example, "2" gives 6
			' × 57.4 = 344.4 twips. The right indent is always reset to 0.
			.SelectionIndent = VB6.TwipsToPixelsX((Val(azitatxt1.Text) + 4) * 57.4)
			.SelectionRightIndent = VB6.TwipsToPixelsX(0)
		End With

PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub

	Public Sub per_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles per.Click
		On Error GoTo PROC_ERR

		With RichTextBox1
			RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
			.SelectionIndent = VB6.TwipsToPixelsX(Val(Text3.Text) * 57.4)
			.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text17.Text) * 57.4)
		End With

PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub

	Public Sub restasudialogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles restasudialogo.Click
		On Error GoTo PROC_ERR

		' Toggles the menu check and toolbar item 15 together, storing 0 in attivarestadialogo
		' when turning on and 3 when turning off.
		If restasudialogo.Checked = False Then
			attivarestadialogo = 0
			CType(Toolbar2.Items.Item(15), System.Windows.Forms.ToolStripButton).Checked = True
			restasudialogo.Checked = True
		Else
			attivarestadialogo = 3
			CType(Toolbar2.Items.Item(15), System.Windows.Forms.ToolStripButton).Checked = False
			restasudialogo.Checked = False
		End If
PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub
	Private Sub RichTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
		On Error GoTo PROC_ERR

		' Switching the four combos to DropDownList whenever the editor gains focus limits them to
		' picking from their lists.
		Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub
	Private Sub RichTextBox1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		On Error GoTo PROC_ERR

		' With conta at 3, Enter inserts an extra linefeed ahead of its own newline and resets
		' conta to 1.
		If KeyAscii = 13 And conta = 3 Then
			conta = 1
			RichTextBox1.SelectedText = vbLf
		End If

		If KeyAscii = 13 And acapo = 1 Then
			acapo = 0
			acapodue = 2
		End If
		' Runs only when shared code has left acapodue at 3. An unchecked restasudialogo hands off
		' through acapotre, and a checked one adds a linefeed and moves focus to Combo2.
		If KeyAscii = 13 And acapodue = 3 Then

			If restasudialogo.Checked = False Then
				acapotre = 3
				acapodue = 0

			Else
				RichTextBox1.SelectedText = vbLf
				Combo2.Focus()
			End If
		End If
		' The character is written back from KeyAscii, and a code of 0 marks the key handled so
		' the control ignores it.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
PROC_EXIT:
		Exit Sub
PROC_ERR:
		MsgBox(Err.Description)
		Resume PROC_EXIT
	End Sub
End Class
