Option Strict Off
Option Explicit On
' Print preview and print of Form1's script: one PrintDocument lays the text over the pages for
' both, on the printer chosen in File > Imposta stampante.
Friend Class SampleFrame
	Inherits System.Windows.Forms.Form
	Dim stampato As Integer
	Dim inizi As New List(Of Integer)

	Private Sub SampleFrame_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		PrintDocument1.PrinterSettings = Form1.CommonDialog1Print.PrinterSettings
		PrintPreviewControl1.InvalidatePreview()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' The preview leaves its own controller on the document; the print goes to the printer.
		PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
		PrintDocument1.Print()
	End Sub

	' The pages are laid out once a run, measured in hundredths of an inch on a bitmap, so that the
	' preview and the printer, whose own measures differ, break the text at the same places.
	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		Dim pagina As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings
		Dim area As New SizeF(pagina.Bounds.Width - pagina.Margins.Left - pagina.Margins.Right, pagina.Bounds.Height - pagina.Margins.Top - pagina.Margins.Bottom)
		Dim testo As String = Form1.RichTextBox1.Text
		Dim inizio, caratteri, righe As Integer
		inizi.Clear()
		Using foglio As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(foglio)
			g.PageUnit = GraphicsUnit.Inch
			g.PageScale = 0.01!
			Do
				inizi.Add(inizio)
				g.MeasureString(Mid(testo, inizio + 1), Form1.RichTextBox1.Font, area, StringFormat.GenericTypographic, caratteri, righe)
				inizio = inizio + caratteri
			Loop While inizio < Len(testo) And caratteri > 0
		End Using
		stampato = 0
	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		Dim pagina As Integer = inizi.IndexOf(stampato)
		Dim fine As Integer = If(pagina + 1 < inizi.Count, inizi(pagina + 1), Len(Form1.RichTextBox1.Text))
		Dim riquadro As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Top)
		e.Graphics.DrawString(Mid(Form1.RichTextBox1.Text, stampato + 1, fine - stampato), Form1.RichTextBox1.Font, Brushes.Black, riquadro, StringFormat.GenericTypographic)
		stampato = fine
		e.HasMorePages = pagina + 1 < inizi.Count
	End Sub
End Class
