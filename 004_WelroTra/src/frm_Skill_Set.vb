' Listens for responses from a request engine once the form has loaded, keeps only those tagged
' with this form's own page ID, and hands them to the form's UI thread for handling. Setup_Screen
' must run after Load, and Shutdown should be called later to remove the subscription.
Imports WelroTra.PRIRELOR.Loggingx

Public Class frm_Skill_Set

    Dim isSetup As Boolean = False
    Dim isLoaded As Boolean = False
    Dim firstRefresh As Boolean = False
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Const FILE_TAG As String = "ucSkillSet"

    ''' <summary>
    ''' Each form instance gets its own ID when it is created, which Connection_Response compares
    ''' against to ignore responses for other pages.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Private Sub ucSquareSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isLoaded = True
        Me.Setup_Screen()
    End Sub

    Friend Sub Setup_Screen()
        ' Calls made before Load return early, and the isSetup guard stops the handler being added
        ' twice, which would handle each response twice.
        If isSetup Then Return
        If Not isLoaded Then Return

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        isSetup = True
    End Sub

    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Return
            ' Invoke runs the action on the form's UI thread and waits for it to finish.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)

        Catch ex As Exception
            Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    Delegate Sub Connection_Response__ActionDel(r As IDSS.WCF_Engine.Request_Details)
    Private Sub Connection_Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Try
            Dim h As Integer = r.header

        Catch ex As Exception
            Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    Friend Sub Shutdown()
        ' Removes the handler added in Setup_Screen. Because isSetup stays True, calling
        ' Setup_Screen again afterwards does not re-subscribe.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    Private Sub UcMasterList1_Load(sender As Object, e As EventArgs) Handles UcMasterList1.Load

    End Sub
End Class
