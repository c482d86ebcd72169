' Stand-in for WPF's PresentationCore at run time: WPF doesn't exist under Mono, so the program's WPF parts (the Bing
' map in its ElementHost, the map drawing helpers, Call Stats' chart lines) would stop at their first WPF type. Only the
' types and members that run there, with the names and signatures of the real ones; they hold values and draw nothing.

Namespace System.Windows

    Public Interface IInputElement
    End Interface

    Public Class UIElement
        Implements IInputElement

        Public Property Opacity As Double = 1

        Public Event MouseEnter As Input.MouseEventHandler
        Public Event MouseLeave As Input.MouseEventHandler
        Public Event MouseMove As Input.MouseEventHandler
        Public Event MouseDown As Input.MouseButtonEventHandler
        Public Event MouseUp As Input.MouseButtonEventHandler
    End Class

    Public Enum Visibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum TextAlignment
        Left
        Right
        Center
        Justify
    End Enum

    Public Structure FontWeight
        Private ReadOnly _weight As Integer

        Friend Sub New(weight As Integer)
            _weight = weight
        End Sub

        Public Function ToOpenTypeWeight() As Integer
            Return _weight
        End Function
    End Structure

    Public NotInheritable Class FontWeights
        Public Shared ReadOnly Property Bold As FontWeight
            Get
                Return New FontWeight(700)
            End Get
        End Property
    End Class

End Namespace

Namespace System.Windows.Input

    Public Enum MouseButton
        Left
        Middle
        Right
        XButton1
        XButton2
    End Enum

    Public Enum MouseButtonState
        Released
        Pressed
    End Enum

    Public Class MouseEventArgs
        Inherits EventArgs

        ' Where the pointer was, relative to the element that raised the event.
        Protected Position As Global.System.Windows.Point

        Public Property RightButton As MouseButtonState

        ''' <summary>
        ''' Ignores relativeTo and returns the stored Position as it stands, unlike WPF, which gives
        ''' the pointer's position in the coordinates of the element passed.
        ''' </summary>
        Public Function GetPosition(relativeTo As IInputElement) As Global.System.Windows.Point
            Return Position
        End Function
    End Class

    Public Class MouseButtonEventArgs
        Inherits MouseEventArgs

        Public Property ChangedButton As MouseButton
    End Class

    Public Delegate Sub MouseEventHandler(sender As Object, e As MouseEventArgs)
    Public Delegate Sub MouseButtonEventHandler(sender As Object, e As MouseButtonEventArgs)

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
        Public Shared ReadOnly Property DarkGray As Color
            Get
                Return Color.FromArgb(255, 169, 169, 169)
            End Get
        End Property
        Public Shared ReadOnly Property LightGray As Color
            Get
                Return Color.FromArgb(255, 211, 211, 211)
            End Get
        End Property
        Public Shared ReadOnly Property White As Color
            Get
                Return Color.FromArgb(255, 255, 255, 255)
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
        Public Property Opacity As Double = 1
    End Class

    ' The gradient from the centre colour out to the edge colour.
    Public NotInheritable Class RadialGradientBrush
        Inherits Brush

        Public Sub New(startColor As Color, endColor As Color)
            Me.StartColor = startColor
            Me.EndColor = endColor
        End Sub

        Public ReadOnly Property StartColor As Color
        Public ReadOnly Property EndColor As Color
    End Class

    Public NotInheritable Class Brushes
        Public Shared ReadOnly Property Transparent As SolidColorBrush
            Get
                ' Builds a new brush that can be changed on every call, unlike WPF, which returns
                ' one shared frozen brush that throws if changed.
                Return New SolidColorBrush(Color.FromArgb(0, 255, 255, 255))
            End Get
        End Property
    End Class

    Public MustInherit Class ImageSource
    End Class

    Public Enum Stretch
        None
        Fill
        Uniform
        UniformToFill
    End Enum

    Public NotInheritable Class SolidColorBrush
        Inherits Brush

        Public Sub New(color As Color)
            Me.Color = color
        End Sub

        Public Property Color As Color
    End Class

End Namespace

Namespace System.Windows.Media.Imaging

    ' The type of Pulsar_Drawing's cached map dots: the picture's address, set between BeginInit and EndInit.
    Public NotInheritable Class BitmapImage
        Inherits ImageSource

        Public Property UriSource As Uri

        Public Sub BeginInit()
        End Sub

        ''' <summary>
        ''' Loads nothing from UriSource, unlike WPF, where EndInit starts reading the picture, so
        ''' the image only holds its address.
        ''' </summary>
        Public Sub EndInit()
        End Sub
    End Class

End Namespace
