' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to
' be had here: only the members that the program calls, doing their work with Windows Forms.
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Only vbLeftJustify is defined in this stub, while the VB6 AlignmentConstants enum also has
    ''' vbRightJustify and vbCenter.
    ''' </summary>
    Public Module Support

        Public Enum AlignmentConstants
            vbLeftJustify = 0
        End Enum

        Private dpi As SizeF = SizeF.Empty

        ' The screen's pixels per inch; an inch holds 1440 twips.
        Private ReadOnly Property ScreenDpi() As SizeF
            Get
                If dpi.IsEmpty Then
                    Try
                        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                            dpi = New SizeF(g.DpiX, g.DpiY)
                        End Using
                    Catch
                        dpi = New SizeF(96, 96)
                    End Try
                End If
                Return dpi
            End Get
        End Property

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x * ScreenDpi.Width / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y * ScreenDpi.Height / 1440
        End Function

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * 1440 / ScreenDpi.Width
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * 1440 / ScreenDpi.Height
        End Function

        Private Function FontChangeStyle(ByVal CurrentFont As Font, ByVal Style As FontStyle, ByVal Setting As Boolean) As Font
            If Setting Then
                Return New Font(CurrentFont, CurrentFont.Style Or Style)
            End If
            Return New Font(CurrentFont, CurrentFont.Style And Not Style)
        End Function

        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            Return FontChangeStyle(CurrentFont, FontStyle.Bold, Bold)
        End Function

        Public Function FontChangeItalic(ByVal CurrentFont As Font, ByVal Italic As Boolean) As Font
            Return FontChangeStyle(CurrentFont, FontStyle.Italic, Italic)
        End Function

        Public Function FontChangeUnderline(ByVal CurrentFont As Font, ByVal Underline As Boolean) As Font
            Return FontChangeStyle(CurrentFont, FontStyle.Underline, Underline)
        End Function

        Private Function ItemsOf(ByVal LstBox As Control) As IList
            If TypeOf LstBox Is ComboBox Then Return DirectCast(LstBox, ComboBox).Items
            Return DirectCast(LstBox, ListBox).Items
        End Function

        Public Function GetItemString(ByVal LstBox As Control, ByVal Index As Integer) As String
            Return CStr(ItemsOf(LstBox)(Index))
        End Function

        Public Sub SetItemString(ByVal LstBox As Control, ByVal Index As Integer, ByVal Item As String)
            ItemsOf(LstBox)(Index) = Item
        End Sub

        ' Modal 0 shows the form modeless over its owner, 1 shows it modal.
        Public Sub ShowForm(ByVal Form As Form, Optional ByVal Modal As Integer = 0, Optional ByVal OwnerForm As Form = Nothing)
            If Modal = 1 Then
                Form.ShowDialog(OwnerForm)
            Else
                If OwnerForm IsNot Nothing AndAlso Form.Owner Is Nothing Then Form.Owner = OwnerForm
                Form.Show()
            End If
        End Sub

    End Module

    ' A control array as a designer makes it: controls put in with SetIndex, read back by index.
    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly controls As New Dictionary(Of Short, T)

        Protected Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return controls(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            controls(Index) = o
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
