' Exposes the form's GridEX1 grid through a read-only property; the Load handler does nothing.
Imports Janus.Windows.GridEX

Namespace PRIRELOR.Reports.Designer
Public Class frmReport_Reader

    Public ReadOnly Property ReportGridEX As GridEX
        Get
            Return GridEX1
        End Get

    End Property

    Private Sub frmReport_Reader_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
End Namespace
