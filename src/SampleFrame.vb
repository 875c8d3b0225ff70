Option Strict Off
Option Explicit On
' Print preview and print of Form1's script: one PrintDocument lays the text over the pages for
' both, on the printer chosen in File > Imposta stampante.
Friend Class SampleFrame
	Inherits System.Windows.Forms.Form
	Dim stampato As Integer

	Private Sub SampleFrame_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		PrintDocument1.PrinterSettings = Form1.CommonDialog1Print.PrinterSettings
		PrintPreviewControl1.InvalidatePreview()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		PrintDocument1.Print()
	End Sub

	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		stampato = 0
	End Sub

	' Each page takes as much of the rest of the text as fits in its margins.
	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		Dim resto As String = Mid(Form1.RichTextBox1.Text, stampato + 1)
		Dim caratteri, righe As Integer
		e.Graphics.MeasureString(resto, Form1.RichTextBox1.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, caratteri, righe)
		e.Graphics.DrawString(Strings.Left(resto, caratteri), Form1.RichTextBox1.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
		stampato = stampato + caratteri
		e.HasMorePages = stampato < Len(Form1.RichTextBox1.Text)
	End Sub
End Class
