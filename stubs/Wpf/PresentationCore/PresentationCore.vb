' Stand-in for WPF's PresentationCore at run time: WPF doesn't exist under Mono, so the program's WPF parts (the Bing
' map in its ElementHost, the map drawing helpers) would stop at their first WPF type. Only the types and members that
' run there, with the names and signatures of the real ones; they hold values and draw nothing.

Namespace System.Windows

    Public Class UIElement
        Public Property Opacity As Double = 1

        Public Event MouseEnter As Input.MouseEventHandler
    End Class

End Namespace

Namespace System.Windows.Input

    Public Class MouseEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub MouseEventHandler(sender As Object, e As MouseEventArgs)

End Namespace

Namespace System.Windows.Media

    Public Structure Color
        Public Property A As Byte
        Public Property R As Byte
        Public Property G As Byte
        Public Property B As Byte

        Public Shared Function FromArgb(a As Byte, r As Byte, g As Byte, b As Byte) As Color
            Return New Color With {.A = a, .R = r, .G = g, .B = b}
        End Function
    End Structure

    Public NotInheritable Class Colors
        Public Shared ReadOnly Property Black As Color
            Get
                Return Color.FromArgb(255, 0, 0, 0)
            End Get
        End Property
        Public Shared ReadOnly Property Blue As Color
            Get
                Return Color.FromArgb(255, 0, 0, 255)
            End Get
        End Property
        Public Shared ReadOnly Property Cyan As Color
            Get
                Return Color.FromArgb(255, 0, 255, 255)
            End Get
        End Property
        Public Shared ReadOnly Property Green As Color
            Get
                Return Color.FromArgb(255, 0, 128, 0)
            End Get
        End Property
        Public Shared ReadOnly Property Red As Color
            Get
                Return Color.FromArgb(255, 255, 0, 0)
            End Get
        End Property
        Public Shared ReadOnly Property Yellow As Color
            Get
                Return Color.FromArgb(255, 255, 255, 0)
            End Get
        End Property
    End Class

    Public MustInherit Class Brush
    End Class

    Public NotInheritable Class SolidColorBrush
        Inherits Brush

        Public Sub New(color As Color)
            Me.Color = color
        End Sub

        Public Property Color As Color
    End Class

End Namespace

Namespace System.Windows.Media.Imaging

    ' The type of Pulsar_Drawing's cached map dots.
    Public NotInheritable Class BitmapImage
    End Class

End Namespace
