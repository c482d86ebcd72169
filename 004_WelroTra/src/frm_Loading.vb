''' <summary>
''' Plain form whose constructor only builds its designer controls.
''' </summary>
Public Class frm_Loading

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
