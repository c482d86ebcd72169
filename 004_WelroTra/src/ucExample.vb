''' <summary>
''' Keeps a master account screen in step with replies from the shared WCF engine, and fills the
''' screen only once both the screen and the data are ready. Setup_Screen subscribes to
''' IDSS.WCF_Engine.Req.Response and marks the screen ready. Refresh_Screen stores the selected
''' account and marks the data ready. Each then calls Fill_Screen, which does nothing until both
''' flags are set, so the two may be called in either order. Shutdown detaches the handler, which
''' otherwise stays attached.
''' </summary>
Public Class ucExample
    Private Const FILE_TAG As String = "ucExample"
    Private isScreenSetup As Boolean = False
    Private isDataSetup As Boolean = False
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Each reply's Page_ID is checked against this value, so this control handles only replies
    ''' tagged with it.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()


    Private Sub ucExample_Load(sender As Object, e As EventArgs) Handles Me.Load
        Setup_Screen()
    End Sub

    Friend Sub Setup_Screen()
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
        isScreenSetup = True
        Fill_Screen()
    End Sub

    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub
            ' The reply may arrive off the UI thread, so Invoke runs the action on the control's
            ' thread.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)
    Private Sub Connection_Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            Dim zHeader As Integer = r.header
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub
    Friend Sub Shutdown()
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Friend Sub Refresh_Screen(ByVal selectedMA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = selectedMA
        isDataSetup = True
        Fill_Screen()
    End Sub

    Private Sub Fill_Screen()
        If isScreenSetup = False Then Exit Sub
        If isDataSetup = False Then Exit Sub


    End Sub
End Class
