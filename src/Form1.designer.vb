<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Static fTerminateCalled As Boolean
            If Not fTerminateCalled Then
                Call Form_Terminate_Renamed()
                fTerminateCalled = True
            End If
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Public WithEvents Combo5 As System.Windows.Forms.ComboBox
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents txt1 As System.Windows.Forms.TextBox
    Public WithEvents azitatxt1 As System.Windows.Forms.TextBox
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Public CommonDialog1Print As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents commonDialog1font As System.Windows.Forms.FontDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnnullaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RipristinaUltimaOperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private conta As Short
    Private risoluzione As Short
    Private var As Short
    Private inisce As Short
    Private vardue As Short
    Private vartre As Short
    Private varquattro As Short
    Private acapo As Short
    Private acapodue As Short
    Private acapotre As Integer
    Private inizio As Integer
    Private foundline As Integer
    Private foundpos As Integer
    Private foundline2 As Integer
    Private FoundPos2 As Integer
    Private aiuto As Integer
    Private pagcorr As Integer
    Private rigacor As Integer
    Private contatore As Integer
    Private numindent As Single
    Private numindentd As Single
    Private attivarestadialogo As Integer
    Private attivacontpag As Integer
    Private trova As Object
    Private trovasp As Object
    Private numrigxpag As Integer
    Private vartempo As Integer
    Private vartempo2 As Integer
    Private n2 As Short
    Private pvolta As Short
    Private rispo As Short
    Private start As Short
    Private bIgnoreChange As Boolean
    Private iIndex As Integer
    Private sStack(5000) As String
    Private iMaxRedo As Integer
    Private iCursorPosition(5000) As Long
End Class
