' Loads the mass billing form and routes server replies to its handlers. On load, the user's job
' title and dispatch center choose a numeric center ID, or the form closes. It then subscribes to
' the shared engine's Response event and sends the opening requests tagged with this form's page
' ID. Sections_Complete records how many of those requests went out. Replies are filtered by page
' ID, marshalled to the form's thread with Invoke, and dispatched by section and header code.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

    Private Sub frm_Mass_Billing_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call WelroTra.PRIRELOR.Core.setDefault_Font(Me)
        Center_ID = 0
        ' Only job title 32, or 90 and above, may open the form; anyone else closes it at once.
        If My_Settings.MeMe.JobTitle = 32 Or My_Settings.MeMe.JobTitle >= 90 Then
            If My_Settings.MeMe.Dispatch_Center = "Accurate Dispatch" Then Center_ID = 2476578
            If My_Settings.MeMe.Dispatch_Center = "Pellatra-A-Lock" Then Center_ID = 2634634
            If My_Settings.MeMe.Dispatch_Center = "Houston Dispatch" Then Center_ID = 5571982
            If My_Settings.MeMe.Dispatch_Center = "PRIRELOR" Then Center_ID = 9992058
            ' Title 100 overrides any center matched above with a typed ID, so a blank or unusable
            ' entry that yields 0 is caught by the check that follows.
            If My_Settings.MeMe.JobTitle = 100 Then
                Center_ID = mod_General.sLong(InputBox("Enter your center id").Trim)
            End If

        Else
            Me.Close() : Exit Sub
        End If
        ' No matching dispatch center leaves Center_ID at 0, so the form closes before any request
        ' is sent.
        If Center_ID = 0 Then Me.Close() : Exit Sub
        ' The two pull-only menu items stay visible only for center 9992058.
        If Center_ID <> 9992058 Then
            Me.PullLONOnlyToolStripMenuItem.Visible = False
            Me.PullAdfundOnlyToolStripMenuItem.Visible = False
        End If

        lblStatus.Text = "Loading. . ."
        pbProgress.Maximum = 100
        pbProgress.Minimum = 0
        pbProgress.Value = 0

        Me.lblNewPeriod.Visible = False


        ' Subscribing before the requests go out means an early reply still reaches this form.
        AddHandler WCF_Engine.Req.Response, AddressOf Me.Connection__Response
        Call Setup_Screen()

        ' Sections_Complete matches the number of requests sent: 3 when the extra 9020 request
        ' goes out, 2 otherwise.
        If Center_ID = 9992058 Then
            Sections_Complete = 3
            WCF_Engine.Send_Data__Phaseout(9020, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, Nothing, New Long() {Center_ID}, Nothing)
        Else
            Sections_Complete = 2
        End If
        WCF_Engine.Send_Data__Phaseout(9000, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, Nothing, New Long() {Center_ID}, Nothing)
        WCF_Engine.Send_Data__Phaseout(9010, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, Nothing, New Long() {Center_ID}, Nothing)

        ' Defaults to the previous month; in January AddMonths(-1) gives "12) December".
        Me.cmbMonth.Text = Now.AddMonths(-1).Month & ") " & MonthName(Now.AddMonths(-1).Month)

    End Sub

    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        Try
            ' Replies tagged with another page ID are ignored.
            If r.Page_ID <> Me.my_page_id Then Exit Sub


            ' Invoke runs the action synchronously on the form's thread so controls can be
            ' updated, and its exceptions surface in the Catch below.
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Me.Connection__Response__Action), r)

        Catch ex As System.Exception
            MessageBox.Show("Failed to process reply: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The same header code means different things per section; unknown sections or headers are
    ''' ignored.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        If r.Section = WCF_Engine.Sections.Housekeeping Then
            Select Case r.header
                Case 9000
                    Unload__Accounts(r.Results)
                Case 9010
                    Unload__Profiles(r.Results)
                Case 9020
                    Unload__Loc_800s(r.Results)
                Case 9030
                    Add_Profile_Result(r)
                Case 9040
                    Update_Account__Result(r.Result_to_Boolean, r.s(0))
                Case 9050
                    Remove_Account__Result(r.Result_to_Boolean)
                Case 9060
                    Profile_Delete(r.Result_to_Boolean)
                Case 9070
                    Profile_Update(r)
                Case 9080
                    Account_Add__Result(r)
                Case Else

            End Select
        ElseIf r.Section = WCF_Engine.Sections.RServer Then
            ' Headers 9000 to 9020 all go to the same report handler; 9030 also passes its first
            ' string parsed with sInt.
            Select Case r.header
                Case 9000
                    Pull_Report__Arrived(r.Results)
                Case 9010
                    Pull_Report__Arrived(r.Results)
                Case 9020
                    Pull_Report__Arrived(r.Results)
                Case 9030
                    Disputes__Arrived(r.Results, sInt(r.s(0)))
                Case Else

            End Select
        End If
    End Sub


End Class
