<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Licenza a:"
		'
		'Text2
		'
		Me.Text2.Location = New System.Drawing.Point(90, 12)
		Me.Text2.Name = "Text2"
		Me.Text2.ReadOnly = True
		Me.Text2.Size = New System.Drawing.Size(200, 20)
		Me.Text2.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(12, 45)
		Me.Label2.Name = "Label2"
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Codice:"
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(90, 42)
		Me.Text1.Name = "Text1"
		Me.Text1.ReadOnly = True
		Me.Text1.Size = New System.Drawing.Size(200, 20)
		Me.Text1.TabIndex = 3
		'
		'Command1
		'
		Me.Command1.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Command1.Location = New System.Drawing.Point(215, 75)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(75, 23)
		Me.Command1.TabIndex = 4
		Me.Command1.Text = "OK"
		'
		'Form3
		'
		Me.AcceptButton = Me.Command1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(304, 110)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form3"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Registrazione"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
