''' <summary>
''' Form whose constructor only builds its designer-generated controls.
''' </summary>
Public Class frm_Importer_Floater
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
