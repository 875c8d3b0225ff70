<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
	Public WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Sposta As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Command4 = New System.Windows.Forms.Button
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Sposta = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(135, 251)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(131, 23)
		Me.Command3.TabIndex = 4
		Me.Command3.Text = "Elimina la numerazione"
		Me.ToolTip1.SetToolTip(Me.Command3, "Elimina numeri scene")
		Me.Command3.UseVisualStyleBackColor = False
		Me.Command3.Visible = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(135, 223)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(131, 22)
		Me.Command2.TabIndex = 3
		Me.Command2.Text = "Numera le scene"
		Me.ToolTip1.SetToolTip(Me.Command2, "Aggiorna e numera le scene")
		Me.Command2.UseVisualStyleBackColor = False
		Me.Command2.Visible = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.CausesValidation = False
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(7, 223)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(121, 23)
		Me.Command1.TabIndex = 1
		Me.Command1.TabStop = False
		Me.Command1.Text = "Aggiorna l'elenco"
		Me.ToolTip1.SetToolTip(Me.Command1, "aggiorna la lista scene")
		Me.Command1.UseVisualStyleBackColor = False
		'
		'RichTextBox1
		'
		Me.RichTextBox1.Location = New System.Drawing.Point(295, 12)
		Me.RichTextBox1.Name = "RichTextBox1"
		Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.RichTextBox1.Size = New System.Drawing.Size(313, 225)
		Me.RichTextBox1.TabIndex = 10
		Me.RichTextBox1.Text = "RichTextBox1"
		Me.RichTextBox1.Visible = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Text4)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(1, 287)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(264, 73)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Personaggi e numeri di battute in scena"
		Me.Frame1.Visible = False
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(1, 16)
		Me.Text4.MaxLength = 0
		Me.Text4.Multiline = True
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.Text4.Size = New System.Drawing.Size(259, 49)
		Me.Text4.TabIndex = 9
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(192, 193)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(73, 19)
		Me.Command4.TabIndex = 7
		Me.Command4.Text = ">>"
		Me.Command4.UseVisualStyleBackColor = False
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(72, 192)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(49, 20)
		Me.Text1.TabIndex = 6
		Me.Text1.Text = "Text1"
		Me.Text1.Visible = False
		'
		'Sposta
		'
		Me.Sposta.BackColor = System.Drawing.SystemColors.Control
		Me.Sposta.Cursor = System.Windows.Forms.Cursors.Default
		Me.Sposta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Sposta.Location = New System.Drawing.Point(7, 251)
		Me.Sposta.Name = "Sposta"
		Me.Sposta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Sposta.Size = New System.Drawing.Size(121, 23)
		Me.Sposta.TabIndex = 5
		Me.Sposta.Text = "Seleziona la scena"
		Me.Sposta.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.Location = New System.Drawing.Point(1, 2)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(263, 186)
		Me.List1.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(17, 192)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(48, 16)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "Scena"
		'
		'Form5
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(268, 391)
		Me.Controls.Add(Me.RichTextBox1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Sposta)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(746, 161)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form5"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Elenco Scene"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
