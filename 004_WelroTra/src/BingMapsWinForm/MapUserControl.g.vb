' What the XAML compiler would generate from MapUserControl.xaml (the named Map element and InitializeComponent),
' written out because this project doesn't compile XAML (WPF isn't built here).
Namespace BingMapsWinForm

    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class MapUserControl

        Friend WithEvents Map As Global.Microsoft.Maps.MapControl.WPF.Map

        Public Sub InitializeComponent()
            Map = New Global.Microsoft.Maps.MapControl.WPF.Map()
            Me.Content = Map
        End Sub

    End Class

End Namespace
