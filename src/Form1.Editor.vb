' Drives the editor in RichTextBox1 on Form1. After each key release, the KeyUp handler checks
' form-level flags (var, vardue, vartre, varquattro, acapotre, conta, acapodue). For each one that
' is set, it inserts the text chosen in a combo box, or a line feed, using the indents of the
' format named in status bar item 3. It then resets the flag and refreshes the page total, the
' caret's line/page and the Combo5 indent preset. Selection changes copy bold, italic, underline
' and alignment into Toolbar2 buttons, and mouse moves name the pane under the pointer. Other
' handlers save the notes box as text, toggle timed autosave, lay out a left-aligned view and open
' Form8; every handler jumps to a label at its end on any runtime error.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    Private Sub RichTextBox1_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyUp
        ' Any runtime error jumps to label1, so the rest of the handler, including the status bar
        ' updates, is skipped for that key.
        On Error GoTo label1

        Dim Key, righe As Single
        Dim KeyCode, Shift As Short


        KeyCode = eventArgs.KeyCode
        ' KeyData keeps modifier flags above the low 16 bits, and integer division by &H10000
        ' shifts them down.
        Shift = eventArgs.KeyData \ &H10000

        ' Page length and indent are read again from Text5 and Text6 on every key release, so
        ' edits to those boxes apply from the next key.
        numrigxpag = Text5.Text
        numindent = Text6.Text

        ' Only acapodue = 2 requests the paragraph layout at label 90; any other value goes
        ' straight to the flag checks at label 1.
        If acapodue <> 2 Then GoTo 1

90:
        ' Label 90 is also the target of the jumps after a Combo2 insertion; setting acapodue to 3
        ' stops the opening test from jumping here again.
        acapodue = 3
        ' This non-Americano branch also runs for "Italiano", but the block below then overwrites
        ' both indents.
        If StatusBar2.Items.Item(3).Text <> "Americano" Then
            ' Text box values are multiplied by 57.4 to give twips and then converted to the
            ' pixels the RichTextBox uses.
            RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text9.Text) * 57.4) 'spostato robe che si scrivono normalmente
            RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text10.Text) * 57.4) 'spostato robe che si scrivono normalmente
        Else
            RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text7.Text) * 57.4) 'spostato robe che si scrivono normalmente
            RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text20.Text) * 57.4) 'spostato robe che si scrivono normalmente
        End If

        If StatusBar2.Items.Item(3).Text = "Italiano" Then
            With RichTextBox1
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                ' With azitatxt1 = 10, the left indent is (10 + 4) * 57.4 = 803.6 twips before
                ' conversion.
                .SelectionIndent = TwipsToPixelsX((Val(azitatxt1.Text) + 4) * 57.4)
                .SelectionRightIndent = TwipsToPixelsX(0)
            End With
        End If

