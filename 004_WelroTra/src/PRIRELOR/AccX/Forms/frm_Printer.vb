Namespace PRIRELOR.AccX.Forms
Public Class frm_Printer
    ''' <summary>
    ''' Page address loaded into the browser when the form loads.
    ''' </summary>
    Private Target_URL As String
    Private Auto_Print As Boolean
    Public Event Print_Complete(Target_UID As Guid)
    Private Target_UID As Guid

#Region "INITS"
    ''' <summary>
    ''' Manual mode: Auto_Print is off, so printing happens only through the buttons, and Target_UID
    ''' stays Guid.Empty.
    ''' </summary>
    Public Sub New(targetURL As String)
        ' This call is required by the designer.
        InitializeComponent()

        Target_URL = targetURL
        Auto_Print = False

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Auto mode: the page is printed once after it loads, Print_Complete is raised with UID, and
    ''' the form closes itself.
    ''' </summary>
    Public Sub New(targetURL As String, AutoPrint As Boolean, UID As Guid)
        ' This call is required by the designer.
        InitializeComponent()

        Target_URL = targetURL
        Auto_Print = AutoPrint
        Target_UID = UID

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frm_Printer_Load(sender As Object, e As EventArgs) Handles Me.Load
        wb.Navigate(Target_URL)
    End Sub

    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        If Auto_Print = True Then
            ' Cleared before the thread starts so that later DocumentCompleted events, such as
            ' from frames or a reload, do not print again.
            Auto_Print = False
            ' The one second wait runs on a worker thread so the form stays responsive while the
            ' page settles.
            Dim th As New System.Threading.Thread(AddressOf Me.Delay__Start)
            th.Start()

        End If
    End Sub

    Private Sub Delay__Start()
        System.Threading.Thread.Sleep(1000)
        ' The form may have closed during the wait; the catches below cover it closing between
        ' this check and Invoke.
        If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Return
        Try
            Me.Invoke(New MethodInvoker(AddressOf Delay__End))
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub

    Private Sub Delay__End()
        wb.Print()
        ' Raised after Print returns and before Close.
        RaiseEvent Print_Complete(Target_UID)
        Me.Close()
    End Sub
#End Region

    Private Sub buttPrint_Click(sender As Object, e As EventArgs) Handles buttPrint.Click
        wb.Print()
    End Sub

    Private Sub buttPrint_Details_Click(sender As Object, e As EventArgs) Handles buttPrint_Details.Click
        wb.ShowPrintDialog()
    End Sub

    Private Sub buttPrintPreview_Click(sender As Object, e As EventArgs) Handles buttPrintPreview.Click
        wb.ShowPrintPreviewDialog()
    End Sub
End Class
End Namespace
