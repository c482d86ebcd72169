' Stand-in for WPF's PresentationFramework at run time: WPF doesn't exist under Mono, so the Bing map control (its
' Map, MapLayer and Pushpin are WPF controls), TPop's MapUserControl and the map drawing helpers would stop at their
' first WPF type. Only the types and members that run there, with the names and signatures of the real ones; they hold
' values and draw nothing.
Imports System.Windows.Media

Namespace System.Windows

    Public Class FrameworkElement
        Inherits UIElement

        Public Property Tag As Object
        Public Property ToolTip As Object
    End Class

End Namespace

Namespace System.Windows.Controls

    ' The child elements of a panel or map, in the order they were added (later ones draw on top in WPF).
    Public Class UIElementCollection
        Private ReadOnly _items As New List(Of UIElement)

        Public Sub New(visualParent As UIElement, logicalParent As FrameworkElement)
        End Sub

        Public Function Add(element As UIElement) As Integer
            _items.Add(element)
            Return _items.Count - 1
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub
    End Class

    Public MustInherit Class Panel
        Inherits FrameworkElement

        Private ReadOnly _children As UIElementCollection

        Protected Sub New()
            _children = New UIElementCollection(Me, Me)
        End Sub

        Public ReadOnly Property Children As UIElementCollection
            Get
                Return _children
            End Get
        End Property
    End Class

    Public Class Control
        Inherits FrameworkElement

        Public Property Foreground As Brush
        Public Property FontSize As Double = 12
    End Class

    Public Class ContentControl
        Inherits Control

        Public Property Content As Object
    End Class

    Public Class UserControl
        Inherits ContentControl
    End Class

    Public Class Label
        Inherits ContentControl
    End Class

    Public Class TextBlock
        Inherits FrameworkElement

        Public Property Text As String = ""
        Public Property FontSize As Double = 12
    End Class

End Namespace
