' Constructs the form via the designer's InitializeComponent and disposes its component container,
' keeping zero-initialized selection fields and a Boolean flag that starts false.
Partial Public Class frm_CallScreen_Wiz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Selected_Area As Integer = 0
    Private Selected_Location As Integer = 0
    Private Selected_SVP As Integer = 0
    Private Selected_Account As Integer = 0

    Private Verify_This As Boolean = False
    Private Selected_Zone As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
