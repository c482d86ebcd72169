' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.UI), which can't be had here.
' Only the members the program uses.

Imports System.ComponentModel

Namespace Janus.Windows.UI

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        Office2010
        OfficeXP
        OfficeBlack2007
    End Enum

    Public Enum Office2007ColorScheme
        [Default]
        Blue
        Black
        Silver
        Custom
        Managed
    End Enum

    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>Holds the command bars of a form (the program's bars carry no commands).</summary>
    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
