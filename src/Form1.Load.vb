Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the script to the French format. The format checks and bold, underline and italic
    ''' on the selection are cleared first. Only in licensed mode does it ask to save and then, on
    ''' Yes after a successful save or on No, empty the script and lists and load the French
    ''' indents, Combo5 types and Form6 labels. Any error jumps to comeform, which sets the checks
    ''' again from the status bar.
    ''' </summary>
    Public Sub f_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f.Click
        Dim risposta As String
        On Error GoTo comeform

        ' Both checks are cleared here and set again at comeform from status bar item 3, so on
        ' Cancel, on a failed save or after an error they return to the format in use.
        f.Checked = False
        i.Checked = False

        ' Annullare italico, grassetto e sottolineato
        RichTextBox1.SelectionFont = VB6.FontChangeBold(RichTextBox1.SelectionFont, False)
        RichTextBox1.SelectionFont = VB6.FontChangeUnderline(RichTextBox1.SelectionFont, False)
        RichTextBox1.SelectionFont = VB6.FontChangeItalic(RichTextBox1.SelectionFont, False)

        ' Status bar item 4 reads "Jfilm 3" only when the key check in Form1_Load matched. In
        ' shareware mode this method only clears the fonts and closes Form5.
        If StatusBar2.Items.Item(4).Text = "Jfilm 3" Then
            risposta = MsgBox("Vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel, "")
            If risposta = vbYes Then
                mnu102_Click(mnu102, New System.EventArgs())
                ' salvato is read after mnu102 has run. If it is False, the jump skips the reset
                ' and Form5.Close, so the script stays as it was.
                If Not salvato Then GoTo comeform

                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()

                RichTextBox1.Text = ""
                RichTextBox2.Text = ""
                ' The French action indents come from Text11 and Text12 in steps of 57.4 twips.
                ' Text11 = "10" gives 574 twips.
                RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text11.Text) * 57.4)
                RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text12.Text) * 57.4)

                ' Text6 holds the Text9 indent already in twips. KeyUp reads it as numindent and
                ' converts it straight to pixels.
                Text6.Text = CStr(Val(Text9.Text) * 57.4)
                france.Enabled = True
                italiano.Enabled = False
                mnu300.Enabled = False

                RichTextBox1.Enabled = True
                f.Checked = True

                a.Checked = False
                i.Checked = False
                ' KeyUp and the paragraph menu handlers test this text to choose their indents, so
                ' from here they take their French branches.
                StatusBar2.Items.Item(3).Text = "Francese"

                Combo2.Items.Clear()
                combo3.Items.Clear()
                List1.Items.Clear()
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                ' The three types fill indices 0 to 2, which KeyUp selects in French mode when the
                ' indent matches Text11, Text9 or Text13.
                Combo5.Items.Clear()
                Combo5.Items.Add(("Azione"))
                Combo5.Items.Add(("Personaggio/Dialogo"))
                Combo5.Items.Add(("Transizione"))
                Combo5.SelectedIndex = 0
                Form6.Label8.Visible = False
                Form6.Label14.Visible = False
                Form6.Label15.Visible = False
                Form6.Label7.Visible = False
                Form6.Label12.Visible = False
                Form6.Label10.Visible = False
                Form6.Label11.Item(0).Visible = False
                Form6.Label11.Item(2).Visible = False
                Form6.Label11.Item(3).Visible = False
                Form6.Label9.Visible = False
                Form6.Label13.Visible = True
                Form6.Label5.Item(0).Visible = True
                Form6.Label5.Item(1).Visible = True
                Form6.Label5.Item(3).Visible = True

            End If
            ' This branch repeats the Yes reset without saving first.
            If risposta = MsgBoxResult.No Then

                RichTextBox1.Text = ""
                RichTextBox2.Text = ""
                RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text11.Text) * 57.4)
                RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text12.Text) * 57.4)

                Text6.Text = CStr(Val(Text9.Text) * 57.4)
                france.Enabled = True
                italiano.Enabled = False
                mnu300.Enabled = False

                RichTextBox1.Enabled = True
                f.Checked = True

                a.Checked = False
                i.Checked = False
                StatusBar2.Items.Item(3).Text = "Francese"

                Combo2.Items.Clear()
                combo3.Items.Clear()
                List1.Items.Clear()
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                Combo5.Items.Clear()
                Combo5.Items.Add(("Azione"))
                Combo5.Items.Add(("Personaggio/Dialogo"))
                Combo5.Items.Add(("Transizione"))
                Combo5.SelectedIndex = 0
                Form6.Label8.Visible = False
                Form6.Label14.Visible = False
                Form6.Label15.Visible = False
                Form6.Label7.Visible = False
                Form6.Label12.Visible = False
                Form6.Label10.Visible = False
                Form6.Label11.Item(0).Visible = False
                Form6.Label11.Item(2).Visible = False
                Form6.Label11.Item(3).Visible = False
                Form6.Label9.Visible = False
                Form6.Label13.Visible = True
                Form6.Label5.Item(0).Visible = True
                Form6.Label5.Item(1).Visible = True
                Form6.Label5.Item(3).Visible = True
            End If
            If risposta = MsgBoxResult.Cancel Then
            End If
        End If

        ' Cancel also reaches this line, so Form5 is closed then too.
        Form5.Close()
comeform:
        ' The format checks cleared above follow the format the script is in.
        f.Checked = StatusBar2.Items.Item(3).Text = "Francese"
        i.Checked = StatusBar2.Items.Item(3).Text = "Italiano"
    End Sub
    ''' <summary>
    ''' Sets up the maximized left layout and loads a key text into RichTextBox2. A check on that
    ''' text chooses licensed or shareware limits. Both modes then set American format defaults and
    ''' fill the combos, and Form4 is shown. An error before label 12 goes through metti to demo
    ''' mode.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo metti

        sopra.Text = Str(3)
        sotto.Text = Str(6)

        ToolStripComboBox1.SelectedIndex = 0

        VB6.ShowForm(Form6, 0, Me)

        mscene.Text = "&Mostra Finestra Scene"

        sinistra.Checked = False
        normale.Checked = True

        ' The editor is the form height less 2450 twips. The notepad is 60 twips shorter than the
        ' editor.
        RichTextBox1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2450)
        RichTextBox4.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(RichTextBox1.Height) - 60)
        sinistra_Click(sinistra, New System.EventArgs())
        ' If this load fails, On Error sends control to metti and then to demo, so the program
        ' starts in shareware mode.
        RichTextBox2.LoadFile("c:\nwregjs", RichTextBoxStreamType.RichText)

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        RichTextBox1.Left = VB6.TwipsToPixelsX(10)
        Image1.Left = VB6.TwipsToPixelsX(30)
        Form6.Left = VB6.TwipsToPixelsX(13320)
        Form5.Left = VB6.TwipsToPixelsX(9120)
        RichTextBox1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 110)
        Image1.Width = RichTextBox1.Width
        Label7.Visible = False
        RichTextBox4.Visible = False
        Label7.Visible = False
        bn.Text = "&Mostra block note"
        sinistra.Checked = True

        normale.Checked = False

        bestfit.Checked = False
        Form5.Left = VB6.TwipsToPixelsX(11190)

        ToolStripComboBox1.SelectedIndex = 0
        ToolStripComboBox1.Enabled = True

        ' The jump steps over the metti lines. On Error stays active, so an error in the key check
        ' below also ends in demo mode before going on to l19.
        GoTo 12
