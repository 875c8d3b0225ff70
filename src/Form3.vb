' The registration dialog: the licensee's name (Text2) and code (Text1), as Form1_Load reads them
' from a valid licence file. It reads and writes no file itself.
Friend Class Form3
	Inherits System.Windows.Forms.Form
End Class
