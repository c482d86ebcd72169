' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.Common), which can't be had here.
' Only the members the program uses; built on WinForms.

Namespace Janus.Windows.Common

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        Office2010
    End Enum

    Public Enum Office2007ColorScheme
        [Default]
        Blue
        Black
        Silver
        Custom
        Managed
    End Enum

    ''' <summary>A named colour scheme that controls can refer to through a VisualStyleManager.</summary>
    Public Class JanusColorScheme
        Public Property Name As String = ""
        Public Property VisualStyle As VisualStyle = VisualStyle.Standard
        Public Property Office2007ColorScheme As Office2007ColorScheme = Office2007ColorScheme.Default
        Public Property Office2007CustomColor As Color = Color.Empty
        Public Property HighlightTextColor As Color = SystemColors.HighlightText
    End Class

    Public Class ColorSchemeCollection
        Inherits System.Collections.ObjectModel.Collection(Of JanusColorScheme)

        Default Public Overloads ReadOnly Property Item(name As String) As JanusColorScheme
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>Holds the colour schemes shared by the controls that name it.</summary>
    Public Class VisualStyleManager
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ColorSchemes As New ColorSchemeCollection

        ''' <summary>The scheme controls use: the first one, if any.</summary>
        Public Function DefaultColorScheme() As JanusColorScheme
            Return If(ColorSchemes.Count > 0, ColorSchemes(0), Nothing)
        End Function
    End Class

End Namespace

Namespace Janus.Windows.Common.Layouts

    ''' <summary>Reference to a saved control layout (the program only imports this namespace).</summary>
    Public Class JanusLayoutReference
        Public Property LayoutString As String = ""
    End Class

End Namespace
