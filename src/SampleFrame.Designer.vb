<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleFrame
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
	Public WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
	Public WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'PrintPreviewControl1
		'
		Me.PrintPreviewControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PrintPreviewControl1.Columns = 2
		Me.PrintPreviewControl1.Document = Me.PrintDocument1
		Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
		Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
		Me.PrintPreviewControl1.Size = New System.Drawing.Size(640, 440)
		Me.PrintPreviewControl1.TabIndex = 0
		'
		'Command1
		'
		Me.Command1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Command1.Location = New System.Drawing.Point(472, 448)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(75, 23)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "Stampa"
		'
		'Command2
		'
		Me.Command2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Command2.Location = New System.Drawing.Point(556, 448)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(75, 23)
		Me.Command2.TabIndex = 2
		Me.Command2.Text = "Chiudi"
		'
		'SampleFrame
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Command2
		Me.ClientSize = New System.Drawing.Size(640, 480)
		Me.Controls.Add(Me.PrintPreviewControl1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "SampleFrame"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Anteprima di stampa"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
