' Lays out the main editing window on resize and handles the exit prompt, the switch to Italian
' mode, importing a text file, and page, print and indent commands for RichTextBox1. The Resize
' handler converts each pixel value to twips so offsets can be written in twips, then places a
' central RichTextBox1, a row of combo boxes with labels, an image strip and a side RichTextBox4
' that fills the space to the right. Two shared flags, pvolta and start, each run a one-time
' layout and are then set to 1, so later resizes skip those blocks. The exit and Italian-mode
' handlers act only while status bar item 4 reads "Jfilm 3", ask a Yes/No/Cancel question, and run
' mnu102_Click before discarding content on Yes. Every handler except intscIta_Click uses On Error
' GoTo L0, and L0 sits just before End Sub, so any runtime error silently skips the rest of that
' handler.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Every pass sizes the editor from the form's height and re-centres it horizontally. Each
	''' child control is then positioned from the one before it, so the statement order matters: a
	''' combo placed before its left neighbour would use that neighbour's old position.
	''' </summary>
	Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo L0

        ' The first time this runs, pvolta is not 1, and the whole first-time layout below is
        ' applied before the usual per-resize layout.
        If Not pvolta = 1 Then
            RichTextBox1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2320)

            ' Centring uses half the form width minus half the box width. For example, a
            ' 12000-twip form and a 9000-twip box give 6000 - 4500 = 1500 twips.
            RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)
            RichTextBox2.Left = RichTextBox1.Left
            Combo1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) - 10)
            combo3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(Combo1.Width) + 44)
            Combo4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + VB6.PixelsToTwipsX(combo3.Width) + 49)
            Combo2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + VB6.PixelsToTwipsX(Combo4.Width) + 44)
            Combo5.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + VB6.PixelsToTwipsX(Combo2.Width) + 114)
            Label5.Left = Combo5.Left
            Label7.Left = Combo5.Left
            Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + 30)
            Label3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + 38)
            Label4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + 30)
            Label2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + 30)

            ' The box is widened to the form width less 110 twips, then re-centred with an extra
            ' 60-twip shift to the left.
            RichTextBox1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 110)

            RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2 - 60)
            Image1.Width = RichTextBox1.Width


            Image1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2 - 20)
            Label7.Visible = False
            RichTextBox4.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(RichTextBox1.Height) - 50)
            RichTextBox4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(RichTextBox1.Width))
            RichTextBox4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(RichTextBox4.Left))
            ' Setting pvolta here keeps this block from running on any later resize.
            pvolta = 1

        End If

        ' The editor keeps a fixed margin of 2450 twips below its bottom edge, and RichTextBox4 is
        ' 50 twips shorter than the editor. For example, a 9000-twip form height gives 6550 and
        ' 6500 twips.
        RichTextBox1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2450)
        RichTextBox4.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(RichTextBox1.Height) - 50)
        RichTextBox1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2450)
        ' posiz orizz costanti nel ridimensionamento
        RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)
        ' On a form narrower than the editor, the centring formula goes negative, so the left edge
        ' is held at 1 twip.
        If VB6.PixelsToTwipsX(RichTextBox1.Left) < 1 Then RichTextBox1.Left = VB6.TwipsToPixelsX(1)
        RichTextBox2.Left = RichTextBox1.Left

        Combo1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) - 10)


        ' The combos are chained left to right, each starting 44 twips after the right edge of the
        ' one before it. Combo5 gets a wider 114-twip gap.
        combo3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + VB6.PixelsToTwipsX(Combo1.Width) + 44)
        Combo4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + VB6.PixelsToTwipsX(combo3.Width) + 44)
        Combo2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + VB6.PixelsToTwipsX(Combo4.Width) + 44)

        Combo5.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + VB6.PixelsToTwipsX(Combo2.Width) + 114)
        Label5.Left = Combo5.Left


        Label5.Left = Combo5.Left


        ' Each label sits a fixed 30 or 39 twips inside the left edge of its combo, so the labels
        ' move together with the chain.
        Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + 30)
        Label3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + 39)
        Label4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + 30)
        Label2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + 30)

        Image1.Width = RichTextBox1.Width

        Image1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2 - 20)

        If VB6.PixelsToTwipsX(Image1.Left) < 1 Then Image1.Left = VB6.TwipsToPixelsX(1)

        RichTextBox2.Left = RichTextBox1.Left

        ' RichTextBox4 starts at the editor's right edge and takes all the remaining form width.
        RichTextBox4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(RichTextBox1.Width))
        RichTextBox3.Left = RichTextBox1.Left
        RichTextBox4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(RichTextBox4.Left))

        'Est. facemmo il lancio nello start
        ' in modo tale che il box sia piccolo e le coordinate giuste.
        If start = 0 Then
            ' start is 0 only until this block has run once. It fixes the editor at 9350 twips and
            ' rebuilds the layout around that width.
            RichTextBox1.Width = VB6.TwipsToPixelsX(9350)

            RichTextBox1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)

            RichTextBox2.Left = RichTextBox1.Left
            RichTextBox3.Left = RichTextBox1.Left


            ' Form6 is placed at half the editor's left offset minus 750 twips. For example, on a
            ' 14000-twip form the editor's left is 7000 - 4675 = 2325, so Form6.Left is 1162.5 -
            ' 750 = 412.5 twips.
            Form6.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) / 2 - 750)
            Image1.Width = RichTextBox1.Width

            Image1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2 - VB6.PixelsToTwipsX(RichTextBox1.Width) / 2)

            RichTextBox4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + VB6.PixelsToTwipsX(RichTextBox1.Width))
            ' On the same 14000-twip form, RichTextBox4 starts at 2325 + 9350 = 11675 and is 14000
            ' - 11675 - 400 = 1925 twips wide.
            RichTextBox4.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(RichTextBox4.Left) - 400)

            Label7.Visible = True
            RichTextBox4.Visible = True
            Label7.Left = RichTextBox4.Left


            bn.Text = "&Nascondi block note"
            Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) + 20)
            Combo1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(RichTextBox1.Left) - 10)

            combo3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + VB6.PixelsToTwipsX(Combo1.Width) + 44)

            Combo4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + VB6.PixelsToTwipsX(combo3.Width) + 44)
            Combo2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + VB6.PixelsToTwipsX(Combo4.Width) + 44)
            Combo5.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + VB6.PixelsToTwipsX(Combo2.Width) + 114)
            Label5.Left = Combo5.Left


            Label1.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo1.Left) + 30)
            Label3.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(combo3.Left) + 39)
            Label4.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo4.Left) + 30)
            Label2.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Combo2.Left) + 30)

            Label7.Left = RichTextBox4.Left


            ' If the sinistra menu item is checked, the check moves to normale, so the start
            ' layout always begins with normale checked.
            If sinistra.Checked = True Then
                sinistra.Checked = False
                normale.Checked = True
            End If
            start = 1

        End If


        Exit Sub
' Errors land here and end the handler, leaving any controls not yet moved where they were.
L0:
    End Sub




	''' <summary>
	''' No Handles clause is shown, so this runs only when called. Cc stays 0 unless the prompt is
	''' shown.
	''' </summary>
	Private Sub Form_Terminate_Renamed()

		Dim Cc As Integer
        On Error GoTo L0

        ' Content is offered for saving only while status bar item 4 reads "Jfilm 3". An empty
        ' editor ends the application at once.
        If StatusBar2.Items(4).Text = "Jfilm 3" Then
            If RichTextBox1.Text <> "" Then
                Cc = MsgBox("Vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel, "")
                If Cc = MsgBoxResult.Yes Then
                    ' On Yes, the mnu102 menu handler runs, Form2's two lists are cleared, and End
                    ' terminates the program.
                    Call mnu102_Click(mnu102, New System.EventArgs())
                    Form2.List2.Items.Clear()
                    Form2.List3.Items.Clear()
                    End
                End If

            Else
                End
            End If
        End If


        ' No ends the program. Cancel, and the untouched 0 left when the status text differs, both
        ' fall through and leave the application running.
        If Cc = MsgBoxResult.No Then End

        Exit Sub
L0:
	End Sub


	''' <summary>
	''' Removes bold, underline and italic from the selection. While status bar item 4 reads "Jfilm
	''' 3", it asks about saving and, on Yes or No, resets the editor into Italian mode.
	''' </summary>
	Sub i_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles i.Click

		' Imposta per il richTextBox
		' Il tipo di stile e forma a italiano.
		On Error GoTo L0

		' Bold, underline and italic are removed from the selection.
		RichTextBox1.SelectionFont = VB6.FontChangeBold(RichTextBox1.SelectionFont, False)
		RichTextBox1.SelectionFont = VB6.FontChangeUnderline(RichTextBox1.SelectionFont, False)
		RichTextBox1.SelectionFont = VB6.FontChangeItalic(RichTextBox1.SelectionFont, False)

		' Ca is a String compared with MsgBoxResult values, which Option Strict Off allows through
		' implicit conversion. Cancel matches neither branch, so nothing is reset.
		If StatusBar2.Items(4).Text = "Jfilm 3" Then

			Dim Ca As String

            Ca = MsgBox("Vuoi salvare prima di uscire? " & CommonDialog1Open.FileName, MsgBoxStyle.YesNoCancel, "")
			If Ca = MsgBoxResult.Yes Then
                Call mnu102_Click(mnu102, New System.EventArgs())
                ' salvato is checked right after mnu102_Click. If it is False, the handler returns
                ' before clearing anything, and Form5 is not closed.
                If Not salvato Then Exit Sub
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                RichTextBox1.Text = ""
                RichTextBox2.Text = ""
                ' Val reads only the leading numeric part of Text9, so text that does not begin
                ' with a number gives 0, and Text6 becomes 0.
                Text6.Text = Val(Text9.Text) * 57.4

                france.Enabled = False
                italiano.Enabled = True
                mnu300.Enabled = False
                RichTextBox1.Enabled = True

                i.Checked = True
                a.Checked = False
                f.Checked = False
                StatusBar2.Items(3).Text = "Italiano"
                Combo2.Items.Clear()
                combo3.Items.Clear()

                List1.Items.Clear()
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                Combo5.Items.Clear()
                ' Combo5 is refilled with exactly these two entries, and the first one is
                ' selected.
                Combo5.Items.Add("Azione")
                Combo5.Items.Add("Personaggio/Dialogo")
                Combo5.SelectedIndex = 0
                Form6.Label8.Visible = True
                Form6.Label14.Visible = True
                Form6.Label15.Visible = True
                Form6.Label7.Visible = True
                Form6.Label12.Visible = False
                Form6.Label10.Visible = False
                Form6.Label11(0).Visible = False
                Form6.Label11(2).Visible = False
                Form6.Label11(3).Visible = False
                Form6.Label9.Visible = False
                Form6.Label13.Visible = False
                Form6.Label5(0).Visible = False

                Form6.Label5(1).Visible = False
                Form6.Label5(3).Visible = False

            End If


			' The No branch performs the same reset as Yes but skips saving, so any unsaved text
			' is lost.
			If Ca = MsgBoxResult.No Then

                RichTextBox1.Text = ""
                RichTextBox2.Text = ""
                Text6.Text = Val(Text9.Text) * 57.4
                france.Enabled = False
                italiano.Enabled = True
                mnu300.Enabled = False
                RichTextBox1.Enabled = True
                i.Checked = True
                a.Checked = False
                f.Checked = False
                StatusBar2.Items(3).Text = "Italiano"
                Combo2.Items.Clear()
                combo3.Items.Clear()

                List1.Items.Clear()
                Form2.List2.Items.Clear()
                Form2.List3.Items.Clear()
                Combo5.Items.Clear()
                Combo5.Items.Add("Azione")
                Combo5.Items.Add("Personaggio/Dialogo")
                Combo5.SelectedIndex = 0
                Form6.Label8.Visible = True
                Form6.Label14.Visible = True
                Form6.Label15.Visible = True
                Form6.Label7.Visible = True
                Form6.Label12.Visible = False
                Form6.Label10.Visible = False
                Form6.Label11(0).Visible = False
                Form6.Label11(2).Visible = False
                Form6.Label11(3).Visible = False
                Form6.Label9.Visible = False
                Form6.Label13.Visible = False
                Form6.Label5(0).Visible = False

                Form6.Label5(1).Visible = False
                Form6.Label5(3).Visible = False

            End If

		End If


		' Form5 is closed on every path that gets here, including when the status text is not
		' "Jfilm 3".
		Form5.Close()
		Exit Sub
L0:
	End Sub
	''' <summary>
	''' Clears both dialogs' file names and gives them the same two filters, so index 1 means plain
	''' text and index 2 means RTF in both.
	''' </summary>
	Sub imp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imp.Click
		On Error GoTo L0

		CommonDialog1Open.FileName = ""
		CommonDialog1Save.FileName = ""
		CommonDialog1Open.ShowReadOnly = False
		CommonDialog1Open.Filter = "File di testo(*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf"
		CommonDialog1Save.Filter = "File di testo(*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf"
		CommonDialog1Open.FilterIndex = 1
		CommonDialog1Save.FilterIndex = 1
        CommonDialog1Open.ShowDialog()
		' The save dialog gets the chosen name, so a later save from that dialog starts with the
		' imported file.
		CommonDialog1Save.FileName = CommonDialog1Open.FileName


        ' FilterIndex after the dialog reflects the filter the user picked, and it decides whether
        ' the file is read as plain text or parsed as RTF.
        If CommonDialog1Open.FilterIndex = 1 Then
            RichTextBox1.LoadFile(CommonDialog1Open.FileName, RichTextBoxStreamType.PlainText)
        End If

        If CommonDialog1Open.FilterIndex = 2 Then
            RichTextBox1.LoadFile(CommonDialog1Open.FileName, RichTextBoxStreamType.RichText)

        End If

		' If LoadFile raises an error, the handler jumps to L0 and the window title keeps its
		' previous value.
		Me.Text = "Jfilm - sceneggiatura  " & CommonDialog1Open.FileName
        Exit Sub
L0:
	End Sub

	Sub impopag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles impopag.Click

		On Error GoTo L0


		' Shows SampleFrame modally, so this handler waits until that form is closed.
		SampleFrame.ShowDialog()

        Exit Sub
L0:

	End Sub

	Sub impostamp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles impostamp.Click
		On Error GoTo L0

        If RichTextBox1.SelectionLength = 0 Then
        End If

        ' The print dialog's result is not read here.
        CommonDialog1Print.ShowDialog()

        Exit Sub
L0:
	End Sub

	Sub intscIta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles intscIta.Click

        ' Clears the left and right indents of the selection and aligns it left. With no error
        ' handler in this method, any error from the RichTextBox reaches the caller.
        RichTextBox1.SelectionIndent = VB6.TwipsToPixelsX(0)
        RichTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
        RichTextBox1.SelectionRightIndent = VB6.TwipsToPixelsX(0)
    End Sub
End Class
