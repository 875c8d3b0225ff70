' The splash that Form1_Load shows and Form1's Timer1 closes.
Friend Class Form4
	Inherits System.Windows.Forms.Form
End Class
