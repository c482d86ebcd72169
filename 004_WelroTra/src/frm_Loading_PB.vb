''' <summary>
''' Progress window that callers drive from outside: Update_PB sets the bar to the value passed in,
''' clamping anything above the bar's maximum to that maximum, and Update_Label replaces the label's
''' text.
''' </summary>
Public Class frm_Loading_PB

    Public Sub New()
        ' This call is required by the designer
        InitializeComponent()

    End Sub

    Private Sub frm_Loading_PB_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load


    End Sub

    Public Sub Update_PB(ByVal i As Integer)

        If i > Me.ProgressBar1.Maximum Then
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Exit Sub
        End If
        Me.ProgressBar1.Value = i
    End Sub

    Friend Sub Update_Label(Value As String)
        Me.Label1.Text = Value
    End Sub
End Class
