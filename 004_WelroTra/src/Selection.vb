''' <summary>
''' Form whose constructor only calls InitializeComponent and adds nothing else.
''' </summary>
Friend Class Selection
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
