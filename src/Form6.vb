' The Tasti rapidi window: the shortcuts of the script's format, one group of labels a format,
' shown and hidden by Form1 when the format changes.
Friend Class Form6
	Inherits System.Windows.Forms.Form
End Class
