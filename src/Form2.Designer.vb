<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form2
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Picture7 As System.Windows.Forms.PictureBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Text9 As System.Windows.Forms.TextBox
	Public WithEvents Text10 As System.Windows.Forms.TextBox
	Public WithEvents Text11 As System.Windows.Forms.TextBox
	Public WithEvents Text12 As System.Windows.Forms.TextBox
	Public WithEvents Text13 As System.Windows.Forms.TextBox
	Public WithEvents Text14 As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Text16 As System.Windows.Forms.TextBox
	Public WithEvents Text15 As System.Windows.Forms.TextBox
	Public WithEvents Text8 As System.Windows.Forms.TextBox
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents List2 As System.Windows.Forms.ListBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents TabStrip2 As AxMSComctlLib.AxTabStrip
	Public WithEvents Picture1 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents List3 As System.Windows.Forms.ListBox
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents Picture6 As System.Windows.Forms.PictureBox
	Public WithEvents Picture5 As System.Windows.Forms.PictureBox
	Public WithEvents Picture4 As System.Windows.Forms.PictureBox
	Public WithEvents Picture3 As System.Windows.Forms.PictureBox
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1uno As System.Windows.Forms.PictureBox
	Public WithEvents Button3 As System.Windows.Forms.Button
	Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents slider1 As System.Windows.Forms.TrackBar
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Option5 As System.Windows.Forms.RadioButton
	Public WithEvents Option4 As System.Windows.Forms.RadioButton
	Public WithEvents Option3 As System.Windows.Forms.RadioButton
	Public WithEvents Label16 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame10 = New System.Windows.Forms.GroupBox
		Me.Command7 = New System.Windows.Forms.Button
		Me.Command8 = New System.Windows.Forms.Button
		Me.Picture7 = New System.Windows.Forms.PictureBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Option5 = New System.Windows.Forms.RadioButton
		Me.Option4 = New System.Windows.Forms.RadioButton
		Me.Option3 = New System.Windows.Forms.RadioButton
		Me.Label16 = New System.Windows.Forms.Label
		Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
		Me.Command6 = New System.Windows.Forms.Button
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.Text9 = New System.Windows.Forms.TextBox
		Me.Text10 = New System.Windows.Forms.TextBox
		Me.Text11 = New System.Windows.Forms.TextBox
		Me.Text12 = New System.Windows.Forms.TextBox
		Me.Text13 = New System.Windows.Forms.TextBox
		Me.Text14 = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Text16 = New System.Windows.Forms.TextBox
		Me.Text15 = New System.Windows.Forms.TextBox
		Me.Text8 = New System.Windows.Forms.TextBox
		Me.Text7 = New System.Windows.Forms.TextBox
		Me.Text6 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Button3 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.List2 = New System.Windows.Forms.ListBox
		Me.Command3 = New System.Windows.Forms.Button
		Me.List3 = New System.Windows.Forms.ListBox
		Me.Command5 = New System.Windows.Forms.Button
		Me.Frame9 = New System.Windows.Forms.GroupBox
		Me.Picture6 = New System.Windows.Forms.PictureBox
		Me.Picture5 = New System.Windows.Forms.PictureBox
		Me.Picture4 = New System.Windows.Forms.PictureBox
		Me.Picture3 = New System.Windows.Forms.PictureBox
		Me.Picture2 = New System.Windows.Forms.PictureBox
		Me.Picture1uno = New System.Windows.Forms.PictureBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.TabStrip2 = New AxMSComctlLib.AxTabStrip
		Me.Picture1 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.slider1 = New System.Windows.Forms.TrackBar
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.Command4 = New System.Windows.Forms.Button
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame10.SuspendLayout()
		CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame9.SuspendLayout()
		CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1uno, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		CType(Me.TabStrip2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		CType(Me.slider1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame7.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame10
		'
		Me.Frame10.BackColor = System.Drawing.SystemColors.Control
		Me.Frame10.Controls.Add(Me.Command7)
		Me.Frame10.Controls.Add(Me.Command8)
		Me.Frame10.Controls.Add(Me.Picture7)
		Me.Frame10.Controls.Add(Me.Label15)
		Me.Frame10.Controls.Add(Me.Label14)
		Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame10.Location = New System.Drawing.Point(15, 40)
		Me.Frame10.Name = "Frame10"
		Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame10.Size = New System.Drawing.Size(177, 265)
		Me.Frame10.TabIndex = 58
		Me.Frame10.TabStop = False
		'
		'Command7
		'
		Me.Command7.BackColor = System.Drawing.SystemColors.Control
		Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command7.Location = New System.Drawing.Point(88, 216)
		Me.Command7.Name = "Command7"
		Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command7.Size = New System.Drawing.Size(85, 42)
		Me.Command7.TabIndex = 62
		Me.Command7.Text = "Carica margini..."
		Me.Command7.UseVisualStyleBackColor = False
		Me.Command7.Visible = False
		'
		'Command8
		'
		Me.Command8.BackColor = System.Drawing.SystemColors.Control
		Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command8.Location = New System.Drawing.Point(5, 216)
		Me.Command8.Name = "Command8"
		Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command8.Size = New System.Drawing.Size(81, 42)
		Me.Command8.TabIndex = 61
		Me.Command8.Text = "Salva margini..."
		Me.Command8.UseVisualStyleBackColor = False
		Me.Command8.Visible = False
		'
		'Picture7
		'
		Me.Picture7.BackColor = System.Drawing.SystemColors.Control
		Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture7.Image = CType(resources.GetObject("Picture7.Image"), System.Drawing.Image)
		Me.Picture7.Location = New System.Drawing.Point(40, 69)
		Me.Picture7.Name = "Picture7"
		Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture7.Size = New System.Drawing.Size(89, 105)
		Me.Picture7.TabIndex = 59
		Me.Picture7.TabStop = False
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(5, 180)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(166, 38)
		Me.Label15.TabIndex = 63
		Me.Label15.Text = "E' possibile salvare i tuoi margini e ricaricarli successivamente:"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(7, 8)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(165, 60)
		Me.Label14.TabIndex = 60
		Me.Label14.Text = "Per margini si intende la distanza del testo dai bordi dell'area stampabile indica" & _
			"ta, quest'ultima, su File/Imposta pagina..."
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Option5)
		Me.Frame2.Controls.Add(Me.Option4)
		Me.Frame2.Controls.Add(Me.Option3)
		Me.Frame2.Controls.Add(Me.Label16)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(20, 40)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(397, 265)
		Me.Frame2.TabIndex = 60
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Intestazione Scene:"
		'
		'Option5
		'
		Me.Option5.BackColor = System.Drawing.SystemColors.Control
		Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option5.Location = New System.Drawing.Point(64, 79)
		Me.Option5.Name = "Option5"
		Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option5.Size = New System.Drawing.Size(238, 16)
		Me.Option5.TabIndex = 26
		Me.Option5.TabStop = True
		Me.Option5.Text = "AMBIENTE - INT./EST. - NOTTE/GIORNO"
		Me.Option5.UseVisualStyleBackColor = False
		'
		'Option4
		'
		Me.Option4.BackColor = System.Drawing.SystemColors.Control
		Me.Option4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option4.Location = New System.Drawing.Point(64, 53)
		Me.Option4.Name = "Option4"
		Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option4.Size = New System.Drawing.Size(238, 16)
		Me.Option4.TabIndex = 25
		Me.Option4.TabStop = True
		Me.Option4.Text = "INT./EST.  AMBIENTE - NOTTE/GIORNO"
		Me.Option4.UseVisualStyleBackColor = False
		'
		'Option3
		'
		Me.Option3.BackColor = System.Drawing.SystemColors.Control
		Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.Location = New System.Drawing.Point(64, 25)
		Me.Option3.Name = "Option3"
		Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option3.Size = New System.Drawing.Size(238, 16)
		Me.Option3.TabIndex = 24
		Me.Option3.TabStop = True
		Me.Option3.Text = "INT./EST. - AMBIENTE - NOTTE/GIORNO"
		Me.Option3.UseVisualStyleBackColor = False
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(20, 109)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(350, 145)
		Me.Label16.TabIndex = 64
		'
		'RichTextBox2
		'
		Me.RichTextBox2.Location = New System.Drawing.Point(8, 320)
		Me.RichTextBox2.Name = "RichTextBox2"
		Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.RichTextBox2.Size = New System.Drawing.Size(99, 25)
		Me.RichTextBox2.TabIndex = 57
		Me.RichTextBox2.Text = ""
		Me.RichTextBox2.Visible = False
		'
		'Command6
		'
		Me.Command6.BackColor = System.Drawing.SystemColors.Control
		Me.Command6.CausesValidation = False
		Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command6.Location = New System.Drawing.Point(113, 320)
		Me.Command6.Name = "Command6"
		Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command6.Size = New System.Drawing.Size(136, 24)
		Me.Command6.TabIndex = 55
		Me.Command6.Text = "Impostazioni predefinite"
		Me.Command6.UseVisualStyleBackColor = False
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.Text9)
		Me.Frame8.Controls.Add(Me.Text10)
		Me.Frame8.Controls.Add(Me.Text11)
		Me.Frame8.Controls.Add(Me.Text12)
		Me.Frame8.Controls.Add(Me.Text13)
		Me.Frame8.Controls.Add(Me.Text14)
		Me.Frame8.Controls.Add(Me.Label10)
		Me.Frame8.Controls.Add(Me.Label11)
		Me.Frame8.Controls.Add(Me.Label13)
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(192, 200)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(233, 105)
		Me.Frame8.TabIndex = 45
		Me.Frame8.TabStop = False
		Me.Frame8.Text = "Francese"
		'
		'Text9
		'
		Me.Text9.AcceptsReturn = True
		Me.Text9.BackColor = System.Drawing.SystemColors.Window
		Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text9.Location = New System.Drawing.Point(128, 40)
		Me.Text9.MaxLength = 0
		Me.Text9.Name = "Text9"
		Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text9.Size = New System.Drawing.Size(20, 20)
		Me.Text9.TabIndex = 51
		Me.Text9.Text = "75"
		Me.Text9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text10
		'
		Me.Text10.AcceptsReturn = True
		Me.Text10.BackColor = System.Drawing.SystemColors.Window
		Me.Text10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text10.Location = New System.Drawing.Point(192, 40)
		Me.Text10.MaxLength = 0
		Me.Text10.Name = "Text10"
		Me.Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text10.Size = New System.Drawing.Size(20, 20)
		Me.Text10.TabIndex = 50
		Me.Text10.Text = "0"
		Me.Text10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text11
		'
		Me.Text11.AcceptsReturn = True
		Me.Text11.BackColor = System.Drawing.SystemColors.Window
		Me.Text11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text11.Location = New System.Drawing.Point(128, 16)
		Me.Text11.MaxLength = 0
		Me.Text11.Name = "Text11"
		Me.Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text11.Size = New System.Drawing.Size(20, 20)
		Me.Text11.TabIndex = 49
		Me.Text11.Text = "0"
		Me.Text11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text12
		'
		Me.Text12.AcceptsReturn = True
		Me.Text12.BackColor = System.Drawing.SystemColors.Window
		Me.Text12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text12.Location = New System.Drawing.Point(192, 16)
		Me.Text12.MaxLength = 0
		Me.Text12.Name = "Text12"
		Me.Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text12.Size = New System.Drawing.Size(20, 20)
		Me.Text12.TabIndex = 48
		Me.Text12.Text = "0"
		Me.Text12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text13
		'
		Me.Text13.AcceptsReturn = True
		Me.Text13.BackColor = System.Drawing.SystemColors.Window
		Me.Text13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text13.Location = New System.Drawing.Point(128, 64)
		Me.Text13.MaxLength = 2
		Me.Text13.Name = "Text13"
		Me.Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text13.Size = New System.Drawing.Size(20, 20)
		Me.Text13.TabIndex = 47
		Me.Text13.Text = "99"
		Me.Text13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text14
		'
		Me.Text14.AcceptsReturn = True
		Me.Text14.BackColor = System.Drawing.SystemColors.Window
		Me.Text14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text14.Location = New System.Drawing.Point(192, 64)
		Me.Text14.MaxLength = 0
		Me.Text14.Name = "Text14"
		Me.Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text14.Size = New System.Drawing.Size(20, 20)
		Me.Text14.TabIndex = 46
		Me.Text14.Text = "0"
		Me.Text14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(4, 40)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(109, 18)
		Me.Label10.TabIndex = 54
		Me.Label10.Text = "Personaggio/Dialogo"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(15, 16)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(98, 17)
		Me.Label11.TabIndex = 53
		Me.Label11.Text = "Azione"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(15, 64)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(98, 17)
		Me.Label13.TabIndex = 52
		Me.Label13.Text = "Transizione"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Text16)
		Me.Frame6.Controls.Add(Me.Text15)
		Me.Frame6.Controls.Add(Me.Text8)
		Me.Frame6.Controls.Add(Me.Text7)
		Me.Frame6.Controls.Add(Me.Text6)
		Me.Frame6.Controls.Add(Me.Text5)
		Me.Frame6.Controls.Add(Me.Text4)
		Me.Frame6.Controls.Add(Me.Text3)
		Me.Frame6.Controls.Add(Me.Text2)
		Me.Frame6.Controls.Add(Me.Text1)
		Me.Frame6.Controls.Add(Me.Label12)
		Me.Frame6.Controls.Add(Me.Label9)
		Me.Frame6.Controls.Add(Me.Label8)
		Me.Frame6.Controls.Add(Me.Label7)
		Me.Frame6.Controls.Add(Me.Label6)
		Me.Frame6.Controls.Add(Me.Label5)
		Me.Frame6.Controls.Add(Me.Label2)
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(192, 40)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(233, 161)
		Me.Frame6.TabIndex = 27
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Americano"
		'
		'Text16
		'
		Me.Text16.AcceptsReturn = True
		Me.Text16.BackColor = System.Drawing.SystemColors.Window
		Me.Text16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text16.Location = New System.Drawing.Point(192, 128)
		Me.Text16.MaxLength = 2
		Me.Text16.Name = "Text16"
		Me.Text16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text16.Size = New System.Drawing.Size(20, 20)
		Me.Text16.TabIndex = 44
		Me.Text16.Text = "0"
		Me.Text16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text15
		'
		Me.Text15.AcceptsReturn = True
		Me.Text15.BackColor = System.Drawing.SystemColors.Window
		Me.Text15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text15.Location = New System.Drawing.Point(128, 128)
		Me.Text15.MaxLength = 2
		Me.Text15.Name = "Text15"
		Me.Text15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text15.Size = New System.Drawing.Size(20, 20)
		Me.Text15.TabIndex = 43
		Me.Text15.Text = "99"
		Me.Text15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text8
		'
		Me.Text8.AcceptsReturn = True
		Me.Text8.BackColor = System.Drawing.SystemColors.Window
		Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text8.Location = New System.Drawing.Point(192, 104)
		Me.Text8.MaxLength = 2
		Me.Text8.Name = "Text8"
		Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text8.Size = New System.Drawing.Size(20, 20)
		Me.Text8.TabIndex = 41
		Me.Text8.Text = "30"
		Me.Text8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text7
		'
		Me.Text7.AcceptsReturn = True
		Me.Text7.BackColor = System.Drawing.SystemColors.Window
		Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text7.Location = New System.Drawing.Point(128, 104)
		Me.Text7.MaxLength = 2
		Me.Text7.Name = "Text7"
		Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text7.Size = New System.Drawing.Size(20, 20)
		Me.Text7.TabIndex = 40
		Me.Text7.Text = "25"
		Me.Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text6
		'
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = System.Drawing.SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(192, 80)
		Me.Text6.MaxLength = 2
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(20, 20)
		Me.Text6.TabIndex = 38
		Me.Text6.Text = "42"
		Me.Text6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(128, 80)
		Me.Text5.MaxLength = 2
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(20, 20)
		Me.Text5.TabIndex = 37
		Me.Text5.Text = "40"
		Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(192, 56)
		Me.Text4.MaxLength = 2
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(20, 20)
		Me.Text4.TabIndex = 35
		Me.Text4.Text = "7"
		Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(128, 56)
		Me.Text3.MaxLength = 2
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(20, 20)
		Me.Text3.TabIndex = 34
		Me.Text3.Text = "52"
		Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(192, 32)
		Me.Text2.MaxLength = 2
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(20, 20)
		Me.Text2.TabIndex = 33
		Me.Text2.Text = "0"
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(128, 32)
		Me.Text1.MaxLength = 2
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(20, 20)
		Me.Text1.TabIndex = 28
		Me.Text1.Text = "0"
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(45, 128)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(67, 17)
		Me.Label12.TabIndex = 42
		Me.Label12.Text = "Transizione"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(45, 32)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(67, 12)
		Me.Label9.TabIndex = 39
		Me.Label9.Text = "Azione"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(45, 80)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(67, 12)
		Me.Label8.TabIndex = 36
		Me.Label8.Text = "Parentesi"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(45, 104)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(67, 13)
		Me.Label7.TabIndex = 32
		Me.Label7.Text = "Dialogo"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(45, 56)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(67, 13)
		Me.Label6.TabIndex = 31
		Me.Label6.Text = "Personaggio"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(168, 12)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(60, 17)
		Me.Label5.TabIndex = 30
		Me.Label5.Text = "Destro [mm]"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(104, 12)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(60, 17)
		Me.Label2.TabIndex = 29
		Me.Label2.Text = "Sinistro [mm]"
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(347, 320)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(85, 24)
		Me.Command2.TabIndex = 1
		Me.Command2.Text = "&Cancel"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(256, 320)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(85, 24)
		Me.Command1.TabIndex = 0
		Me.Command1.Text = "&OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.Button3)
		Me.Frame3.Controls.Add(Me.Button2)
		Me.Frame3.Controls.Add(Me.List1)
		Me.Frame3.Controls.Add(Me.List2)
		Me.Frame3.Controls.Add(Me.Command3)
		Me.Frame3.Controls.Add(Me.List3)
		Me.Frame3.Controls.Add(Me.Command5)
		Me.Frame3.Controls.Add(Me.Frame9)
		Me.Frame3.Controls.Add(Me.GroupBox1)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(24, 40)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(393, 258)
		Me.Frame3.TabIndex = 2
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "E' possibile modificare eliminare o inserire nuovi nomi nei 4 menù"
		'
		'Button3
		'
		Me.Button3.BackColor = System.Drawing.SystemColors.Control
		Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button3.Location = New System.Drawing.Point(276, 106)
		Me.Button3.Name = "Button3"
		Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button3.Size = New System.Drawing.Size(104, 25)
		Me.Button3.TabIndex = 60
		Me.Button3.Text = "Salva menù"
		Me.Button3.UseVisualStyleBackColor = False
		'
		'Button2
		'
		Me.Button2.BackColor = System.Drawing.SystemColors.Control
		Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button2.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.Button2.Location = New System.Drawing.Point(276, 22)
		Me.Button2.Name = "Button2"
		Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button2.Size = New System.Drawing.Size(104, 25)
		Me.Button2.TabIndex = 58
		Me.Button2.Text = "Inserisci modifica"
		Me.Button2.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ItemHeight = 16
		Me.List1.Items.AddRange(New Object() {"Luogo", "Ambiente", "Tempo", "Personaggi"})
		Me.List1.Location = New System.Drawing.Point(276, 135)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(104, 68)
		Me.List1.TabIndex = 3
		'
		'List2
		'
		Me.List2.BackColor = System.Drawing.SystemColors.Window
		Me.List2.Cursor = System.Windows.Forms.Cursors.Default
		Me.List2.Enabled = False
		Me.List2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List2.ItemHeight = 16
		Me.List2.Location = New System.Drawing.Point(11, 56)
		Me.List2.Name = "List2"
		Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List2.Size = New System.Drawing.Size(259, 196)
		Me.List2.TabIndex = 6
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(276, 79)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(104, 25)
		Me.Command3.TabIndex = 4
		Me.Command3.Text = "Elimina nome"
		Me.Command3.UseVisualStyleBackColor = False
		'
		'List3
		'
		Me.List3.BackColor = System.Drawing.SystemColors.Window
		Me.List3.Cursor = System.Windows.Forms.Cursors.Default
		Me.List3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List3.Location = New System.Drawing.Point(174, 80)
		Me.List3.Name = "List3"
		Me.List3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List3.Size = New System.Drawing.Size(65, 134)
		Me.List3.TabIndex = 12
		'
		'Command5
		'
		Me.Command5.BackColor = System.Drawing.SystemColors.Control
		Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command5.Location = New System.Drawing.Point(276, 52)
		Me.Command5.Name = "Command5"
		Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command5.Size = New System.Drawing.Size(104, 25)
		Me.Command5.TabIndex = 5
		Me.Command5.Text = "Nuovo nome"
		Me.Command5.UseVisualStyleBackColor = False
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.Picture6)
		Me.Frame9.Controls.Add(Me.Picture5)
		Me.Frame9.Controls.Add(Me.Picture4)
		Me.Frame9.Controls.Add(Me.Picture3)
		Me.Frame9.Controls.Add(Me.Picture2)
		Me.Frame9.Controls.Add(Me.Picture1uno)
		Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame9.Location = New System.Drawing.Point(282, 201)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(87, 53)
		Me.Frame9.TabIndex = 56
		Me.Frame9.TabStop = False
		Me.Frame9.Visible = False
		'
		'Picture6
		'
		Me.Picture6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Picture6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture6.Location = New System.Drawing.Point(34, 32)
		Me.Picture6.Name = "Picture6"
		Me.Picture6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture6.Size = New System.Drawing.Size(19, 17)
		Me.Picture6.TabIndex = 22
		Me.Picture6.TabStop = False
		'
		'Picture5
		'
		Me.Picture5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Picture5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture5.Location = New System.Drawing.Point(7, 32)
		Me.Picture5.Name = "Picture5"
		Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture5.Size = New System.Drawing.Size(19, 17)
		Me.Picture5.TabIndex = 21
		Me.Picture5.TabStop = False
		'
		'Picture4
		'
		Me.Picture4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Picture4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture4.Location = New System.Drawing.Point(62, 32)
		Me.Picture4.Name = "Picture4"
		Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture4.Size = New System.Drawing.Size(19, 17)
		Me.Picture4.TabIndex = 20
		Me.Picture4.TabStop = False
		'
		'Picture3
		'
		Me.Picture3.BackColor = System.Drawing.SystemColors.MenuText
		Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture3.Location = New System.Drawing.Point(62, 10)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(19, 19)
		Me.Picture3.TabIndex = 19
		Me.Picture3.TabStop = False
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(34, 10)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(19, 19)
		Me.Picture2.TabIndex = 18
		Me.Picture2.TabStop = False
		'
		'Picture1uno
		'
		Me.Picture1uno.BackColor = System.Drawing.Color.Red
		Me.Picture1uno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1uno.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1uno.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1uno.Location = New System.Drawing.Point(7, 10)
		Me.Picture1uno.Name = "Picture1uno"
		Me.Picture1uno.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1uno.Size = New System.Drawing.Size(19, 19)
		Me.Picture1uno.TabIndex = 17
		Me.Picture1uno.TabStop = False
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.RichTextBox1)
		Me.GroupBox1.Controls.Add(Me.Button1)
		Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(380, 38)
		Me.GroupBox1.TabIndex = 59
		Me.GroupBox1.TabStop = False
		'
		'RichTextBox1
		'
		Me.RichTextBox1.Enabled = False
		Me.RichTextBox1.Location = New System.Drawing.Point(94, 10)
		Me.RichTextBox1.Multiline = False
		Me.RichTextBox1.Name = "RichTextBox1"
		Me.RichTextBox1.Size = New System.Drawing.Size(169, 25)
		Me.RichTextBox1.TabIndex = 11
		Me.RichTextBox1.Text = ""
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.Button1.Location = New System.Drawing.Point(4, 10)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(88, 24)
		Me.Button1.TabIndex = 57
		Me.Button1.Text = "Modifica nome"
		Me.Button1.UseVisualStyleBackColor = False
		'
		'TabStrip2
		'
		Me.TabStrip2.Location = New System.Drawing.Point(8, 8)
		Me.TabStrip2.Name = "TabStrip2"
		Me.TabStrip2.OcxState = CType(resources.GetObject("TabStrip2.OcxState"), System.Windows.Forms.AxHost.State)
		Me.TabStrip2.Size = New System.Drawing.Size(425, 305)
		Me.TabStrip2.TabIndex = 17
		Me.TabStrip2.Tabs.Add("Liste")
		Me.TabStrip2.Tabs.Add("Righe e font")
		Me.TabStrip2.Tabs.Add("Intestazione scena")
		Me.TabStrip2.Tabs.Add("Margini")
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label19)
		Me.Frame1.Controls.Add(Me.slider1)
		Me.Frame1.Controls.Add(Me.Frame7)
		Me.Frame1.Controls.Add(Me.Label18)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(449, 38)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(393, 266)
		Me.Frame1.TabIndex = 59
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Righe per pagine"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Label19.Location = New System.Drawing.Point(96, 23)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(99, 37)
		Me.Label19.TabIndex = 68
		'
		'slider1
		'
		Me.slider1.Location = New System.Drawing.Point(16, 19)
		Me.slider1.Maximum = 66
		Me.slider1.Minimum = 30
		Me.slider1.Name = "slider1"
		Me.slider1.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.slider1.RightToLeftLayout = True
		Me.slider1.Size = New System.Drawing.Size(45, 126)
		Me.slider1.TabIndex = 67
		Me.slider1.TickFrequency = 2
		Me.slider1.Value = 50
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.Command4)
		Me.Frame7.Controls.Add(Me.Label17)
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(200, 0)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(193, 249)
		Me.Frame7.TabIndex = 8
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "Font:"
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(16, 32)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(161, 81)
		Me.Command4.TabIndex = 18
		Me.Command4.Text = "Courier New 12"
		Me.Command4.UseVisualStyleBackColor = False
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(16, 128)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(161, 113)
		Me.Label17.TabIndex = 65
		Me.Label17.Text = resources.GetString("Label17.Text")
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(8, 160)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(187, 84)
		Me.Label18.TabIndex = 66
		Me.Label18.Text = "Scorrendo il cursore è possibile indicare il numero delle righe (linee) che si sc" & _
			"rivono per pagina. Questa informazione servirà al programma per calcolare e indi" & _
			"care la riga/pagina."
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(58, 23)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(41, 17)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "66"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(58, 124)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(25, 13)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = "30"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
		Me.Label1.Location = New System.Drawing.Point(59, 71)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(97, 13)
		Me.Label1.TabIndex = 20
		Me.Label1.Text = "50 - Courier New 12"
		'
		'Form2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(440, 351)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame10)
		Me.Controls.Add(Me.RichTextBox2)
		Me.Controls.Add(Me.Command6)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.TabStrip2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(193, 140)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form2"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Controllo sceneggiatura"
		Me.Frame10.ResumeLayout(False)
		CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame8.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame9.ResumeLayout(False)
		CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1uno, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.TabStrip2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.slider1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame7.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
