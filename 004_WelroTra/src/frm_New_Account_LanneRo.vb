' A dialog that creates a LanneRo account for one location, optionally visible at every other
' location under the same master account, by sending WCF_Engine requests and reacting to their
' responses. Load subscribes to WCF_Engine.Req.Response and FormClosed unsubscribes. Create either
' sends 5300 to rename the master account first or goes straight to Create_Account. A successful
' 5300 leads to Create_Account, which sends 5050; success there sends 5080, whose response stores
' the account, raises Account_Created and closes the form.
Imports WelroTra.PRIRELOR

Public Class frm_New_Account_LanneRo

    Const FILE_TAG As String = "frm_New_Account_LanneRo"

    ''' <summary>
    ''' Drawn once per form and sent as the page ID on every request, so Connection__Data_Arrived
    ''' can drop responses meant for other pages.
    ''' </summary>
    Private my_id As Long = Misc.Get_Special_ID()

    Private Selected_MA As Master_Account.Master_Account__Detail
    Private Selected_Loc As Location.Location__Detail
    Public Event Account_Created(Account_ID As Guid)

    Public Sub New(targetLoc As Location.Location__Detail)
        InitializeComponent()

        ' Load reads Company_Name and Loc_List from this master account.
        Selected_MA = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(targetLoc.Loc_ID)
        Selected_Loc = targetLoc
    End Sub

    Private Sub frm_New_Account_LanneRo_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived

        txtCompanyName.Text = Selected_MA.Company_Name

        ' With a single location there is nothing else to share with, so the choice is disabled
        ' and cleared, and Create_Account leaves Locs_Vis empty.
        If Selected_MA.Loc_List.Count = 1 Then
            cbYes.Enabled = False
            cbYes.Checked = False
            cbNo.Enabled = False
            Label4.Enabled = False
        Else
            cbYes.Checked = True
            cbNo.Checked = False
        End If


        Refresh_Title()
    End Sub

    Private Sub Refresh_Title()
        If cbYes.Checked Then
            lblTitle.Text = "This will create a new LanneRo account for all locations under " & Selected_MA.Title
        Else
            lblTitle.Text = "This will create a new LanneRo account for " & Selected_Loc.Loc_Name__Full
        End If
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub frm_New_Account_LanneRo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub

    Private Sub Connection__Data_Arrived(r As WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_id Then Exit Sub

            If r.Section = WCF_Engine.Sections.Location_Settings Then
                ' The action touches controls, so Invoke runs it on the form's thread.
                Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Data_Arrived__Action), r)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection Data Arrival", FILE_TAG, True)
        End Try
    End Sub
    Private Delegate Sub Connection__Data_Arrived__ActionDel(r As WCF_Engine.Request_Details)
    Private Sub Connection__Data_Arrived__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 5050
                If r.Result_to_Boolean() Then
                    ' Success sends 5080 and passes r.g on, so the later response can report
                    ' r.g(0) as the new account ID.
                    WCF_Engine.SendData(5080, WCF_Engine.Sections.Location_Settings, 0,
                                        my_id, Nothing, Nothing, r.g)

                Else
                    buttCreate.Text = "Error Creating Account"
                    ' Re-enabling the button lets the user try again.
                    buttCreate.Enabled = True
                End If

            Case 5080
                Accounts.Add_Update(r.Results.ToString(), False)
                RaiseEvent Account_Created(r.g(0))
                Me.Close()


            Case 5300
                If r.Result_to_Boolean() Then
                    ' The confirmed stored details replace Selected_MA's before the account is
                    ' built.
                    Selected_MA.set_Stored_Details(r.s(0))
                    Create_Account()
                Else
                    buttCreate.Text = "Error Updating Master Account"
                    buttCreate.Enabled = True
                End If
        End Select
    End Sub

    Private Sub Update_Settings(section As Long, Settings As String)
        WCF_Engine.SendData(5300, WCF_Engine.Sections.Location_Settings, 0,
                            my_id, New String() {Settings}, New Long() {Selected_MA.AutoNum, section, Core.My_Connection_ID}, Nothing)
    End Sub

    Private Sub buttCreate_Click(sender As Object, e As EventArgs) Handles buttCreate.Click
        ' Disabled until a response arrives, so repeated clicks cannot send duplicate requests.
        buttCreate.Enabled = False

        ' Trimmed comparison, so "Acme " against "Acme" counts as unchanged and skips the rename.
        If txtCompanyName.Text.Trim() <> Selected_MA.Company_Name.Trim() Then
            Dim new_ma = New Master_Account.Master_Account__Detail
            ' The edit goes to a copy rebuilt from Selected_MA's compiled form, so Selected_MA
            ' keeps its old name until 5300 succeeds.
            new_ma.DeCompile(Selected_MA.Compile)
            new_ma.Company_Name = txtCompanyName.Text.Trim()
            Update_Settings(5, new_ma.get_Stored_Details())
        Else
            Create_Account()
        End If
    End Sub

    Private Sub Create_Account()
        Dim account = New Accountsx.Account__Detail

        account.Account_Name = "LanneRo"
        account.Account_Active = True
        account.Acc_ID = Misc.Get_Special_ID()
        account.Init = "LanneRo"
        account.Location = Selected_Loc.Loc_Name
        account.Loc_ID = Selected_Loc.Loc_ID
        account.Loc_ID__Old = Selected_Loc.ID_Num
        account.UID = Guid.NewGuid()
        account.Account_Type = 2
        account.Group_UID = Accountsx.Account__Groups.Account_Group__LanneRo

        ' If none of the three boxes is checked, Digital_Visibility keeps whatever value a new
        ' Account__Detail has.
        If cbDispatch.Checked Then
            account.Digital_Visibility = Accountsx.Account__Detail.Digital_Visibility_Options.Dispatch
        ElseIf cbBoth.Checked Then
            account.Digital_Visibility = Accountsx.Account__Detail.Digital_Visibility_Options.Both
        ElseIf cbField.Checked Then
            account.Digital_Visibility = Accountsx.Account__Detail.Digital_Visibility_Options.Field
        End If

        account.Locs_Vis = ""
        If cbYes.Checked Then
            For Each l In Selected_MA.Loc_List
                ' Each other location ID is followed by "*"; for Loc_List {3, 7, 9} with location
                ' 7 selected, Locs_Vis becomes "3*9*".
                If l <> Selected_Loc.Loc_ID Then account.Locs_Vis += l.ToString() & "*"
            Next
        End If
        ' The UID goes in the Guid array so the 5050 response can pass it on to 5080.
        WCF_Engine.SendData(5050, WCF_Engine.Sections.Location_Settings, Selected_Loc.Loc_ID, my_id, New String() {account.Compile_v5()}, Nothing, New Guid() {account.UID})

    End Sub


    ''' <summary>
    ''' Setting both boxes on each click makes the pair act like radio buttons, and clicking the
    ''' checked box keeps it checked.
    ''' </summary>
    Private Sub cbYes_Click(sender As Object, e As EventArgs) Handles cbYes.Click
        cbYes.Checked = True
        cbNo.Checked = False

        Refresh_Title()
    End Sub

    Private Sub cbNo_Click(sender As Object, e As EventArgs) Handles cbNo.Click
        cbYes.Checked = False
        cbNo.Checked = True

        Refresh_Title()
    End Sub

    ''' <summary>
    ''' Each visibility click leaves exactly one of the three boxes checked.
    ''' </summary>
    Private Sub cbDispatch_Click(sender As Object, e As EventArgs) Handles cbDispatch.Click
        cbDispatch.Checked = True
        cbField.Checked = False
        cbBoth.Checked = False
    End Sub

    Private Sub cbField_Click(sender As Object, e As EventArgs) Handles cbField.Click
        cbDispatch.Checked = False
        cbField.Checked = True
        cbBoth.Checked = False
    End Sub

    Private Sub cbBoth_Click(sender As Object, e As EventArgs) Handles cbBoth.Click
        cbDispatch.Checked = False
        cbField.Checked = False
        cbBoth.Checked = True
    End Sub

End Class