metti:
        GoTo demo
12:
        Dim posizione As Single
        Dim fine As Single

        ' Find returns -1 when the marker is missing. CInt(-1) as SelectionLength then raises an
        ' error, which leads to demo mode.
        posizione = RichTextBox2.Find("finenome")


        RichTextBox2.SelectionStart = 0
        RichTextBox2.SelectionLength = CInt(posizione)
        ' The text before the marker is the licence name. It is copied to Form3.Text2 and, on a
        ' match, shown in Form4.Label1.
        If VB.Len(RichTextBox2.SelectedText) > 4 Then
            fine = 23868
        Else
            fine = 99898
        End If

        Dim risult As Integer
        Dim lunghezza As Object

        lunghezza = fine * VB.Len(RichTextBox2.SelectedText) - 22321


        Form3.Text2.Text = RichTextBox2.SelectedText

        ' The last six characters of the key text are compared with lunghezza. Non-numeric text
        ' makes CDec fail, which also leads to demo mode.
        RichTextBox2.SelectionStart = VB.Len(RichTextBox2.Text) - 6
        RichTextBox2.SelectionLength = VB.Len(RichTextBox2.Text)
        If CDec(RichTextBox2.SelectedText) = lunghezza Then
            risult = 1
            ' Licensed mode raises the editor limit to 500000 characters and enables saving, page
            ' setup, import, export and toolbar items 2 and 4.
            RichTextBox1.MaxLength = 500000
            StatusBar2.Items.Item(4).Text = "Jfilm 3"
            mnu102.Enabled = True

            impopag.Enabled = True
            imp.Enabled = True
            esporta.Enabled = True
            RichTextBox4.Text = ""
            Form4.Label1.Text = "Licenza a: " & Form3.Text2.Text
            Toolbar2.Items(2).Enabled = True
            Toolbar2.Items(4).Enabled = True
            Form3.Text1.Text = RichTextBox2.SelectedText

        Else
            GoTo demo
        End If
        GoTo l19
