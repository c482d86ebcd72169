Namespace PRIRELOR.PADD
Public Class frm_Log_Reader
    Dim Target_Filter As String = ""
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The filter is kept until Load, when the log control exists to receive it.
    ''' </summary>
    Public Sub New(sFilter As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Filter = sFilter
    End Sub

    Private Sub frm_Log_Reader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Uc_PADD_Log_Reader1.setFilter(Target_Filter)
    End Sub
End Class
End Namespace
