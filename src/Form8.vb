Option Strict Off
Option Explicit On
' Statistiche: characters, words, lines and pages of Form1's script, the pages counted by Text5
' lines a page as the status bar counts them in RichTextBox1_KeyUp.
Friend Class Form8
	Inherits System.Windows.Forms.Form

	Private Sub Form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim testo As String = Form1.RichTextBox1.Text
		Dim righe As Integer = Form1.RichTextBox1.GetLineFromCharIndex(Len(testo))
		Dim pagine As Integer = 0
		Do While righe > Val(Form1.Text5.Text) * pagine - 1
			pagine = pagine + 1
		Loop
		Label1.Text = "Caratteri: " & Len(testo)
		Label2.Text = "Parole: " & testo.Split(New Char() {" "c, vbTab, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
		Label3.Text = "Righe: " & (righe + 1)
		Label4.Text = "Pagine: " & pagine
	End Sub
End Class
