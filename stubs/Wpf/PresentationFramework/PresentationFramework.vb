' Stand-in for WPF's PresentationFramework at run time: WPF doesn't exist under Mono, so the Bing map control (its
' Map, MapLayer and Pushpin are WPF controls), TPop's MapUserControl and the map drawing helpers would stop at their
' first WPF type, and the report designer and the group editor at their message boxes. Only the types and members that
' run there, with the names and signatures of the real ones; they hold values and draw nothing (the message box is
' WinForms').
Imports System.Windows.Media

Namespace System.Windows

    Public Class FrameworkElement
        Inherits UIElement

        Public Property Tag As Object
        Public Property ToolTip As Object
        Public Property Width As Double = Double.NaN
        Public Property Height As Double = Double.NaN
        Public Property Margin As Thickness

        ' The laid-out size: nothing lays an element out here, so it is the size it was given, else 0.
        Public ReadOnly Property ActualWidth As Double
            Get
                Return If(Double.IsNaN(Width), 0, Width)
            End Get
        End Property
        Public ReadOnly Property ActualHeight As Double
            Get
                Return If(Double.IsNaN(Height), 0, Height)
            End Get
        End Property
    End Class

    Public Structure Thickness
        Public Sub New(uniformLength As Double)
            Left = uniformLength
            Top = uniformLength
            Right = uniformLength
            Bottom = uniformLength
        End Sub

        Public Sub New(left As Double, top As Double, right As Double, bottom As Double)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub

        Public Property Left As Double
        Public Property Top As Double
        Public Property Right As Double
        Public Property Bottom As Double
    End Structure

    Public Enum HorizontalAlignment
        Left
        Center
        Right
        Stretch
    End Enum

    ''' <summary>WPF's message box (the report designer's and the group editor's), shown as the WinForms one; the button and result numbers are the same.</summary>
    Public NotInheritable Class MessageBox
        Public Shared Function Show(messageBoxText As String) As MessageBoxResult
            Return Show(messageBoxText, "", MessageBoxButton.OK)
        End Function
        Public Shared Function Show(messageBoxText As String, caption As String) As MessageBoxResult
            Return Show(messageBoxText, caption, MessageBoxButton.OK)
        End Function
        Public Shared Function Show(messageBoxText As String, caption As String, button As MessageBoxButton) As MessageBoxResult
            Return CType(Forms.MessageBox.Show(messageBoxText, caption, CType(button, Forms.MessageBoxButtons)), MessageBoxResult)
        End Function
        Public Shared Function Show(messageBoxText As String, caption As String, button As MessageBoxButton, icon As MessageBoxImage) As MessageBoxResult
            Return CType(Forms.MessageBox.Show(messageBoxText, caption, CType(button, Forms.MessageBoxButtons), CType(icon, Forms.MessageBoxIcon)), MessageBoxResult)
        End Function
    End Class

    Public Enum MessageBoxButton
        OK = 0
        OKCancel = 1
        YesNoCancel = 3
        YesNo = 4
    End Enum

    ' The same numbers as WinForms' MessageBoxIcon.
    Public Enum MessageBoxImage
        None = 0
        Hand = 16
        [Stop] = 16
        [Error] = 16
        Question = 32
        Exclamation = 48
        Warning = 48
        Asterisk = 64
        Information = 64
    End Enum

    Public Enum MessageBoxResult
        None = 0
        OK = 1
        Cancel = 2
        Yes = 6
        No = 7
    End Enum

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

        Public Sub Remove(element As UIElement)
            _items.Remove(element)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UIElement
            Get
                Return _items(index)
            End Get
        End Property

        Public Function GetEnumerator() As Collections.IEnumerator
            Return _items.GetEnumerator()
        End Function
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
        Public Property Background As Brush
        Public Property BorderBrush As Brush
        Public Property BorderThickness As Thickness
        Public Property Padding As Thickness
        Public Property FontWeight As FontWeight
        Public Property HorizontalContentAlignment As HorizontalAlignment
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
        Public Property Foreground As Brush
        Public Property Background As Brush
        Public Property TextAlignment As TextAlignment
    End Class

    Public Class Image
        Inherits FrameworkElement

        Public Property Source As Media.ImageSource
        Public Property Stretch As Media.Stretch = Media.Stretch.Uniform
    End Class

End Namespace
