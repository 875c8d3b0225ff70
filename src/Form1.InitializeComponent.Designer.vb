Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Combo2 = New System.Windows.Forms.ComboBox
		Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
		Me.Combo5 = New System.Windows.Forms.ComboBox
		Me.List2 = New System.Windows.Forms.ListBox
		Me.List1 = New System.Windows.Forms.ListBox
		Me.txt1 = New System.Windows.Forms.TextBox
		Me.azitatxt1 = New System.Windows.Forms.TextBox
		Me.quattro = New System.Windows.Forms.TextBox
		Me.tre = New System.Windows.Forms.TextBox
		Me.due = New System.Windows.Forms.TextBox
		Me.uno = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Text20 = New System.Windows.Forms.TextBox
		Me.Text19 = New System.Windows.Forms.TextBox
		Me.Text18 = New System.Windows.Forms.TextBox
		Me.Text17 = New System.Windows.Forms.TextBox
		Me.Text16 = New System.Windows.Forms.TextBox
		Me.Text15 = New System.Windows.Forms.TextBox
		Me.Text14 = New System.Windows.Forms.TextBox
		Me.Text13 = New System.Windows.Forms.TextBox
		Me.Text12 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Text10 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.sotto = New System.Windows.Forms.TextBox
		Me.sopra = New System.Windows.Forms.TextBox
		Me.StatusBar2 = New System.Windows.Forms.StatusStrip
		Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
		Me.Toolbar2 = New System.Windows.Forms.ToolStrip
		Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
		Me._Toolbar2_Button1 = New System.Windows.Forms.ToolStripDropDownButton
		Me._Toolbar2_Button1_ButtonMenu1 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button1_ButtonMenu2 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button1_ButtonMenu3 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button2 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button3 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button4 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button5 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button6 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button7 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button8 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button9 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button10 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button11 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button12 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button13 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button14 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button15 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button16 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button17 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button18 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button19 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button20 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button21 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button22 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button23 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button24 = New System.Windows.Forms.ToolStripButton
		Me._Toolbar2_Button25 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me._Toolbar2_Button26 = New System.Windows.Forms.ToolStripDropDownButton
		Me._Toolbar2_Button26_ButtonMenu1 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu2 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu3 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu4 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu5 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu6 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu7 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button26_ButtonMenu8 = New System.Windows.Forms.ToolStripMenuItem
		Me._Toolbar2_Button27 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
		Me._Toolbar2_Button28 = New System.Windows.Forms.ToolStripButton
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.combo3 = New System.Windows.Forms.ComboBox
		Me.Combo4 = New System.Windows.Forms.ComboBox
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
		Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
		Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
		Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnu100 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu103 = New System.Windows.Forms.ToolStripMenuItem
		Me.a = New System.Windows.Forms.ToolStripMenuItem
		Me.f = New System.Windows.Forms.ToolStripMenuItem
		Me.i = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu101 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu102 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu104 = New System.Windows.Forms.ToolStripSeparator
		Me.imp = New System.Windows.Forms.ToolStripMenuItem
		Me.esporta = New System.Windows.Forms.ToolStripMenuItem
		Me.inter = New System.Windows.Forms.ToolStripSeparator
		Me.impopag = New System.Windows.Forms.ToolStripMenuItem
		Me.impostamp = New System.Windows.Forms.ToolStripMenuItem
		Me.preview = New System.Windows.Forms.ToolStripMenuItem
		Me.esp = New System.Windows.Forms.ToolStripSeparator
		Me.mnu106 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu700 = New System.Windows.Forms.ToolStripMenuItem
		Me.AnnullaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.RipristinaUltimaOperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu606 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu701 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu702 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu703 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu603 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu604 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu605 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSoscolo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu704 = New System.Windows.Forms.ToolStripSeparator
		Me.mnu705 = New System.Windows.Forms.ToolStripMenuItem
		Me.vi = New System.Windows.Forms.ToolStripMenuItem
		Me.normale = New System.Windows.Forms.ToolStripMenuItem
		Me.bestfit = New System.Windows.Forms.ToolStripMenuItem
		Me.sinistra = New System.Windows.Forms.ToolStripMenuItem
		Me.zz = New System.Windows.Forms.ToolStripSeparator
		Me.mscene = New System.Windows.Forms.ToolStripMenuItem
		Me.bn = New System.Windows.Forms.ToolStripMenuItem
		Me.tr = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu300 = New System.Windows.Forms.ToolStripMenuItem
		Me.az = New System.Windows.Forms.ToolStripMenuItem
		Me.per = New System.Windows.Forms.ToolStripMenuItem
		Me.pa = New System.Windows.Forms.ToolStripMenuItem
		Me.dia = New System.Windows.Forms.ToolStripMenuItem
		Me.tra = New System.Windows.Forms.ToolStripMenuItem
		Me.france = New System.Windows.Forms.ToolStripMenuItem
		Me.azf = New System.Windows.Forms.ToolStripMenuItem
		Me.pef = New System.Windows.Forms.ToolStripMenuItem
		Me.diaf = New System.Windows.Forms.ToolStripMenuItem
		Me.traf = New System.Windows.Forms.ToolStripMenuItem
		Me.italiano = New System.Windows.Forms.ToolStripMenuItem
		Me.intscIta = New System.Windows.Forms.ToolStripMenuItem
		Me.azita = New System.Windows.Forms.ToolStripMenuItem
		Me.peita = New System.Windows.Forms.ToolStripMenuItem
		Me.mnustrumenti = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu303 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu301 = New System.Windows.Forms.ToolStripMenuItem
		Me.v = New System.Windows.Forms.ToolStripSeparator
		Me.mnu607 = New System.Windows.Forms.ToolStripMenuItem
		Me.salvauto = New System.Windows.Forms.ToolStripMenuItem
		Me.vv = New System.Windows.Forms.ToolStripSeparator
		Me.thesaurus = New System.Windows.Forms.ToolStripMenuItem
		Me.Stats = New System.Windows.Forms.ToolStripMenuItem
		Me.restasudialogo = New System.Windows.Forms.ToolStripMenuItem
		Me.numscene = New System.Windows.Forms.ToolStripMenuItem
		Me.vvv = New System.Windows.Forms.ToolStripSeparator
		Me.caricanote = New System.Windows.Forms.ToolStripMenuItem
		Me.salvanote = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu400 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu401 = New System.Windows.Forms.ToolStripMenuItem
		Me.mnu402 = New System.Windows.Forms.ToolStripMenuItem
		Me.commonDialog1font = New System.Windows.Forms.FontDialog
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.StatusBar2.SuspendLayout()
		Me.Toolbar2.SuspendLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Combo2
		'
		Me.Combo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo2.Location = New System.Drawing.Point(555, 69)
		Me.Combo2.Name = "Combo2"
		Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo2.Size = New System.Drawing.Size(174, 24)
		Me.Combo2.TabIndex = 4
		Me.ToolTip1.SetToolTip(Me.Combo2, "list of characters")
		'
		'RichTextBox4
		'
		Me.RichTextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.RichTextBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RichTextBox4.Location = New System.Drawing.Point(768, 113)
		Me.RichTextBox4.Name = "RichTextBox4"
		Me.RichTextBox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.RichTextBox4.Size = New System.Drawing.Size(113, 449)
		Me.RichTextBox4.TabIndex = 45
		Me.RichTextBox4.TabStop = False
		Me.RichTextBox4.Text = ""
		'
		'Combo5
		'
		Me.Combo5.BackColor = System.Drawing.SystemColors.Window
		Me.Combo5.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.Combo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
		Me.Combo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Combo5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo5.Location = New System.Drawing.Point(736, 69)
		Me.Combo5.Name = "Combo5"
		Me.Combo5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo5.Size = New System.Drawing.Size(145, 24)
		Me.Combo5.TabIndex = 43
		Me.Combo5.TabStop = False
		Me.Combo5.Text = "Combo5"
		'
		'List2
		'
		Me.List2.BackColor = System.Drawing.SystemColors.Window
		Me.List2.Cursor = System.Windows.Forms.Cursors.Default
		Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List2.Location = New System.Drawing.Point(8, 544)
		Me.List2.Name = "List2"
		Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List2.Size = New System.Drawing.Size(81, 56)
		Me.List2.TabIndex = 42
		Me.List2.Visible = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.Location = New System.Drawing.Point(8, 472)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(81, 69)
		Me.List1.TabIndex = 15
		Me.List1.TabStop = False
		Me.List1.Visible = False
		'
		'txt1
		'
		Me.txt1.AcceptsReturn = True
		Me.txt1.BackColor = System.Drawing.SystemColors.Window
		Me.txt1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt1.Location = New System.Drawing.Point(45, 78)
		Me.txt1.MaxLength = 0
		Me.txt1.Name = "txt1"
		Me.txt1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt1.Size = New System.Drawing.Size(33, 20)
		Me.txt1.TabIndex = 40
		Me.txt1.Text = "0"
		Me.txt1.Visible = False
		'
		'azitatxt1
		'
		Me.azitatxt1.AcceptsReturn = True
		Me.azitatxt1.BackColor = System.Drawing.SystemColors.Window
		Me.azitatxt1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.azitatxt1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.azitatxt1.Location = New System.Drawing.Point(13, 78)
		Me.azitatxt1.MaxLength = 0
		Me.azitatxt1.Name = "azitatxt1"
		Me.azitatxt1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.azitatxt1.Size = New System.Drawing.Size(25, 20)
		Me.azitatxt1.TabIndex = 39
		Me.azitatxt1.Text = "75"
		Me.azitatxt1.Visible = False
		'
		'quattro
		'
		Me.quattro.AcceptsReturn = True
		Me.quattro.BackColor = System.Drawing.SystemColors.Window
		Me.quattro.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.quattro.ForeColor = System.Drawing.SystemColors.WindowText
		Me.quattro.Location = New System.Drawing.Point(69, 134)
		Me.quattro.MaxLength = 0
		Me.quattro.Name = "quattro"
		Me.quattro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.quattro.Size = New System.Drawing.Size(20, 20)
		Me.quattro.TabIndex = 38
		Me.quattro.Text = "31"
		Me.quattro.Visible = False
		'
		'tre
		'
		Me.tre.AcceptsReturn = True
		Me.tre.BackColor = System.Drawing.SystemColors.Window
		Me.tre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tre.Location = New System.Drawing.Point(69, 110)
		Me.tre.MaxLength = 0
		Me.tre.Name = "tre"
		Me.tre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tre.Size = New System.Drawing.Size(20, 20)
		Me.tre.TabIndex = 37
		Me.tre.Text = "26"
		Me.tre.Visible = False
		'
		'due
		'
		Me.due.AcceptsReturn = True
		Me.due.BackColor = System.Drawing.SystemColors.Window
		Me.due.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.due.ForeColor = System.Drawing.SystemColors.WindowText
		Me.due.Location = New System.Drawing.Point(45, 134)
		Me.due.MaxLength = 0
		Me.due.Name = "due"
		Me.due.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.due.Size = New System.Drawing.Size(20, 20)
		Me.due.TabIndex = 36
		Me.due.Text = "31"
		Me.due.Visible = False
		'
		'uno
		'
		Me.uno.AcceptsReturn = True
		Me.uno.BackColor = System.Drawing.SystemColors.Window
		Me.uno.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.uno.ForeColor = System.Drawing.SystemColors.WindowText
		Me.uno.Location = New System.Drawing.Point(45, 110)
		Me.uno.MaxLength = 0
		Me.uno.Name = "uno"
		Me.uno.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.uno.Size = New System.Drawing.Size(20, 20)
		Me.uno.TabIndex = 35
		Me.uno.Text = "26"
		Me.uno.Visible = False
		'
		'Text6
		'
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(40, 354)
		Me.Text6.MaxLength = 0
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(33, 20)
		Me.Text6.TabIndex = 12
		Me.Text6.TabStop = False
		Me.Text6.Text = "4320"
		Me.Text6.Visible = False
		'
		'Text9
		'
		Me.Text9.AcceptsReturn = True
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text9.Location = New System.Drawing.Point(37, 198)
		Me.Text9.MaxLength = 0
		Me.Text9.Name = "Text9"
		Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text9.Size = New System.Drawing.Size(25, 20)
		Me.Text9.TabIndex = 34
		Me.Text9.Text = "75"
		Me.Text9.Visible = False
		'
		'Text20
		'
		Me.Text20.AcceptsReturn = True
		Me.Text20.BackColor = System.Drawing.SystemColors.Window
		Me.Text20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text20.Location = New System.Drawing.Point(8, 354)
		Me.Text20.MaxLength = 0
		Me.Text20.Name = "Text20"
		Me.Text20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text20.Size = New System.Drawing.Size(25, 20)
		Me.Text20.TabIndex = 33
		Me.Text20.Text = "30"
		Me.Text20.Visible = False
		'
		'Text19
		'
		Me.Text19.AcceptsReturn = True
		Me.Text19.BackColor = System.Drawing.SystemColors.Window
		Me.Text19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text19.Location = New System.Drawing.Point(72, 322)
		Me.Text19.MaxLength = 0
		Me.Text19.Name = "Text19"
		Me.Text19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text19.Size = New System.Drawing.Size(25, 20)
		Me.Text19.TabIndex = 32
		Me.Text19.Text = "42"
		Me.Text19.Visible = False
		'
		'Text18
		'
		Me.Text18.AcceptsReturn = True
		Me.Text18.BackColor = System.Drawing.SystemColors.Window
		Me.Text18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text18.Location = New System.Drawing.Point(40, 322)
		Me.Text18.MaxLength = 0
		Me.Text18.Name = "Text18"
		Me.Text18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text18.Size = New System.Drawing.Size(25, 20)
		Me.Text18.TabIndex = 31
		Me.Text18.Text = "40"
		Me.Text18.Visible = False
		'
		'Text17
		'
		Me.Text17.AcceptsReturn = True
		Me.Text17.BackColor = System.Drawing.SystemColors.Window
		Me.Text17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text17.Location = New System.Drawing.Point(8, 322)
		Me.Text17.MaxLength = 0
		Me.Text17.Name = "Text17"
		Me.Text17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text17.Size = New System.Drawing.Size(25, 20)
		Me.Text17.TabIndex = 30
		Me.Text17.Text = "7"
		Me.Text17.Visible = False
		'
		'Text16
		'
		Me.Text16.AcceptsReturn = True
		Me.Text16.BackColor = System.Drawing.SystemColors.Window
		Me.Text16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text16.Location = New System.Drawing.Point(72, 290)
		Me.Text16.MaxLength = 0
		Me.Text16.Name = "Text16"
		Me.Text16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text16.Size = New System.Drawing.Size(25, 20)
		Me.Text16.TabIndex = 29
		Me.Text16.Text = "0"
		Me.Text16.Visible = False
		'
		'Text15
		'
		Me.Text15.AcceptsReturn = True
		Me.Text15.BackColor = System.Drawing.SystemColors.Window
		Me.Text15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text15.Location = New System.Drawing.Point(40, 290)
		Me.Text15.MaxLength = 0
		Me.Text15.Name = "Text15"
		Me.Text15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text15.Size = New System.Drawing.Size(25, 20)
		Me.Text15.TabIndex = 28
		Me.Text15.Text = "99"
		Me.Text15.Visible = False
		'
		'Text14
		'
		Me.Text14.AcceptsReturn = True
		Me.Text14.BackColor = System.Drawing.SystemColors.Window
		Me.Text14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text14.Location = New System.Drawing.Point(8, 290)
		Me.Text14.MaxLength = 0
		Me.Text14.Name = "Text14"
		Me.Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text14.Size = New System.Drawing.Size(25, 20)
		Me.Text14.TabIndex = 27
		Me.Text14.Text = "0"
		Me.Text14.Visible = False
		'
		'Text13
		'
		Me.Text13.AcceptsReturn = True
		Me.Text13.BackColor = System.Drawing.SystemColors.Window
		Me.Text13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text13.Location = New System.Drawing.Point(69, 238)
		Me.Text13.MaxLength = 0
		Me.Text13.Name = "Text13"
		Me.Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text13.Size = New System.Drawing.Size(25, 20)
		Me.Text13.TabIndex = 26
		Me.Text13.Text = "99"
		Me.Text13.Visible = False
		'
		'Text12
		'
		Me.Text12.AcceptsReturn = True
		Me.Text12.BackColor = System.Drawing.SystemColors.Window
		Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text12.Location = New System.Drawing.Point(37, 238)
		Me.Text12.MaxLength = 0
		Me.Text12.Name = "Text12"
		Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text12.Size = New System.Drawing.Size(25, 20)
		Me.Text12.TabIndex = 25
		Me.Text12.Text = "0"
		Me.Text12.Visible = False
		'
		'Text11
		'
		Me.Text11.AcceptsReturn = True
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text11.Location = New System.Drawing.Point(5, 238)
		Me.Text11.MaxLength = 0
		Me.Text11.Name = "Text11"
		Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text11.Size = New System.Drawing.Size(25, 20)
		Me.Text11.TabIndex = 24
		Me.Text11.Text = "0"
		Me.Text11.Visible = False
		'
		'Text10
		'
		Me.Text10.AcceptsReturn = True
		Me.Text10.BackColor = System.Drawing.SystemColors.Window
		Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text10.Location = New System.Drawing.Point(69, 198)
		Me.Text10.MaxLength = 0
		Me.Text10.Name = "Text10"
		Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text10.Size = New System.Drawing.Size(25, 20)
		Me.Text10.TabIndex = 23
		Me.Text10.Text = "0"
		Me.Text10.Visible = False
		'
		'Text7
		'
		Me.Text7.AcceptsReturn = True
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text7.Location = New System.Drawing.Point(5, 198)
		Me.Text7.MaxLength = 0
		Me.Text7.Name = "Text7"
		Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text7.Size = New System.Drawing.Size(25, 20)
		Me.Text7.TabIndex = 22
		Me.Text7.Text = "25"
		Me.Text7.Visible = False
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(69, 166)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(25, 20)
		Me.Text3.TabIndex = 21
		Me.Text3.Text = "52"
		Me.Text3.Visible = False
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(37, 166)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(25, 20)
		Me.Text2.TabIndex = 20
		Me.Text2.TabStop = False
		Me.Text2.Text = "0"
		Me.Text2.Visible = False
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(5, 166)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(25, 20)
		Me.Text1.TabIndex = 19
		Me.Text1.TabStop = False
		Me.Text1.Text = "0"
		Me.Text1.Visible = False
		'
		'sotto
		'
		Me.sotto.AcceptsReturn = True
		Me.sotto.BackColor = System.Drawing.SystemColors.Window
		Me.sotto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.sotto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.sotto.Location = New System.Drawing.Point(8, 140)
		Me.sotto.MaxLength = 0
		Me.sotto.Name = "sotto"
		Me.sotto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.sotto.Size = New System.Drawing.Size(25, 20)
		Me.sotto.TabIndex = 18
		Me.sotto.Visible = False
		'
		'sopra
		'
		Me.sopra.AcceptsReturn = True
		Me.sopra.BackColor = System.Drawing.SystemColors.Window
		Me.sopra.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.sopra.ForeColor = System.Drawing.SystemColors.WindowText
		Me.sopra.Location = New System.Drawing.Point(5, 110)
		Me.sopra.MaxLength = 0
		Me.sopra.Name = "sopra"
		Me.sopra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.sopra.Size = New System.Drawing.Size(25, 20)
		Me.sopra.TabIndex = 17
		Me.sopra.Visible = False
		'
		'StatusBar2
		'
		Me.StatusBar2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me._StatusBar2_Panel2, Me._StatusBar2_Panel3, Me._StatusBar2_Panel4, Me._StatusBar2_Panel5, Me.ToolStripProgressBar1})
		Me.StatusBar2.Location = New System.Drawing.Point(0, 664)
		Me.StatusBar2.Name = "StatusBar2"
		Me.StatusBar2.Size = New System.Drawing.Size(967, 22)
		Me.StatusBar2.TabIndex = 16
		'
		'_StatusBar2_Panel1
		'
		Me._StatusBar2_Panel1.AutoSize = False
		Me._StatusBar2_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar2_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel1.Name = "_StatusBar2_Panel1"
		Me._StatusBar2_Panel1.Size = New System.Drawing.Size(530, 22)
		Me._StatusBar2_Panel1.Spring = True
		Me._StatusBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_StatusBar2_Panel2
		'
		Me._StatusBar2_Panel2.AutoSize = False
		Me._StatusBar2_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar2_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel2.Name = "_StatusBar2_Panel2"
		Me._StatusBar2_Panel2.Size = New System.Drawing.Size(50, 22)
		'
		'_StatusBar2_Panel3
		'
		Me._StatusBar2_Panel3.AutoSize = False
		Me._StatusBar2_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar2_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel3.Name = "_StatusBar2_Panel3"
		Me._StatusBar2_Panel3.Size = New System.Drawing.Size(50, 22)
		'
		'_StatusBar2_Panel4
		'
		Me._StatusBar2_Panel4.AutoSize = False
		Me._StatusBar2_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar2_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel4.Name = "_StatusBar2_Panel4"
		Me._StatusBar2_Panel4.Size = New System.Drawing.Size(110, 22)
		'
		'_StatusBar2_Panel5
		'
		Me._StatusBar2_Panel5.AutoSize = False
		Me._StatusBar2_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me._StatusBar2_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel5.Name = "_StatusBar2_Panel5"
		Me._StatusBar2_Panel5.Size = New System.Drawing.Size(110, 22)
		'
		'ToolStripProgressBar1
		'
		Me.ToolStripProgressBar1.Maximum = 200
		Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
		Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
		'
		'Toolbar2
		'
		Me.Toolbar2.CanOverflow = False
		Me.Toolbar2.ImageList = Me.ImageList2
		Me.Toolbar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar2_Button1, Me._Toolbar2_Button2, Me._Toolbar2_Button3, Me._Toolbar2_Button4, Me._Toolbar2_Button5, Me._Toolbar2_Button6, Me._Toolbar2_Button7, Me._Toolbar2_Button8, Me._Toolbar2_Button9, Me._Toolbar2_Button10, Me._Toolbar2_Button11, Me._Toolbar2_Button12, Me._Toolbar2_Button13, Me._Toolbar2_Button14, Me._Toolbar2_Button15, Me._Toolbar2_Button16, Me._Toolbar2_Button17, Me._Toolbar2_Button18, Me._Toolbar2_Button19, Me._Toolbar2_Button20, Me._Toolbar2_Button21, Me._Toolbar2_Button22, Me.ToolStripSeparator1, Me._Toolbar2_Button23, Me._Toolbar2_Button24, Me._Toolbar2_Button25, Me.ToolStripSeparator2, Me._Toolbar2_Button26, Me._Toolbar2_Button27, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.ToolStripComboBox1, Me._Toolbar2_Button28})
		Me.Toolbar2.Location = New System.Drawing.Point(0, 24)
		Me.Toolbar2.Name = "Toolbar2"
		Me.Toolbar2.Size = New System.Drawing.Size(967, 25)
		Me.Toolbar2.TabIndex = 14
		'
		'ImageList2
		'
		Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList2.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ImageList2.Images.SetKeyName(0, "")
		Me.ImageList2.Images.SetKeyName(1, "")
		Me.ImageList2.Images.SetKeyName(2, "")
		Me.ImageList2.Images.SetKeyName(3, "")
		Me.ImageList2.Images.SetKeyName(4, "")
		Me.ImageList2.Images.SetKeyName(5, "")
		Me.ImageList2.Images.SetKeyName(6, "")
		Me.ImageList2.Images.SetKeyName(7, "")
		Me.ImageList2.Images.SetKeyName(8, "")
		Me.ImageList2.Images.SetKeyName(9, "")
		Me.ImageList2.Images.SetKeyName(10, "")
		Me.ImageList2.Images.SetKeyName(11, "")
		Me.ImageList2.Images.SetKeyName(12, "")
		Me.ImageList2.Images.SetKeyName(13, "")
		Me.ImageList2.Images.SetKeyName(14, "")
		Me.ImageList2.Images.SetKeyName(15, "")
		Me.ImageList2.Images.SetKeyName(16, "")
		Me.ImageList2.Images.SetKeyName(17, "")
		Me.ImageList2.Images.SetKeyName(18, "")
		Me.ImageList2.Images.SetKeyName(19, "")
		Me.ImageList2.Images.SetKeyName(20, "")
		Me.ImageList2.Images.SetKeyName(21, "")
		Me.ImageList2.Images.SetKeyName(22, "")
		Me.ImageList2.Images.SetKeyName(23, "")
		Me.ImageList2.Images.SetKeyName(24, "")
		Me.ImageList2.Images.SetKeyName(25, "")
		'
		'_Toolbar2_Button1
		'
		Me._Toolbar2_Button1.AutoSize = False
		Me._Toolbar2_Button1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar2_Button1_ButtonMenu1, Me._Toolbar2_Button1_ButtonMenu2, Me._Toolbar2_Button1_ButtonMenu3})
		Me._Toolbar2_Button1.ImageIndex = 0
		Me._Toolbar2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button1.Name = "_Toolbar2_Button1"
		Me._Toolbar2_Button1.Size = New System.Drawing.Size(37, 22)
		Me._Toolbar2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button1.ToolTipText = "New"
		'
		'_Toolbar2_Button1_ButtonMenu1
		'
		Me._Toolbar2_Button1_ButtonMenu1.Name = "_Toolbar2_Button1_ButtonMenu1"
		Me._Toolbar2_Button1_ButtonMenu1.Size = New System.Drawing.Size(135, 22)
		Me._Toolbar2_Button1_ButtonMenu1.Text = "Americano"
		'
		'_Toolbar2_Button1_ButtonMenu2
		'
		Me._Toolbar2_Button1_ButtonMenu2.Name = "_Toolbar2_Button1_ButtonMenu2"
		Me._Toolbar2_Button1_ButtonMenu2.Size = New System.Drawing.Size(135, 22)
		Me._Toolbar2_Button1_ButtonMenu2.Text = "Francese"
		'
		'_Toolbar2_Button1_ButtonMenu3
		'
		Me._Toolbar2_Button1_ButtonMenu3.Name = "_Toolbar2_Button1_ButtonMenu3"
		Me._Toolbar2_Button1_ButtonMenu3.Size = New System.Drawing.Size(135, 22)
		Me._Toolbar2_Button1_ButtonMenu3.Text = "Italiano"
		'
		'_Toolbar2_Button2
		'
		Me._Toolbar2_Button2.AutoSize = False
		Me._Toolbar2_Button2.ImageIndex = 1
		Me._Toolbar2_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button2.Name = "_Toolbar2_Button2"
		Me._Toolbar2_Button2.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button2.ToolTipText = "Apri..."
		'
		'_Toolbar2_Button3
		'
		Me._Toolbar2_Button3.AutoSize = False
		Me._Toolbar2_Button3.Enabled = False
		Me._Toolbar2_Button3.ImageIndex = 2
		Me._Toolbar2_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button3.Name = "_Toolbar2_Button3"
		Me._Toolbar2_Button3.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button3.ToolTipText = "Salva..."
		'
		'_Toolbar2_Button4
		'
		Me._Toolbar2_Button4.AutoSize = False
		Me._Toolbar2_Button4.Name = "_Toolbar2_Button4"
		Me._Toolbar2_Button4.Size = New System.Drawing.Size(6, 22)
		'
		'_Toolbar2_Button5
		'
		Me._Toolbar2_Button5.AutoSize = False
		Me._Toolbar2_Button5.Enabled = False
		Me._Toolbar2_Button5.ImageIndex = 21
		Me._Toolbar2_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button5.Name = "_Toolbar2_Button5"
		Me._Toolbar2_Button5.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button5.ToolTipText = "Stampa"
		'
		'_Toolbar2_Button6
		'
		Me._Toolbar2_Button6.AutoSize = False
		Me._Toolbar2_Button6.Enabled = False
		Me._Toolbar2_Button6.ImageIndex = 9
		Me._Toolbar2_Button6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button6.Name = "_Toolbar2_Button6"
		Me._Toolbar2_Button6.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button6.ToolTipText = "Anteprima di stampa..."
		Me._Toolbar2_Button6.Visible = False
		'
		'_Toolbar2_Button7
		'
		Me._Toolbar2_Button7.AutoSize = False
		Me._Toolbar2_Button7.Name = "_Toolbar2_Button7"
		Me._Toolbar2_Button7.Size = New System.Drawing.Size(6, 22)
		'
		'_Toolbar2_Button8
		'
		Me._Toolbar2_Button8.AutoSize = False
		Me._Toolbar2_Button8.ImageIndex = 3
		Me._Toolbar2_Button8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button8.Name = "_Toolbar2_Button8"
		Me._Toolbar2_Button8.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button8.ToolTipText = "Taglia"
		'
		'_Toolbar2_Button9
		'
		Me._Toolbar2_Button9.AutoSize = False
		Me._Toolbar2_Button9.ImageIndex = 4
		Me._Toolbar2_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button9.Name = "_Toolbar2_Button9"
		Me._Toolbar2_Button9.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button9.ToolTipText = "Copia"
		'
		'_Toolbar2_Button10
		'
		Me._Toolbar2_Button10.AutoSize = False
		Me._Toolbar2_Button10.ImageIndex = 5
		Me._Toolbar2_Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button10.Name = "_Toolbar2_Button10"
		Me._Toolbar2_Button10.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button10.ToolTipText = "Incolla"
		'
		'_Toolbar2_Button11
		'
		Me._Toolbar2_Button11.AutoSize = False
		Me._Toolbar2_Button11.Name = "_Toolbar2_Button11"
		Me._Toolbar2_Button11.Size = New System.Drawing.Size(6, 22)
		'
		'_Toolbar2_Button12
		'
		Me._Toolbar2_Button12.AutoSize = False
		Me._Toolbar2_Button12.ImageIndex = 6
		Me._Toolbar2_Button12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button12.Name = "_Toolbar2_Button12"
		Me._Toolbar2_Button12.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button12.ToolTipText = "Inserisci Ambiente"
		'
		'_Toolbar2_Button13
		'
		Me._Toolbar2_Button13.AutoSize = False
		Me._Toolbar2_Button13.ImageIndex = 7
		Me._Toolbar2_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button13.Name = "_Toolbar2_Button13"
		Me._Toolbar2_Button13.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button13.ToolTipText = "Inserisci Personaggio"
		'
		'_Toolbar2_Button14
		'
		Me._Toolbar2_Button14.AutoSize = False
		Me._Toolbar2_Button14.Name = "_Toolbar2_Button14"
		Me._Toolbar2_Button14.Size = New System.Drawing.Size(6, 22)
		'
		'_Toolbar2_Button15
		'
		Me._Toolbar2_Button15.AutoSize = False
		Me._Toolbar2_Button15.CheckOnClick = True
		Me._Toolbar2_Button15.ImageIndex = 8
		Me._Toolbar2_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button15.Name = "_Toolbar2_Button15"
		Me._Toolbar2_Button15.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button15.ToolTipText = "Attiva/disattiva conta riga/pagina"
		Me._Toolbar2_Button15.Visible = False
		'
		'_Toolbar2_Button16
		'
		Me._Toolbar2_Button16.AutoSize = False
		Me._Toolbar2_Button16.CheckOnClick = True
		Me._Toolbar2_Button16.ImageIndex = 25
		Me._Toolbar2_Button16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button16.Name = "_Toolbar2_Button16"
		Me._Toolbar2_Button16.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button16.ToolTipText = "Attiva/disattiva Resta sul dialogo"
		'
		'_Toolbar2_Button17
		'
		Me._Toolbar2_Button17.AutoSize = False
		Me._Toolbar2_Button17.Name = "_Toolbar2_Button17"
		Me._Toolbar2_Button17.Size = New System.Drawing.Size(0, 22)
		'
		'_Toolbar2_Button18
		'
		Me._Toolbar2_Button18.AutoSize = False
		Me._Toolbar2_Button18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._Toolbar2_Button18.Image = CType(resources.GetObject("_Toolbar2_Button18.Image"), System.Drawing.Image)
		Me._Toolbar2_Button18.Name = "_Toolbar2_Button18"
		Me._Toolbar2_Button18.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button18.Text = "Trova..."
		Me._Toolbar2_Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button18.ToolTipText = "Trova..."
		'
		'_Toolbar2_Button19
		'
		Me._Toolbar2_Button19.AutoSize = False
		Me._Toolbar2_Button19.Name = "_Toolbar2_Button19"
		Me._Toolbar2_Button19.Size = New System.Drawing.Size(6, 22)
		'
		'_Toolbar2_Button20
		'
		Me._Toolbar2_Button20.AutoSize = False
		Me._Toolbar2_Button20.CheckOnClick = True
		Me._Toolbar2_Button20.ImageIndex = 10
		Me._Toolbar2_Button20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button20.Name = "_Toolbar2_Button20"
		Me._Toolbar2_Button20.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button20.ToolTipText = "Allineamento a sinistra"
		'
		'_Toolbar2_Button21
		'
		Me._Toolbar2_Button21.AutoSize = False
		Me._Toolbar2_Button21.CheckOnClick = True
		Me._Toolbar2_Button21.ImageIndex = 11
		Me._Toolbar2_Button21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button21.Name = "_Toolbar2_Button21"
		Me._Toolbar2_Button21.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button21.ToolTipText = "Allinemento al centro"
		'
		'_Toolbar2_Button22
		'
		Me._Toolbar2_Button22.AutoSize = False
		Me._Toolbar2_Button22.CheckOnClick = True
		Me._Toolbar2_Button22.ImageIndex = 12
		Me._Toolbar2_Button22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button22.Name = "_Toolbar2_Button22"
		Me._Toolbar2_Button22.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button22.ToolTipText = "Allineamento a destra"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'_Toolbar2_Button23
		'
		Me._Toolbar2_Button23.AutoSize = False
		Me._Toolbar2_Button23.CheckOnClick = True
		Me._Toolbar2_Button23.ImageIndex = 13
		Me._Toolbar2_Button23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button23.Name = "_Toolbar2_Button23"
		Me._Toolbar2_Button23.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button23.ToolTipText = "Grassetto"
		'
		'_Toolbar2_Button24
		'
		Me._Toolbar2_Button24.AutoSize = False
		Me._Toolbar2_Button24.CheckOnClick = True
		Me._Toolbar2_Button24.ImageIndex = 14
		Me._Toolbar2_Button24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button24.Name = "_Toolbar2_Button24"
		Me._Toolbar2_Button24.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button24.ToolTipText = "Corsivo"
		'
		'_Toolbar2_Button25
		'
		Me._Toolbar2_Button25.AutoSize = False
		Me._Toolbar2_Button25.CheckOnClick = True
		Me._Toolbar2_Button25.ImageIndex = 15
		Me._Toolbar2_Button25.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button25.Name = "_Toolbar2_Button25"
		Me._Toolbar2_Button25.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button25.ToolTipText = "Sottolinea"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'_Toolbar2_Button26
		'
		Me._Toolbar2_Button26.AutoSize = False
		Me._Toolbar2_Button26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar2_Button26_ButtonMenu1, Me._Toolbar2_Button26_ButtonMenu2, Me._Toolbar2_Button26_ButtonMenu3, Me._Toolbar2_Button26_ButtonMenu4, Me._Toolbar2_Button26_ButtonMenu5, Me._Toolbar2_Button26_ButtonMenu6, Me._Toolbar2_Button26_ButtonMenu7, Me._Toolbar2_Button26_ButtonMenu8})
		Me._Toolbar2_Button26.ImageIndex = 22
		Me._Toolbar2_Button26.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button26.Name = "_Toolbar2_Button26"
		Me._Toolbar2_Button26.Size = New System.Drawing.Size(37, 22)
		Me._Toolbar2_Button26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button26.ToolTipText = "Colora il testo"
		'
		'_Toolbar2_Button26_ButtonMenu1
		'
		Me._Toolbar2_Button26_ButtonMenu1.Name = "_Toolbar2_Button26_ButtonMenu1"
		Me._Toolbar2_Button26_ButtonMenu1.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu1.Visible = False
		'
		'_Toolbar2_Button26_ButtonMenu2
		'
		Me._Toolbar2_Button26_ButtonMenu2.Name = "_Toolbar2_Button26_ButtonMenu2"
		Me._Toolbar2_Button26_ButtonMenu2.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu2.Visible = False
		'
		'_Toolbar2_Button26_ButtonMenu3
		'
		Me._Toolbar2_Button26_ButtonMenu3.Name = "_Toolbar2_Button26_ButtonMenu3"
		Me._Toolbar2_Button26_ButtonMenu3.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu3.Visible = False
		'
		'_Toolbar2_Button26_ButtonMenu4
		'
		Me._Toolbar2_Button26_ButtonMenu4.Name = "_Toolbar2_Button26_ButtonMenu4"
		Me._Toolbar2_Button26_ButtonMenu4.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu4.Text = "Rosso"
		'
		'_Toolbar2_Button26_ButtonMenu5
		'
		Me._Toolbar2_Button26_ButtonMenu5.Name = "_Toolbar2_Button26_ButtonMenu5"
		Me._Toolbar2_Button26_ButtonMenu5.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu5.Text = "Blu"
		'
		'_Toolbar2_Button26_ButtonMenu6
		'
		Me._Toolbar2_Button26_ButtonMenu6.Name = "_Toolbar2_Button26_ButtonMenu6"
		Me._Toolbar2_Button26_ButtonMenu6.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu6.Text = "Verde"
		'
		'_Toolbar2_Button26_ButtonMenu7
		'
		Me._Toolbar2_Button26_ButtonMenu7.Name = "_Toolbar2_Button26_ButtonMenu7"
		Me._Toolbar2_Button26_ButtonMenu7.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu7.Text = "Nero"
		'
		'_Toolbar2_Button26_ButtonMenu8
		'
		Me._Toolbar2_Button26_ButtonMenu8.Name = "_Toolbar2_Button26_ButtonMenu8"
		Me._Toolbar2_Button26_ButtonMenu8.Size = New System.Drawing.Size(145, 22)
		Me._Toolbar2_Button26_ButtonMenu8.Text = "Tavolozza..."
		'
		'_Toolbar2_Button27
		'
		Me._Toolbar2_Button27.AutoSize = False
		Me._Toolbar2_Button27.Name = "_Toolbar2_Button27"
		Me._Toolbar2_Button27.Size = New System.Drawing.Size(6, 22)
		'
		'ToolStripButton1
		'
		Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
		Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton1.Name = "ToolStripButton1"
		Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton1.Text = "Annulla ultima operazione"
		'
		'ToolStripButton2
		'
		Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
		Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton2.Name = "ToolStripButton2"
		Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton2.Text = "Ripristina ultima operazione"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripComboBox1
		'
		Me.ToolStripComboBox1.Items.AddRange(New Object() {"100%", "90%", "110%", "130%"})
		Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
		Me.ToolStripComboBox1.Size = New System.Drawing.Size(75, 25)
		'
		'_Toolbar2_Button28
		'
		Me._Toolbar2_Button28.AutoSize = False
		Me._Toolbar2_Button28.ImageIndex = 24
		Me._Toolbar2_Button28.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._Toolbar2_Button28.Name = "_Toolbar2_Button28"
		Me._Toolbar2_Button28.Size = New System.Drawing.Size(24, 22)
		Me._Toolbar2_Button28.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._Toolbar2_Button28.ToolTipText = "Esci"
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 8000
		'
		'RichTextBox1
		'
		Me.RichTextBox1.AutoWordSelection = True
		Me.RichTextBox1.DetectUrls = False
		Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RichTextBox1.Location = New System.Drawing.Point(103, 109)
		Me.RichTextBox1.MaxLength = 2120
		Me.RichTextBox1.Name = "RichTextBox1"
		Me.RichTextBox1.RightMargin = 600
		Me.RichTextBox1.Size = New System.Drawing.Size(625, 467)
		Me.RichTextBox1.TabIndex = 0
		Me.RichTextBox1.Text = ""
		'
		'Combo1
		'
		Me.Combo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.Location = New System.Drawing.Point(100, 69)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo1.Size = New System.Drawing.Size(129, 24)
		Me.Combo1.TabIndex = 1
		'
		'combo3
		'
		Me.combo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.combo3.Cursor = System.Windows.Forms.Cursors.Default
		Me.combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.combo3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.combo3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.combo3.Location = New System.Drawing.Point(232, 69)
		Me.combo3.Name = "combo3"
		Me.combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.combo3.Size = New System.Drawing.Size(169, 24)
		Me.combo3.TabIndex = 2
		'
		'Combo4
		'
		Me.Combo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Combo4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Combo4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo4.Location = New System.Drawing.Point(406, 69)
		Me.Combo4.Name = "Combo4"
		Me.Combo4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo4.Size = New System.Drawing.Size(143, 24)
		Me.Combo4.TabIndex = 3
		'
		'RichTextBox2
		'
		Me.RichTextBox2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RichTextBox2.Location = New System.Drawing.Point(176, 120)
		Me.RichTextBox2.Name = "RichTextBox2"
		Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.RichTextBox2.Size = New System.Drawing.Size(348, 257)
		Me.RichTextBox2.TabIndex = 5
		Me.RichTextBox2.TabStop = False
		Me.RichTextBox2.Text = ""
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(13, 412)
		Me.Text5.MaxLength = 0
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(41, 20)
		Me.Text5.TabIndex = 11
		Me.Text5.TabStop = False
		Me.Text5.Text = "50"
		Me.Text5.Visible = False
		'
		'RichTextBox3
		'
		Me.RichTextBox3.Location = New System.Drawing.Point(128, 114)
		Me.RichTextBox3.Name = "RichTextBox3"
		Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.RichTextBox3.Size = New System.Drawing.Size(345, 297)
		Me.RichTextBox3.TabIndex = 41
		Me.RichTextBox3.TabStop = False
		Me.RichTextBox3.Text = "RichTextBox3"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(736, 52)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(153, 17)
		Me.Label5.TabIndex = 44
		Me.Label5.Text = "Posizione del cursore in:"
		'
		'Image1
		'
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(100, 94)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(994, 12)
		Me.Image1.TabIndex = 47
		Me.Image1.TabStop = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(720, 93)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(73, 17)
		Me.Label7.TabIndex = 10
		Me.Label7.Text = "Notes:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(149, 52)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(78, 16)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "LUOGO"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(600, 52)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(111, 16)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "PERSONAGGI"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(299, 52)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(99, 16)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "AMBIENTE"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(457, 52)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "TEMPO"
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu100, Me.mnu700, Me.vi, Me.mnu300, Me.france, Me.italiano, Me.mnustrumenti, Me.mnu400})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(967, 24)
		Me.MainMenu1.TabIndex = 48
		'
		'mnu100
		'
		Me.mnu100.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu103, Me.mnu101, Me.mnu102, Me.mnu104, Me.imp, Me.esporta, Me.inter, Me.impopag, Me.impostamp, Me.preview, Me.esp, Me.mnu106})
		Me.mnu100.Name = "mnu100"
		Me.mnu100.Size = New System.Drawing.Size(35, 20)
		Me.mnu100.Text = "&File"
		'
		'mnu103
		'
		Me.mnu103.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.a, Me.f, Me.i})
		Me.mnu103.Name = "mnu103"
		Me.mnu103.Size = New System.Drawing.Size(238, 22)
		Me.mnu103.Text = "&Nuovo"
		'
		'a
		'
		Me.a.Checked = True
		Me.a.CheckState = System.Windows.Forms.CheckState.Checked
		Me.a.Name = "a"
		Me.a.Size = New System.Drawing.Size(135, 22)
		Me.a.Text = "Americano"
		'
		'f
		'
		Me.f.Name = "f"
		Me.f.Size = New System.Drawing.Size(135, 22)
		Me.f.Text = "Francese"
		'
		'i
		'
		Me.i.Name = "i"
		Me.i.Size = New System.Drawing.Size(135, 22)
		Me.i.Text = "Italiano"
		'
		'mnu101
		'
		Me.mnu101.Name = "mnu101"
		Me.mnu101.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.mnu101.Size = New System.Drawing.Size(238, 22)
		Me.mnu101.Text = "&Apri..."
		'
		'mnu102
		'
		Me.mnu102.Enabled = False
		Me.mnu102.Name = "mnu102"
		Me.mnu102.Size = New System.Drawing.Size(238, 22)
		Me.mnu102.Text = "&Salva..."
		'
		'mnu104
		'
		Me.mnu104.Name = "mnu104"
		Me.mnu104.Size = New System.Drawing.Size(235, 6)
		'
		'imp
		'
		Me.imp.Enabled = False
		Me.imp.Name = "imp"
		Me.imp.Size = New System.Drawing.Size(238, 22)
		Me.imp.Text = "Importa..."
		'
		'esporta
		'
		Me.esporta.Enabled = False
		Me.esporta.Name = "esporta"
		Me.esporta.Size = New System.Drawing.Size(238, 22)
		Me.esporta.Text = "&Esporta..."
		'
		'inter
		'
		Me.inter.Name = "inter"
		Me.inter.Size = New System.Drawing.Size(235, 6)
		'
		'impopag
		'
		Me.impopag.Name = "impopag"
		Me.impopag.Size = New System.Drawing.Size(238, 22)
		Me.impopag.Text = "&Anteprima di stampa/ Stampa..."
		'
		'impostamp
		'
		Me.impostamp.Name = "impostamp"
		Me.impostamp.Size = New System.Drawing.Size(238, 22)
		Me.impostamp.Text = "&Imposta stampante..."
		'
		'preview
		'
		Me.preview.Enabled = False
		Me.preview.Name = "preview"
		Me.preview.Size = New System.Drawing.Size(238, 22)
		Me.preview.Text = "&Imposta stampante..."
		Me.preview.Visible = False
		'
		'esp
		'
		Me.esp.Name = "esp"
		Me.esp.Size = New System.Drawing.Size(235, 6)
		'
		'mnu106
		'
		Me.mnu106.Name = "mnu106"
		Me.mnu106.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
		Me.mnu106.Size = New System.Drawing.Size(238, 22)
		Me.mnu106.Text = "&Esci"
		'
		'mnu700
		'
		Me.mnu700.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnullaToolStripMenuItem, Me.RipristinaUltimaOperazioneToolStripMenuItem, Me.mnu606, Me.mnu701, Me.mnu702, Me.mnu703, Me.ToolStripSeparator4, Me.mnu603, Me.mnu604, Me.mnu605, Me.mnuSoscolo, Me.mnu704, Me.mnu705})
		Me.mnu700.Name = "mnu700"
		Me.mnu700.Size = New System.Drawing.Size(58, 20)
		Me.mnu700.Text = "&Modifica"
		'
		'AnnullaToolStripMenuItem
		'
		Me.AnnullaToolStripMenuItem.Name = "AnnullaToolStripMenuItem"
		Me.AnnullaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
		Me.AnnullaToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
		Me.AnnullaToolStripMenuItem.Text = "&Annulla"
		'
		'RipristinaUltimaOperazioneToolStripMenuItem
		'
		Me.RipristinaUltimaOperazioneToolStripMenuItem.Name = "RipristinaUltimaOperazioneToolStripMenuItem"
		Me.RipristinaUltimaOperazioneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
		Me.RipristinaUltimaOperazioneToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
		Me.RipristinaUltimaOperazioneToolStripMenuItem.Text = "&Ripristina ultima operazione"
		'
		'mnu606
		'
		Me.mnu606.Name = "mnu606"
		Me.mnu606.Size = New System.Drawing.Size(265, 6)
		'
		'mnu701
		'
		Me.mnu701.Name = "mnu701"
		Me.mnu701.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.mnu701.Size = New System.Drawing.Size(268, 22)
		Me.mnu701.Text = "&Taglia"
		'
		'mnu702
		'
		Me.mnu702.Name = "mnu702"
		Me.mnu702.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.mnu702.Size = New System.Drawing.Size(268, 22)
		Me.mnu702.Text = "&Copia"
		'
		'mnu703
		'
		Me.mnu703.Name = "mnu703"
		Me.mnu703.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
		Me.mnu703.Size = New System.Drawing.Size(268, 22)
		Me.mnu703.Text = "&Incolla"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(265, 6)
		'
		'mnu603
		'
		Me.mnu603.Name = "mnu603"
		Me.mnu603.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
		Me.mnu603.Size = New System.Drawing.Size(268, 22)
		Me.mnu603.Text = "&Trova..."
		'
		'mnu604
		'
		Me.mnu604.Name = "mnu604"
		Me.mnu604.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
		Me.mnu604.Size = New System.Drawing.Size(268, 22)
		Me.mnu604.Text = "&Trova successivo"
		'
		'mnu605
		'
		Me.mnu605.Name = "mnu605"
		Me.mnu605.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
		Me.mnu605.Size = New System.Drawing.Size(268, 22)
		Me.mnu605.Text = "&Sostituisci..."
		'
		'mnuSoscolo
		'
		Me.mnuSoscolo.Name = "mnuSoscolo"
		Me.mnuSoscolo.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
		Me.mnuSoscolo.Size = New System.Drawing.Size(268, 22)
		Me.mnuSoscolo.Text = "&Colora nome personaggio..."
		'
		'mnu704
		'
		Me.mnu704.Name = "mnu704"
		Me.mnu704.Size = New System.Drawing.Size(265, 6)
		'
		'mnu705
		'
		Me.mnu705.Name = "mnu705"
		Me.mnu705.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.mnu705.Size = New System.Drawing.Size(268, 22)
		Me.mnu705.Text = "&Seleziona tutto"
		'
		'vi
		'
		Me.vi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.normale, Me.bestfit, Me.sinistra, Me.zz, Me.mscene, Me.bn, Me.tr})
		Me.vi.Name = "vi"
		Me.vi.Size = New System.Drawing.Size(64, 20)
		Me.vi.Text = "&Visualizza"
		'
		'normale
		'
		Me.normale.Name = "normale"
		Me.normale.Size = New System.Drawing.Size(234, 22)
		Me.normale.Text = "&Centrato"
		Me.normale.Visible = False
		'
		'bestfit
		'
		Me.bestfit.Name = "bestfit"
		Me.bestfit.Size = New System.Drawing.Size(234, 22)
		Me.bestfit.Text = "&Standard"
		'
		'sinistra
		'
		Me.sinistra.Name = "sinistra"
		Me.sinistra.Size = New System.Drawing.Size(234, 22)
		Me.sinistra.Text = "&Tutto schermo"
		'
		'zz
		'
		Me.zz.Name = "zz"
		Me.zz.Size = New System.Drawing.Size(231, 6)
		'
		'mscene
		'
		Me.mscene.Name = "mscene"
		Me.mscene.ShortcutKeys = System.Windows.Forms.Keys.F12
		Me.mscene.Size = New System.Drawing.Size(234, 22)
		Me.mscene.Text = "&Mostra Finestra scene"
		'
		'bn
		'
		Me.bn.Name = "bn"
		Me.bn.Size = New System.Drawing.Size(234, 22)
		Me.bn.Text = "&Mostra blocco note"
		'
		'tr
		'
		Me.tr.Name = "tr"
		Me.tr.Size = New System.Drawing.Size(234, 22)
		Me.tr.Text = "&Nascondi la finestra Tasti rapidi"
		'
		'mnu300
		'
		Me.mnu300.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.az, Me.per, Me.pa, Me.dia, Me.tra})
		Me.mnu300.Name = "mnu300"
		Me.mnu300.Size = New System.Drawing.Size(69, 20)
		Me.mnu300.Text = "&Americano"
		'
		'az
		'
		Me.az.Name = "az"
		Me.az.ShortcutKeys = System.Windows.Forms.Keys.F2
		Me.az.Size = New System.Drawing.Size(163, 22)
		Me.az.Text = "Azione"
		'
		'per
		'
		Me.per.Name = "per"
		Me.per.ShortcutKeys = System.Windows.Forms.Keys.F3
		Me.per.Size = New System.Drawing.Size(163, 22)
		Me.per.Text = "Personaggio"
		'
		'pa
		'
		Me.pa.Name = "pa"
		Me.pa.ShortcutKeys = System.Windows.Forms.Keys.F4
		Me.pa.Size = New System.Drawing.Size(163, 22)
		Me.pa.Text = "Parentesi"
		'
		'dia
		'
		Me.dia.Name = "dia"
		Me.dia.ShortcutKeys = System.Windows.Forms.Keys.F5
		Me.dia.Size = New System.Drawing.Size(163, 22)
		Me.dia.Text = "Dialoghi"
		'
		'tra
		'
		Me.tra.Name = "tra"
		Me.tra.ShortcutKeys = System.Windows.Forms.Keys.F6
		Me.tra.Size = New System.Drawing.Size(163, 22)
		Me.tra.Text = "Transizione"
		'
		'france
		'
		Me.france.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.azf, Me.pef, Me.diaf, Me.traf})
		Me.france.Name = "france"
		Me.france.Size = New System.Drawing.Size(63, 20)
		Me.france.Text = "&Francese"
		'
		'azf
		'
		Me.azf.Name = "azf"
		Me.azf.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
		Me.azf.Size = New System.Drawing.Size(223, 22)
		Me.azf.Text = "Azione"
		'
		'pef
		'
		Me.pef.Name = "pef"
		Me.pef.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
		Me.pef.Size = New System.Drawing.Size(223, 22)
		Me.pef.Text = "Personaggi/Dialoghi"
		'
		'diaf
		'
		Me.diaf.Enabled = False
		Me.diaf.Name = "diaf"
		Me.diaf.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
		Me.diaf.Size = New System.Drawing.Size(223, 22)
		Me.diaf.Text = "Dialoghi"
		Me.diaf.Visible = False
		'
		'traf
		'
		Me.traf.Name = "traf"
		Me.traf.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
		Me.traf.Size = New System.Drawing.Size(223, 22)
		Me.traf.Text = "Transizione"
		'
		'italiano
		'
		Me.italiano.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.intscIta, Me.azita, Me.peita})
		Me.italiano.Name = "italiano"
		Me.italiano.Size = New System.Drawing.Size(55, 20)
		Me.italiano.Text = "&Italiano"
		'
		'intscIta
		'
		Me.intscIta.Name = "intscIta"
		Me.intscIta.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
		Me.intscIta.Size = New System.Drawing.Size(218, 22)
		Me.intscIta.Text = "Intestazione scena"
		'
		'azita
		'
		Me.azita.Name = "azita"
		Me.azita.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.azita.Size = New System.Drawing.Size(218, 22)
		Me.azita.Text = "Azione"
		'
		'peita
		'
		Me.peita.Name = "peita"
		Me.peita.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
		Me.peita.Size = New System.Drawing.Size(218, 22)
		Me.peita.Text = "Personaggi/Dialoghi"
		'
		'mnustrumenti
		'
		Me.mnustrumenti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu303, Me.mnu301, Me.v, Me.mnu607, Me.salvauto, Me.vv, Me.thesaurus, Me.Stats, Me.restasudialogo, Me.numscene, Me.vvv, Me.caricanote, Me.salvanote})
		Me.mnustrumenti.Name = "mnustrumenti"
		Me.mnustrumenti.Size = New System.Drawing.Size(65, 20)
		Me.mnustrumenti.Text = "&Strumenti"
		'
		'mnu303
		'
		Me.mnu303.Name = "mnu303"
		Me.mnu303.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
		Me.mnu303.Size = New System.Drawing.Size(283, 22)
		Me.mnu303.Text = "&Inserisci Ambiente"
		'
		'mnu301
		'
		Me.mnu301.Name = "mnu301"
		Me.mnu301.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.mnu301.Size = New System.Drawing.Size(283, 22)
		Me.mnu301.Text = "&Inserisci Personaggio"
		'
		'v
		'
		Me.v.Name = "v"
		Me.v.Size = New System.Drawing.Size(280, 6)
		'
		'mnu607
		'
		Me.mnu607.Name = "mnu607"
		Me.mnu607.ShortcutKeys = System.Windows.Forms.Keys.F9
		Me.mnu607.Size = New System.Drawing.Size(283, 22)
		Me.mnu607.Text = "&Impostazioni..."
		'
		'salvauto
		'
		Me.salvauto.Enabled = False
		Me.salvauto.Name = "salvauto"
		Me.salvauto.Size = New System.Drawing.Size(283, 22)
		Me.salvauto.Text = "&Salvataggio automatico"
		'
		'vv
		'
		Me.vv.Name = "vv"
		Me.vv.Size = New System.Drawing.Size(280, 6)
		'
		'thesaurus
		'
		Me.thesaurus.Name = "thesaurus"
		Me.thesaurus.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
		Me.thesaurus.Size = New System.Drawing.Size(283, 22)
		Me.thesaurus.Text = "&Trova sinonimi..."
		'
		'Stats
		'
		Me.Stats.Name = "Stats"
		Me.Stats.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
		Me.Stats.Size = New System.Drawing.Size(283, 22)
		Me.Stats.Text = "&Statistiche..."
		'
		'restasudialogo
		'
		Me.restasudialogo.Name = "restasudialogo"
		Me.restasudialogo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
		Me.restasudialogo.Size = New System.Drawing.Size(283, 22)
		Me.restasudialogo.Text = "&Attiva/Disattiva Resta sul dialogo"
		'
		'numscene
		'
		Me.numscene.Name = "numscene"
		Me.numscene.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.numscene.Size = New System.Drawing.Size(283, 22)
		Me.numscene.Text = "&Mostra e numera le scene..."
		'
		'vvv
		'
		Me.vvv.Name = "vvv"
		Me.vvv.Size = New System.Drawing.Size(280, 6)
		'
		'caricanote
		'
		Me.caricanote.Name = "caricanote"
		Me.caricanote.Size = New System.Drawing.Size(283, 22)
		Me.caricanote.Text = "&Carica appunti su block notes..."
		'
		'salvanote
		'
		Me.salvanote.Name = "salvanote"
		Me.salvanote.Size = New System.Drawing.Size(283, 22)
		Me.salvanote.Text = "&Salva appunti su block notes..."
		'
		'mnu400
		'
		Me.mnu400.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu401, Me.mnu402})
		Me.mnu400.Name = "mnu400"
		Me.mnu400.Size = New System.Drawing.Size(24, 20)
		Me.mnu400.Text = "&?"
		'
		'mnu401
		'
		Me.mnu401.Name = "mnu401"
		Me.mnu401.ShortcutKeys = System.Windows.Forms.Keys.F1
		Me.mnu401.Size = New System.Drawing.Size(162, 22)
		Me.mnu401.Text = "Help Jfilm"
		'
		'mnu402
		'
		Me.mnu402.Name = "mnu402"
		Me.mnu402.Size = New System.Drawing.Size(162, 22)
		Me.mnu402.Text = "Registrazione..."
		'
		'commonDialog1font
		'
		Me.commonDialog1font.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = "C:\Documents and Settings\Utente\Documenti\VIRGILIO Sociale  Procreazione assisti" & _
			"ta  Legge 40-2004 cosa si vuole cambiare, come e perché.htm"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(967, 686)
		Me.Controls.Add(Me.Combo4)
		Me.Controls.Add(Me.combo3)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.Combo2)
		Me.Controls.Add(Me.RichTextBox4)
		Me.Controls.Add(Me.Combo5)
		Me.Controls.Add(Me.List2)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.txt1)
		Me.Controls.Add(Me.azitatxt1)
		Me.Controls.Add(Me.quattro)
		Me.Controls.Add(Me.tre)
		Me.Controls.Add(Me.due)
		Me.Controls.Add(Me.uno)
		Me.Controls.Add(Me.Text6)
		Me.Controls.Add(Me.Text9)
		Me.Controls.Add(Me.Text20)
		Me.Controls.Add(Me.Text19)
		Me.Controls.Add(Me.Text18)
		Me.Controls.Add(Me.Text17)
		Me.Controls.Add(Me.Text16)
		Me.Controls.Add(Me.Text15)
		Me.Controls.Add(Me.Text14)
		Me.Controls.Add(Me.Text13)
		Me.Controls.Add(Me.Text12)
		Me.Controls.Add(Me.Text11)
		Me.Controls.Add(Me.Text10)
		Me.Controls.Add(Me.Text7)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.sotto)
		Me.Controls.Add(Me.sopra)
		Me.Controls.Add(Me.StatusBar2)
		Me.Controls.Add(Me.Toolbar2)
		Me.Controls.Add(Me.RichTextBox1)
		Me.Controls.Add(Me.RichTextBox2)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me.RichTextBox3)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 42)
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Jfilm - sceneggiatura 3.0"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.StatusBar2.ResumeLayout(False)
		Me.StatusBar2.PerformLayout()
		Me.Toolbar2.ResumeLayout(False)
		Me.Toolbar2.PerformLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
