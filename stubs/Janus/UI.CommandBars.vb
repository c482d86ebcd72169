' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.UI.CommandBars), which can't be had here.
' Only the members the program uses, built on the WinForms ToolStrip.

Imports System.ComponentModel

Namespace Janus.Windows.UI.CommandBars

    Public Class UICommandBar
        Inherits ToolStrip
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Key As String = ""
        Public Property CommandManager As Global.Janus.Windows.UI.UICommandManager

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
