''' <summary>
''' Form whose constructor just runs the designer setup and adds no logic of its own.
''' </summary>
Public Class frm_Loading2

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
