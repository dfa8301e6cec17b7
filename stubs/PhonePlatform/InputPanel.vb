' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the phone's on-screen keyboard.
Imports System.ComponentModel

Namespace Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Inherits Component

        ' Height of the screen area that the keyboard covers while it is up.
        Public Const KeyboardHeight As Integer = 80

        Private _enabled As Boolean

        Public Event EnabledChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ' True while the keyboard is up; a new value raises EnabledChanged.
        Public Property Enabled() As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                If value <> _enabled Then
                    _enabled = value
                    RaiseEvent EnabledChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ' The phone's desktop (240x320 screen less its 26-pixel top and menu bars), whatever the X
        ' screen, less the keyboard while it is up.
        Public ReadOnly Property VisibleDesktop() As Rectangle
            Get
                Dim area As New Rectangle(0, 26, 240, 268)
                If _enabled Then area.Height -= KeyboardHeight
                Return area
            End Get
        End Property
    End Class

End Namespace