demo:
15:
        risult = 0
        StatusBar2.Items.Item(4).Text = "Shareware"
        mnu102.Enabled = False
        impopag.Enabled = False
        ' Demo mode caps the editor at 2000 characters, and saving, page setup and toolbar items 2
        ' and 4 are disabled.
        RichTextBox1.MaxLength = 2000
        Toolbar2.Items(2).Enabled = False
        Toolbar2.Items(4).Enabled = False

l19:
        Dim lefttwip As Single
        Dim linea As Single

        linea = 1

        lefttwip = Val(Text3.Text) * 57.4

        ' Both modes continue here with the American format. Text6 takes the Text3 indent in
        ' twips, for KeyUp's numindent.
        Text6.Text = CStr(Val(Text3.Text) * 57.4)

        StatusBar2.Items.Item(3).Text = "Americano"
        RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(Val(Text1.Text) * 57.4)
        RichTextBox1.SelectionAlignment = VB6.AlignmentConstants.vbLeftJustify

        RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(Val(Text2.Text) * 57.4)
        france.Enabled = False
        italiano.Enabled = False
        mnu300.Enabled = True

        ' The three line-break flags are cleared so KeyUp and KeyPress start with no pending line
        ' break.
        acapo = 0
        acapodue = 0
        acapotre = 0
        ' KeyUp inserts Combo1.Text when var is 3 and Combo4.Text when varquattro is 3. These
        ' lists give the heading prefixes and time-of-day suffixes.
        Combo1.Items.Add("INT. - ")
        Combo1.Items.Add("EST. - ")
        Combo1.Items.Add("INT. ")
        Combo1.Items.Add("EST. ")
        Combo1.Items.Add("INTERNO - ")
        Combo1.Items.Add("ESTERNO - ")
        Combo1.Items.Add(" - Int.")
        Combo1.Items.Add(" - Est.")
        Combo1.SelectedIndex = 0

        Combo4.Items.Add(" - GIORNO")
        Combo4.Items.Add(" - NOTTE")

        ' The five types fill indices 0 to 4, which KeyUp selects in American mode from the Text1,
        ' Text3, Text18, Text7 and Text15 indents.
        Combo5.Items.Add("Azione")
        Combo5.Items.Add("Personaggio")
        Combo5.Items.Add("Parentesi")
        Combo5.Items.Add("Dialogo")
        Combo5.Items.Add("Transizione")

        Combo5.SelectedIndex = 0

        Combo4.SelectedIndex = 0
        VB6.ShowForm(Form4, 0, Me)
        RichTextBox2_Click(RichTextBox2, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' With the pointer over the form itself, the status bar shows the help key, as the editor and
    ''' notepad handlers show their own box names.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        On Error GoTo comeform

        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        StatusBar2.Items.Item(0).Text = "Help Jfilm - F1"

comeform:
    End Sub

End Class
