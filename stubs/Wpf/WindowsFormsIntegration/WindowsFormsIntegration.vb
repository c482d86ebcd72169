' Stand-in for WPF's WindowsFormsIntegration at run time: WPF doesn't exist under Mono, so the forms that host the Bing
' map would fail creating their ElementHost. ElementHost is a Windows Forms control that holds the WPF element it is
' given as Child and draws nothing of it.

Namespace System.Windows.Forms.Integration

    Public Class ElementHost
        Inherits Global.System.Windows.Forms.Control

        Private _child As Global.System.Windows.UIElement

        Public Event ChildChanged As EventHandler(Of ChildChangedEventArgs)

        Public Property Child As Global.System.Windows.UIElement
            Get
                Return _child
            End Get
            Set(value As Global.System.Windows.UIElement)
                Dim previous = _child
                _child = value
                RaiseEvent ChildChanged(Me, New ChildChangedEventArgs(previous))
            End Set
        End Property
    End Class

    Public Class ChildChangedEventArgs
        Inherits EventArgs

        Private ReadOnly _previousChild As Object

        Public Sub New(previousChild As Object)
            _previousChild = previousChild
        End Sub

        Public ReadOnly Property PreviousChild As Object
            Get
                Return _previousChild
            End Get
        End Property
    End Class

End Namespace
