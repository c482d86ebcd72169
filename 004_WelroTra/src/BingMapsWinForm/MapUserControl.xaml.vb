' Declares a WPF UserControl subclass that adds no members or behaviour of its own.
Imports System.Windows.Controls
Imports Microsoft.Maps.MapControl.WPF

Namespace BingMapsWinForm
Public Class MapUserControl
    Inherits UserControl
End Class
End Namespace
