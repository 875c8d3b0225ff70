Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents zz As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mscene As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tr As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents vi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents az As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents per As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pa As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dia As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tra As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu300 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents azf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pef As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents diaf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents traf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents france As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents intscIta As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents azita As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents peita As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents italiano As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu607 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents salvauto As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents v As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnu303 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu301 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents vv As System.Windows.Forms.ToolStripSeparator
    Public WithEvents thesaurus As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Stats As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents restasudialogo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents numscene As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents vvv As System.Windows.Forms.ToolStripSeparator
    Public WithEvents caricanote As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents salvanote As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnustrumenti As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu401 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu402 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu400 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
End Class
