' Stand-in for the ActiveX TabStrip of the Windows common controls (AxMSComctlLib.AxTabStrip), as
' there is no COM here: a tab strip with its Tabs, its SelectedItem counted from 1, and ClickEvent
' when the user picks a tab. OcxState is accepted and not read.
Imports System.ComponentModel

Namespace Global.AxMSComctlLib

    Public Class AxTabStrip
        Inherits TabControl
        Implements ISupportInitialize

        Public Event ClickEvent As EventHandler

        Public Class TabItem
            Public ReadOnly Index As Integer

            Public Sub New(ByVal Index As Integer)
                Me.Index = Index
            End Sub
        End Class

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property OcxState() As AxHost.State

        Public ReadOnly Property Tabs() As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        Public ReadOnly Property SelectedItem() As TabItem
            Get
                Return New TabItem(SelectedIndex + 1)
            End Get
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
