' Shows whether the selected master account is already registered and lets the user start
' registration in a browser. Setup_Screen runs once the control has loaded and subscribes to the
' shared response event. Refresh_Screen stores the account and, once the control is set up, sends
' request 21300 tagged with this control's page ID. Connection_Response drops replies meant for
' other page IDs and passes the rest to the UI thread, where the register button is enabled or
' disabled from the boolean result. Shutdown removes the subscription.
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class ucSquareSettings

    Private Const FILE_TAG As String = "ucSquareSettings"
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Dim isSetup As Boolean = False
    Dim isLoaded As Boolean = False
    Dim firstRefresh As Boolean = False
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Sub ucSquareSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        isLoaded = True
        Setup_Screen()

    End Sub

    ''' <summary>
    ''' Load and Refresh_Screen can come in either order. If an account arrived before load,
    ''' Refresh_Screen only stored it, so the first request is sent from here instead. isSetup keeps
    ''' the handler from being added twice.
    ''' </summary>
    Friend Sub Setup_Screen()
        If isSetup Then Exit Sub
        If isLoaded = False Then Exit Sub

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
        isSetup = True

        If IsNothing(Selected_MA) = False Then
            If firstRefresh = False Then Refresh_Screen(Selected_MA)
        End If
    End Sub

    Private Sub Connection_Response(r As Request_Details)
        Try
            ' Every subscriber receives the shared response event, so the page ID keeps replies to
            ' other controls' requests out.
            If r.Page_ID <> my_page_id Then Exit Sub

            ' The event may be raised off the UI thread, so the button update is run through
            ' Invoke.
            Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), New Object() {r})

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Connection_Response__Action(r As Request_Details)
        Try
            Select Case r.header
                Case 21300 'verify application received
                    ' A false result means the account is not yet registered, so the button is
                    ' re-enabled for registration.
                    If r.Result_to_Boolean() = False Then
                        registerButton.Enabled = True
                        registerButton.Text = "Register"
                    Else
                        registerButton.Enabled = False
                        registerButton.Text = "Already Registered"
                    End If

            End Select
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    Private Delegate Sub Connection_Response__ActionDel(ByVal r As Request_Details)

    Friend Sub Shutdown()
        ' Call this before the control is discarded, or the shared event keeps referencing it and
        ' keeps delivering responses to it.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Friend Sub Refresh_Screen(ByVal selectedMA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = selectedMA

        If isSetup = False Then Exit Sub

        'send request for list             
        firstRefresh = True

        ' The account's AutoNum is the only parameter, and the reply arrives later through
        ' Connection_Response.
        IDSS.WCF_Engine.SendData(21300, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {Selected_MA.AutoNum}, Nothing)


    End Sub


    Private Sub registerButton_Click(sender As Object, e As EventArgs) Handles registerButton.Click
        'open a browser window with the url    AccessToken   masterAcctId

        Dim tmpMasterAcctId As String = Selected_MA.AutoNum.ToString

        ' The master account number goes into the state value of the authorization address.
        ' Nothing here reads the outcome back.
        System.Diagnostics.Process.Start("https://connect.squareupsandbox.com/oauth2/authorize?client_id=YOUR_SQUARE_CLIENT_ID" & _
                                         "&response_type=code&scope=PAYMENTS_READ+PAYMENTS_WRITE+ORDERS_READ+ORDERS_WRITE+CUSTOMERS_READ+CUSTOMERS_READ+INVOICES_READ+INVOICEs_WRITE" & _
"&state=" & tmpMasterAcctId)

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