1:

        '  è un macropersonaggio ?

        ' se no e ha la var4 attivata
        If Not Key = 13 And varquattro = 3 Then 'passaggio timeline per trovare macro
            ' Combo4's text and two line feeds go in at the caret. For "Italiano", the new
            ' paragraph gets no left indent and a right indent of (154 - azitatxt1) * 57.4; for
            ' example, azitatxt1 = 40 gives 6543.6 twips.
            RichTextBox1.SelectedText = Combo4.Text
            RichTextBox1.SelectedText = vbLf
            RichTextBox1.SelectedText = vbLf
            If StatusBar2.Items.Item(3).Text = "Italiano" Then
                With RichTextBox1
                    RichTextBox1.SelectionIndent = TwipsToPixelsX(0)
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                    RichTextBox1.SelectionRightIndent = TwipsToPixelsX((154 - Val(azitatxt1.Text)) * 57.4)
                End With
            End If
            inisce = 3
            ' Moving the flag off 3 makes the insertion happen once per arming.
            varquattro = 32
        End If
        'è un macroscenografia ?

        ' se no e ha la var4 attivata
        If Not Key = 13 And vartre = 3 Then 'passaggio timeline per trovare macro
            ' After combo3's text is inserted, focus passes through the editor to Combo4, or to
            ' Combo1 when sopra holds 5.
            RichTextBox1.SelectedText = combo3.Text
            RichTextBox1.Focus()
            Combo4.Focus()
            If sopra.Text = 5 Then Combo1.Focus()


            vartre = 32

        End If

        If Not Key = 13 And var = 3 Then
            ' The indents are set before Combo1's text is inserted, so that text takes them;
            ' "Italiano" inserts with the caret paragraph's current indent.
            If StatusBar2.Items.Item(3).Text = "Americano" Then
                RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text1.Text) * 57.4)
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text2.Text) * 57.4)
            End If
            If StatusBar2.Items.Item(3).Text = "Francese" Then
                RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text11.Text) * 57.4)
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text12.Text) * 57.4)
            End If
            RichTextBox1.SelectedText = Combo1.Text
            RichTextBox1.Focus()
            ' The item count acts as a Boolean, so any nonzero count moves focus to combo3.
            If combo3.Items.Count Then combo3.Focus()
            If sopra.Text = 5 Then Combo4.Focus()
            var = 32

        End If


        ' conta = 1 forces left alignment once and then moves to 2.
        If Not Key = 13 And conta = 1 Then
            conta = 2
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left

        End If


        If Not Key = 13 And vardue = 3 Then
            acapo = 1
            RichTextBox1.Focus()
            RichTextBox1.SelectionIndent = TwipsToPixelsX(numindent)
            ' The colour name is read from List2 at Combo2's selected index, so List2 and Combo2
            ' must stay in the same order; a name matching none of these six leaves the current
            ' colour.
            If GetItemString(List2, Combo2.SelectedIndex) = "blu" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HC00000)
            If GetItemString(List2, Combo2.SelectedIndex) = "rosso" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            If GetItemString(List2, Combo2.SelectedIndex) = "nero" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007)

            If GetItemString(List2, Combo2.SelectedIndex) = "verde" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HC000)
            If GetItemString(List2, Combo2.SelectedIndex) = "oro" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&HC0C0)
            If GetItemString(List2, Combo2.SelectedIndex) = "arancio" Then RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80FF)


            If StatusBar2.Items.Item(3).Text = "Americano" Then
                RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text3.Text) * 57.4)
                RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text17.Text) * 57.4)
            End If
            If StatusBar2.Items.Item(3).Text = "Francese" Then
                With RichTextBox1
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                    .SelectionIndent = TwipsToPixelsX(Val(Text9.Text) * 57.4)
                    .SelectionRightIndent = TwipsToPixelsX(Val(Text10.Text) * 57.4)
                End With
            End If
            RichTextBox1.SelectedText = Combo2.Text
            ' Resetting the colour right after the insertion keeps later typing out of the chosen
            ' colour.
            RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'automatico
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            vardue = 1 ' facendo così fà anche accapo
            If StatusBar2.Items.Item(3).Text = "Americano" Then
                acapo = 0 'QUESTA SERVE NELL'AMERICANO PER FAR SI' CHE NON FACCIA A CAPO IN SEGUITO AD UN DIRIGENTE DOPPIO MA SOLO NELL'ULTIMO CASO CHE DEBBA FARLO.

                acapodue = 3

                ' For "Americano", a line feed ends the line and GoTo 90 applies the Text7/Text20
                ' indents, then the checks from label 1 run again; every flag handled above is now
                ' off its trigger value, so no insertion repeats.
                RichTextBox1.SelectedText = vbLf
                RichTextBox1.SelectionColor = System.Drawing.ColorTranslator.FromOle(&H80000007) 'automatico
                GoTo 90
            End If
            ' For "Italiano" no line feed is added and label 90 sets the same indents again;
            ' "Francese" gets no jump and falls through.
            If StatusBar2.Items.Item(3).Text = "Italiano" Then
                With RichTextBox1
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                    .SelectionIndent = TwipsToPixelsX((Val(azitatxt1.Text) + 4) * 57.4)
                    .SelectionRightIndent = TwipsToPixelsX(0)
                End With


                GoTo 90
            End If


        End If

        ' acapotre = 3 applies the format's first preset indents (Text11/Text12, Text1/Text2, or
        ' no left indent for "Italiano"), starts a new line and resets vardue and acapotre.
        If acapotre = 3 Then
            If StatusBar2.Items.Item(3).Text = "Francese" Then
                RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text11.Text) * 57.4)
                RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text12.Text) * 57.4)
            End If
            If StatusBar2.Items.Item(3).Text = "Americano" Then
                RichTextBox1.SelectionIndent = TwipsToPixelsX(Val(Text1.Text) * 57.4)
                RichTextBox1.SelectionRightIndent = TwipsToPixelsX(Val(Text2.Text) * 57.4)
            End If
            If StatusBar2.Items.Item(3).Text = "Italiano" Then
                With RichTextBox1
                    RichTextBox1.SelectionIndent = TwipsToPixelsX(0)
                    RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
                    RichTextBox1.SelectionRightIndent = TwipsToPixelsX((154 - Val(azitatxt1.Text)) * 57.4)
                End With
            End If

            RichTextBox1.SelectedText = vbLf
            vardue = 1
            acapotre = 1
        End If

        If var = 322 Then
            ' The caret is moved to the end first, so with var = 322 the line feed is appended
            ' after all the text wherever the user was typing.
            RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
            RichTextBox1.SelectionLength = Len(RichTextBox1.Text)
            RichTextBox1.SelectedText = vbLf
            var = 1
        End If
        'totale carattr

        foundline2 = Len(RichTextBox1.Text)
        ' trova la riga che ti interessa
        righe = RichTextBox1.GetLineFromCharIndex(foundline2)

        n2 = 0
        ' Counts pages from the last line of the whole text, not the caret, so n2 is the total
        ' page count, taken after the line feeds the flags above insert. With Text5 = 50 and a
        ' last-line index of 120, n2 stops at 3 because 3 * 50 - 1 = 149 is the first bound not
        ' below 120. This needs Text5 to hold a positive lines-per-page value.
        Do While righe > numrigxpag * n2 - 1
            n2 = n2 + 1
        Loop

        ' Status bar item 2 shows the count reached by the loop.
        StatusBar2.Items.Item(2).Text = n2

        Dim ind As Double

        contatore = 0

        ind = 0


        ' ind is the caret's line counted from 1.
        ind = RichTextBox1.GetLineFromCharIndex(RichTextBox1.SelectionStart) + 1
        ' This shows the line within the page, then the page. With Text5 = 50 and ind = 120, it
        ' gives 120 - 2 * 50 = 20 and Int(2.4 - 0.01) + 1 = 3, so " 20/ 3"; Str adds the leading
        ' spaces.
        StatusBar2.Items(1).Text = (Str(ind - (Int(ind / Int(Text5.Text)) * Int(Text5.Text))) & "/") + Str(Int((ind / Int(Text5.Text)) - 0.01) + 1)
        ' On an exact multiple, the remainder is 0, so the page length is shown instead. With ind
        ' = 100 this gives " 50/ 2", because the -0.01 keeps that line on page 2.
        If (ind - (Int(ind / Int(Text5.Text)) * Int(Text5.Text))) = 0 Then StatusBar2.Items(1).Text = (Str(Int(Text5.Text)) & "/") + Str(Int((ind / Int(Text5.Text)) - 0.01) + 1)

        If StatusBar2.Items.Item(3).Text = "Italiano" Then

            ' Combo5 shows which preset the caret paragraph's indent matches: index 0 for a
            ' truncated indent of 0, and index 1 when it lies within 9 twips of the azitatxt1
            ' indent applied at label 90.
            If Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) = 0 Then Combo5.SelectedIndex = 0
            If Int((Val(azitatxt1.Text) + 4) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 10 And Int((Val(azitatxt1.Text) + 4) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -10 Then Combo5.SelectedIndex = 1

        End If
        If StatusBar2.Items.Item(3).Text = "Francese" Then

            ' The tolerance is 7 twips either way after truncation, which absorbs rounding from
            ' the pixel round trip. Later matches override earlier ones, and no match leaves
            ' Combo5 as it was; indices 0 and 1 are the Text11 and Text9 indents set above.
            If Int(Val(Text11.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text11.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 0
            If Int(Val(Text9.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text9.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 1
            If Int(Val(Text13.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text13.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 2

        End If
        If StatusBar2.Items.Item(3).Text = "Americano" Then

            ' Indices 0, 1 and 3 match the Text1, Text3 and Text7 indents that this handler
            ' applies for Combo1 text, Combo2 text and the paragraph at label 90.
            If Int(Val(Text1.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text1.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 0
            If Int(Val(Text3.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text3.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 1
            If Int(Val(Text18.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text18.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 2
            If Int(Val(Text7.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text7.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 3
            If Int(Val(Text15.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) > -8 AndAlso Int(Val(Text15.Text) * 57.4) - Int(PixelsToTwipsX(RichTextBox1.SelectionIndent)) < 8 Then Combo5.SelectedIndex = 4

        End If





label1:

    End Sub
    
    
    
    Private Sub RichTextBox1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseMove
        On Error GoTo label1
        Dim Button, Shift As Short
        Dim x, y As Single

        Button = eventArgs.Button \ &H100000
        Shift = System.Windows.Forms.Control.ModifierKeys \ &H10000

        x = PixelsToTwipsX(eventArgs.X)
        y = PixelsToTwipsY(eventArgs.Y)
        ' Status bar item 0 names the pane under the pointer, and the RichTextBox4 handler writes
        ' its own name, so the label follows the mouse between panes.
        StatusBar2.Items.Item(0).Text = "sceneggiatura"
label1:
    End Sub
    
    
    
    Private Sub RichTextBox1_SelectionChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RichTextBox1.SelectionChanged
        On Error GoTo label1
        ' SelectionFont is Nothing when the selection mixes fonts; reading Bold then raises an
        ' error, and On Error leaves all the buttons as they were. Button 23 tracks bold, 24
        ' italic and 25 underline.
        If RichTextBox1.SelectionFont.Bold = False Then
            CType(Toolbar2.Items.Item(23), System.Windows.Forms.ToolStripButton).Checked = False
        Else
            CType(Toolbar2.Items.Item(23), System.Windows.Forms.ToolStripButton).Checked = True
        End If

        If RichTextBox1.SelectionFont.Underline = False Then
            CType(Toolbar2.Items.Item(25), System.Windows.Forms.ToolStripButton).Checked = False
        Else
            CType(Toolbar2.Items.Item(25), System.Windows.Forms.ToolStripButton).Checked = True
        End If

        If RichTextBox1.SelectionFont.Italic = False Then
            CType(Toolbar2.Items.Item(24), System.Windows.Forms.ToolStripButton).Checked = False
        Else
            CType(Toolbar2.Items.Item(24), System.Windows.Forms.ToolStripButton).Checked = True
        End If
        ' Buttons 19, 20 and 21 show left, centre and right alignment.
        If RichTextBox1.SelectionAlignment = HorizontalAlignment.Left Then
            CType(Toolbar2.Items.Item(19), System.Windows.Forms.ToolStripButton).Checked = True
        Else
            CType(Toolbar2.Items.Item(19), System.Windows.Forms.ToolStripButton).Checked = False
        End If
        If RichTextBox1.SelectionAlignment = HorizontalAlignment.Center Then
            CType(Toolbar2.Items.Item(20), System.Windows.Forms.ToolStripButton).Checked = True
        Else
            CType(Toolbar2.Items.Item(20), System.Windows.Forms.ToolStripButton).Checked = False
        End If
        If RichTextBox1.SelectionAlignment = HorizontalAlignment.Right Then
            CType(Toolbar2.Items.Item(21), System.Windows.Forms.ToolStripButton).Checked = True
        Else
            CType(Toolbar2.Items.Item(21), System.Windows.Forms.ToolStripButton).Checked = False
        End If


label1:

    End Sub
    
    Public Sub salvanote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles salvanote.Click
        On Error GoTo label1
        ' Both dialogs get an empty name and the same .txt filter. The chosen save name is then
        ' copied into CommonDialog1Open.FileName, which salvauto_Click also tests.
        CommonDialog1Open.FileName = ""
        CommonDialog1Save.FileName = ""
        CommonDialog1Open.Filter = "appunti di testo(*.txt)|*.txt"
        CommonDialog1Save.Filter = "appunti di testo(*.txt)|*.txt"
        ' If the dialog is cancelled the name stays empty, SaveFile raises an error, and the
        ' handler ends with nothing written.
        CommonDialog1Save.ShowDialog()
        CommonDialog1Open.FileName = CommonDialog1Save.FileName
        ' Saving as plain text drops RichTextBox4's formatting.
        RichTextBox4.SaveFile(CommonDialog1Open.FileName, System.Windows.Forms.RichTextBoxStreamType.PlainText)
label1:
    End Sub
    Public Sub salvauto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles salvauto.Click
        On Error GoTo label1

        ' Autosave toggles only while CommonDialog1Open.FileName differs from "_"; otherwise the
        ' click changes nothing, not even the check mark.
        If Not CommonDialog1Open.FileName = "_" Then
            If salvauto.Checked = False Then 'toggle
                salvauto.Checked = True
                Timer1.Enabled = True
                ' Timer1 ticks every 65000 ms, which is 65 seconds.
                Timer1.Interval = 65000
            Else
                Timer1.Enabled = False
                salvauto.Checked = False
            End If
        End If
label1:
    End Sub
    Public Sub sinistra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sinistra.Click
        On Error GoTo label1
        ' Maximising comes first because RichTextBox1's width below is taken from the form's
        ' width: that width in twips minus 110, converted back to pixels.
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        RichTextBox1.Left = TwipsToPixelsX(10)
        Image1.Left = TwipsToPixelsX(30)
        Form6.Left = TwipsToPixelsX(13320)
        ' Form5 is placed just left of Form6 with a 2-pixel gap, computed from Form6's new Left,
        ' so these two lines must stay in this order.
        Form5.Left = Form6.Left - Form5.Width - 2
        RichTextBox1.Width = TwipsToPixelsX(PixelsToTwipsX(Me.Width) - 110)
        Image1.Width = RichTextBox1.Width
        Label7.Visible = False
        ' The notes box and its label are hidden in this layout.
        RichTextBox4.Visible = False
        Label7.Visible = False
        bn.Text = "&Mostra block note"


        ' sinistra, normale and bestfit act as exclusive layout choices, so this click checks
        ' sinistra and clears the other two.
        sinistra.Checked = True
        normale.Checked = False
        bestfit.Checked = False
        ToolStripComboBox1.SelectedIndex = 0
        ToolStripComboBox1.Enabled = True
label1:
    End Sub
    Public Sub Stats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Stats.Click
        On Error GoTo label1
        ' Focus returns to the editor before ShowForm opens Form8.
        RichTextBox1.Focus()
        ShowForm(Form8, 0, Me)
label1:
    End Sub
    Private Sub richtextbox4_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RichTextBox4.MouseMove
        On Error GoTo label1
        Dim Button, Shift As Short

        Dim x, y As Single


        Button = eventArgs.Button \ &H100000
        Shift = System.Windows.Forms.Control.ModifierKeys \ &H10000

        x = PixelsToTwipsX(eventArgs.X)
        y = PixelsToTwipsY(eventArgs.Y)
        ' This sets the same status bar item as the editor's handler, with the notes pane's label.
        StatusBar2.Items.Item(0).Text = "Blocco note"
label1:
    End Sub
End Class
