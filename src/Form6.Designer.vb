<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Label11_0 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents _Label11_2 As System.Windows.Forms.Label
	Public WithEvents _Label11_3 As System.Windows.Forms.Label
	Public WithEvents _Label11_1 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents _Label5_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_1 As System.Windows.Forms.Label
	Public WithEvents _Label5_3 As System.Windows.Forms.Label
	Public WithEvents _Label5_2 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label11 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me._Label11_0 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me._Label11_2 = New System.Windows.Forms.Label
		Me._Label11_3 = New System.Windows.Forms.Label
		Me._Label11_1 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me._Label5_0 = New System.Windows.Forms.Label
		Me._Label5_1 = New System.Windows.Forms.Label
		Me._Label5_3 = New System.Windows.Forms.Label
		Me._Label5_2 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(6, 4)
		Me.Label9.Name = "Label9"
		Me.Label9.TabIndex = 0
		Me.Label9.Text = "Americano"
		Me.Label9.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(6, 24)
		Me.Label10.Name = "Label10"
		Me.Label10.TabIndex = 1
		Me.Label10.Text = "F2 Azione"
		'
		'_Label11_0
		'
		Me._Label11_0.AutoSize = True
		Me._Label11_0.Location = New System.Drawing.Point(6, 44)
		Me._Label11_0.Name = "_Label11_0"
		Me._Label11_0.TabIndex = 2
		Me._Label11_0.Text = "F3 Personaggio"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(6, 64)
		Me.Label12.Name = "Label12"
		Me.Label12.TabIndex = 3
		Me.Label12.Text = "F4 Parentesi"
		'
		'_Label11_2
		'
		Me._Label11_2.AutoSize = True
		Me._Label11_2.Location = New System.Drawing.Point(6, 84)
		Me._Label11_2.Name = "_Label11_2"
		Me._Label11_2.TabIndex = 4
		Me._Label11_2.Text = "F5 Dialoghi"
		'
		'_Label11_3
		'
		Me._Label11_3.AutoSize = True
		Me._Label11_3.Location = New System.Drawing.Point(6, 104)
		Me._Label11_3.Name = "_Label11_3"
		Me._Label11_3.TabIndex = 5
		Me._Label11_3.Text = "F6 Transizione"
		'
		'_Label11_1
		'
		Me._Label11_1.AutoSize = True
		Me._Label11_1.Location = New System.Drawing.Point(6, 124)
		Me._Label11_1.Name = "_Label11_1"
		Me._Label11_1.TabIndex = 6
		Me._Label11_1.Visible = False
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(6, 4)
		Me.Label13.Name = "Label13"
		Me.Label13.TabIndex = 7
		Me.Label13.Text = "Ctrl+F2 Azione"
		Me.Label13.Visible = False
		'
		'_Label5_0
		'
		Me._Label5_0.AutoSize = True
		Me._Label5_0.Location = New System.Drawing.Point(6, 24)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.TabIndex = 8
		Me._Label5_0.Text = "Ctrl+F3 Personaggi/Dialoghi"
		Me._Label5_0.Visible = False
		'
		'_Label5_1
		'
		Me._Label5_1.AutoSize = True
		Me._Label5_1.Location = New System.Drawing.Point(6, 44)
		Me._Label5_1.Name = "_Label5_1"
		Me._Label5_1.TabIndex = 9
		Me._Label5_1.Text = "Ctrl+F5 Dialoghi"
		Me._Label5_1.Visible = False
		'
		'_Label5_3
		'
		Me._Label5_3.AutoSize = True
		Me._Label5_3.Location = New System.Drawing.Point(6, 64)
		Me._Label5_3.Name = "_Label5_3"
		Me._Label5_3.TabIndex = 10
		Me._Label5_3.Text = "Ctrl+F6 Transizione"
		Me._Label5_3.Visible = False
		'
		'_Label5_2
		'
		Me._Label5_2.AutoSize = True
		Me._Label5_2.Location = New System.Drawing.Point(6, 124)
		Me._Label5_2.Name = "_Label5_2"
		Me._Label5_2.TabIndex = 11
		Me._Label5_2.Visible = False
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(6, 4)
		Me.Label7.Name = "Label7"
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "Italiano"
		Me.Label7.Visible = False
		Me.Label7.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(6, 24)
		Me.Label8.Name = "Label8"
		Me.Label8.TabIndex = 13
		Me.Label8.Text = "Ctrl+W Intestazione scena"
		Me.Label8.Visible = False
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(6, 44)
		Me.Label14.Name = "Label14"
		Me.Label14.TabIndex = 14
		Me.Label14.Text = "Ctrl+S Azione"
		Me.Label14.Visible = False
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(6, 64)
		Me.Label15.Name = "Label15"
		Me.Label15.TabIndex = 15
		Me.Label15.Text = "Ctrl+D Personaggi/Dialoghi"
		Me.Label15.Visible = False
		'
		'Form6
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(180, 128)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me._Label11_0)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me._Label11_2)
		Me.Controls.Add(Me._Label11_3)
		Me.Controls.Add(Me._Label11_1)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me._Label5_0)
		Me.Controls.Add(Me._Label5_1)
		Me.Controls.Add(Me._Label5_3)
		Me.Controls.Add(Me._Label5_2)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label15)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "Form6"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Tasti rapidi"
		Me.Label11.SetIndex(Me._Label11_0, CType(0, Short))
		Me.Label11.SetIndex(Me._Label11_2, CType(2, Short))
		Me.Label11.SetIndex(Me._Label11_3, CType(3, Short))
		Me.Label11.SetIndex(Me._Label11_1, CType(1, Short))
		Me.Label5.SetIndex(Me._Label5_0, CType(0, Short))
		Me.Label5.SetIndex(Me._Label5_1, CType(1, Short))
		Me.Label5.SetIndex(Me._Label5_3, CType(3, Short))
		Me.Label5.SetIndex(Me._Label5_2, CType(2, Short))
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
