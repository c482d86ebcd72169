' Loads one pricing profile into the editor form, lets the user edit a separate copy of it, and
' saves it or pushes its contents to child profiles through the shared WCF_Engine request channel.
' Every request is tagged with my_page_id, and replies arrive later through Connection__Response,
' which hands them to Connection__Response__Action on the UI thread; that dispatcher drives
' saving, importing, loading the master profile and the child update chain. Child updates run one
' profile at a time: Child_Profiles__Next requests a profile, Child_Profiles__Update_Profile
' merges it and sends it back, and the success reply calls Child_Profiles__Next again until
' Profiles_To_Update is empty. Grid columns made in Setup_GX are looked up by name throughout.
Imports WelroTra.PRIRELOR.MM
Imports WelroTra.PRIRELOR.LORRILIA


Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    Public MG_Password__Past As Boolean = False
    Public MG_View_Only As Boolean = False
    Private Selected_Country_Code As String = "USA"
    ''' <summary>
    ''' Tags every request sent from this form so Connection__Response can ignore replies meant for
    ''' other pages using the same engine.
    ''' </summary>
    Private my_page_id As Long = PRIRELOR.Misc.Get_Special_ID
    Private Selected_Issues__Is_Multi As Boolean = False
    Private Dup_Last_Used As New List(Of Vehicle_Pricing_Header__Detail)
    ''' <summary>
    ''' IDs of child profiles still waiting to be updated; filled from the child list reply and
    ''' drained one per round trip by Child_Profiles__Next.
    ''' </summary>
    Private Profiles_To_Update As New Queue(Of Long)
    Private Local_Admin As Boolean = False
    Private Select_Usage_Key As String = ""
    Private Search_Live As Boolean = False

    ''' <summary>
    ''' Starts with an empty profile on both the edit and original side, and leaves the change code
    ''' required on save.
    ''' </summary>
    Sub New()
        InitializeComponent()
        txtCode.Text = ""

        Selected_PP = New Pricing_Profile__Detail
        No_PW_Required = False
        Orginal_Profile = New Pricing_Profile__Detail
    End Sub 'New
    Sub New(ByRef Selected_Profile As Pricing_Profile__Detail, ByVal No_PW As Boolean)
        InitializeComponent()
        txtCode.Text = ""
        Selected_PP = New Pricing_Profile__Detail
        Selected_PP.Decompile(Selected_Profile.Compile)

        Orginal_Profile = Selected_Profile

        No_PW_Required = No_PW
    End Sub 'New

    Private Sub frm_Pricing_Profile_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Text = Selected_PP.Title
        ' Registered before any request below is sent, so the reply to the auto-sync request
        ' reaches this form.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        If No_PW_Required Then
            SplitContainer4.Panel2Collapsed = True
        End If

        Setup_GX()

        ' The catch-all entry uses value 0 and is added ahead of every make from MM.Mgr.LSMakes.
        Dim RI As Janus.Windows.EditControls.UIComboBoxItem
        RI = New Janus.Windows.EditControls.UIComboBoxItem
        RI.Text = " All Makes"
        RI.Value = 0
        cmbMakes.Items.Add(RI)

        For Each Make As Make__Detail In MM.Mgr.LSMakes
            RI = New Janus.Windows.EditControls.UIComboBoxItem

            RI.Text = Make.Name
            RI.Value = Make.MyID
            cmbMakes.Items.Add(RI)
        Next
        ' Only the master pricing profile (ID 2) and the master exception profile get the admin
        ' tab; for the rest it is removed from the tab control, not only hidden.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            tpAdmin.Visible = True
        Else
            tpAdmin.Visible = False
            tcMain.TabPages.Remove(tpAdmin)
        End If
        Show_Selected()

        ' A synced profile asks for its master, profile 2 or the exception profile, with "1" as
        ' the marker string; Connection__Response__Action reads that marker to store the reply as
        ' Master_Group instead of treating it as a child update. Auto_Sync wins when both flags
        ' are set.
        If Selected_PP.Auto_Sync Then
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {"1"}, {2}, Nothing)
        ElseIf Selected_PP.Auto_Sync_Exceptions Then
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {"1"}, {MASTER_EXCEPTION_PROFILE_ID}, Nothing)
        End If

        ' A master cannot pull changes from itself, so this menu item is off for both masters.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the profile's scalar fields into the form, reloads the access grid and refreshes the
    ''' group, snapshot and analysis views; Load calls it only after Setup_GX has built the grids.
    ''' </summary>
    Private Sub Show_Selected()

        Dim Selected_Country_Code = Selected_PP.TC_Range

        MasterPricingProfileToolStripMenuItem.Checked = Selected_PP.Auto_Sync
        MasterExceptionsProfileToolStripMenuItem1.Checked = Selected_PP.Auto_Sync_Exceptions

        ' Master profiles show both sync options unchecked and disabled, whatever their stored
        ' flags say.
        If Selected_PP.ID = 2 Or Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            MasterPricingProfileToolStripMenuItem.Enabled = False
            MasterExceptionsProfileToolStripMenuItem1.Enabled = False
            MasterPricingProfileToolStripMenuItem.Checked = False
            MasterExceptionsProfileToolStripMenuItem1.Checked = False
        End If

        Dim Misc = Selected_PP.Misc
        txtMod_CoG.Text = Selected_PP.Mod_CoG
        txtMod_Labor.Text = Selected_PP.Mod_Labor
        txtMod_Markup_Percents.Text = Selected_PP.Mod_Markup
        txtMod_Svr_Prog.Text = Selected_PP.Mod_ServiceProgramming
        txtMod_Upcharge.Text = Selected_PP.Mod_Upcharge

        txtTitle.Text = Selected_PP.Title

        Access__Decompile()

        Dim tList As New List(Of String)
        Dim tSVP As Vehicle_Pricing_Header__Detail
        For Each tSVP In Selected_PP.SVP__List
            If Not tList.Contains(tSVP.Group) Then tList.Add(tSVP.Group)
        Next

        Refresh_Group_list()
        Refresh_Snapshot()
        Refresh_Analysis()
    End Sub
    ''' <summary>
    ''' Runs on whichever thread the engine raises Response from; Invoke runs the action on the UI
    ''' thread and waits for it. Replies carrying another page ID are ignored.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception
            End Try


        End If
    End Sub
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header

            Case WCF_Engine.Headers.Get_LORRILIA_Profile
                ' An empty result means no profile came back, so nothing is imported.
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile not found", "Import Profile")
                    Return
                End If
                Dim Imported_Profile As New Pricing_Profile__Detail
                Imported_Profile.Decompile(r.Results.ToString)
                Import__From_PP(Imported_Profile)

            Case WCF_Engine.Headers.Save_LORRILIA_Profile, WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile
                ' Restores the caption that Save_Changes replaced, for both success and failure.
                buttSaveChanges.Text = "Save All Profile Changes"

                ' On failure the form is marked changed again so the edits stay pending.
                If Not r.Result_to_Boolean Then
                    MessageBox.Show("Failed to save")
                    Changes_Made()
                    Return
                End If
                ' On success the cached copy and the caller's original are brought in line with
                ' the saved profile, then the Ecomm.Mgr refresh for this profile ID runs on its
                ' own thread so the UI is not held up.
                Temp_Storage.update_Profile(Selected_PP)
                Orginal_Profile.Decompile(Selected_PP.Compile)
                Dim Thread1 As System.Threading.Thread
                Thread1 = New System.Threading.Thread(AddressOf WelroTra.PRIRELOR.Ecomm.Mgr.Force_Ecom_Refresh__LORRILIA_Profile)
                Thread1.Start(Selected_PP.ID)

            Case WCF_Engine.Headers.Get_Child_Profile_List, WCF_Engine.Headers.Start_Child_Profile_List_Update
                ' The reply is a list of profile IDs taken from s with Cut and "*" until s is
                ' empty; IDs that come out as 0 are not queued. The progress bar is sized to the
                ' queue before the first request goes out.
                Dim s = r.Results
                While Not String.IsNullOrEmpty(s)
                    Dim ProfileID = sLong(Cut(s, "*"))
                    If ProfileID <> 0 Then Profiles_To_Update.Enqueue(ProfileID)
                End While
                pbUpdate_Child.Value = 0
                pbUpdate_Child.Maximum = Profiles_To_Update.Count
                pbUpdate_Child.Visible = True
                lblUpdate_Child.Visible = True
                lblUpdate_Child.Text = "Starting to update " & Profiles_To_Update.Count & " Profiles"
                Child_Profiles__Next()

            Case WCF_Engine.Headers.Get_Location_Profile
                ' "1" is the marker sent for a master request; anything else is the "0" sent by
                ' Child_Profiles__Next for a child profile.
                If r.s(0) = "1" Then
                    Master_Group = New Pricing_Profile__Detail
                    Master_Group.Decompile(r.Results.ToString)
                    ' ReAlignment runs before Refresh_Group_list so the gold star marks reflect
                    ' the newly loaded master.
                    ReAlignment()
                    Refresh_Group_list()
                Else
                    Child_Profiles__Update_Profile(r.Results)
                End If

            Case WCF_Engine.Headers.Update_Child_Profile_In_List
                ' A failed update stops the chain: the failing ID from r.l(0) is shown, the start
                ' button comes back and Child_Profiles__Next is not called.
                If r.Result_to_Boolean Then
                    Child_Profiles__Next()
                Else
                    lblUpdate_Child.Text = "Failed on " & r.l(0).ToString
                    buttStartUpdate.Enabled = True
                End If
        End Select
    End Sub
    Private Sub Refresh_Group_list()
        ' Temp_List is the same List object as Selected_PP.SVP__List, so the sort reorders the
        ' profile's own list, not a copy.
        Dim Temp_List = Selected_PP.SVP__List

        Temp_List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))

        cmbGroups.Items.Clear()
        For Each SVP In Selected_PP.SVP__List
            Dim RI As New Janus.Windows.EditControls.UIComboBoxItem
            RI.Text = SVP.Display
            RI.Value = SVP.ID

            ' An item gets the gold star when an entry in the loaded master has both the same
            ' Group and the same ID; with no master loaded no item is marked.
            If Not IsNothing(Master_Group) Then
                For Each MG_SVP In Master_Group.SVP__List
                    If SVP.Group = MG_SVP.Group AndAlso SVP.ID = MG_SVP.ID Then
                        RI.Image = My.Resources.goldstart_small
                        Exit For
                    End If
                Next
            End If

            cmbGroups.Items.Add(RI)
        Next
    End Sub
    ''' <summary>
    ''' Treats the profile open in this form as the master and merges it into one child's serialized
    ''' data, then sends the child's SVP list back. Child entries whose ID exists in the master take
    ''' the master's messages, vehicle groups and unlocked prices; master entries the child lacks
    ''' are appended; child entries with no master ID are dropped. Example: master A,B and child A,C
    ''' become A (merged) and B (added), with C removed.
    ''' </summary>
    Private Sub Child_Profiles__Update_Profile(ByVal data As String)
        Try
            '"Update" is done by replacing all the group data.  THis should prevent user data from being
            ' inadvertantly deleted every time the the Updates are pulled
            ' 1. Looking for SVP "Groups" from the Master that do not exist, at all from the child

            'Load child
            Dim Child = New Pricing_Profile__Detail
            Child.Decompile(data)

            Dim BACKUP__Child_SVP = Child.SVP
            'Copy match the svp from hte Master profile

            Dim Master_SVP__Detail As Vehicle_Pricing_Header__Detail
            Dim Child_SVP__Detail As Vehicle_Pricing_Header__Detail
            Dim Child__Part_Price As Part_Price__Detail

            ' Collects every master ID reached, matched or appended, for the removal pass below.
            Dim RV As New List(Of String)
            For Each Master_SVP__Detail In Selected_PP.SVP__List
                For Each Child_SVP__Detail In Child.SVP__List
                    ' Entries are matched on ID alone; Group is not compared here.
                    If Child_SVP__Detail.ID = Master_SVP__Detail.ID Then
                        'Found a match

                        '1. Copy "High Level, attributes"
                        Child_SVP__Detail.Message = Master_SVP__Detail.Message
                        Child_SVP__Detail.Messag_To_Customer = Master_SVP__Detail.Messag_To_Customer

                        '2. Seyup Vehicle Groups
                        'Start the YMMs over
                        Child_SVP__Detail.Groups.Clear()
                        ' The child's vehicle list is replaced as a whole by the master's.
                        Child_SVP__Detail.Groups.AddRange(Master_SVP__Detail.Groups.ToArray)

                        '3. Remove all Price Usage Keys that are not in the Master (and are not locked)
                        While True
                            For Each pp_child In Child_SVP__Detail.Price_List
                                ' Locked child prices are never removed or overwritten, even when
                                ' the master has no price with their key.
                                If Not pp_child.Lock_Price Then
                                    Dim pp_Master = collect_Price(Master_SVP__Detail, pp_child.ID_Key)
                                    If IsNothing(pp_Master) Then
                                        Child_SVP__Detail.Price_List.Remove(pp_child)
                                        GoTo ReStart1
                                    Else
                                        pp_child.Decompile(pp_Master.Compile)
                                    End If
                                End If
                            Next
                            Exit While
ReStart1:
                        End While
                        '4. Add New Price Usage Keys (Missing from child profile)
                        For Each pp_Master In Master_SVP__Detail.Price_List
                            ' Master prices whose key the child lacks are appended, so after this
                            ' step every master key is present in the child.
                            Child__Part_Price = collect_Price(Child_SVP__Detail, pp_Master.ID_Key)
                            If IsNothing(Child__Part_Price) Then
                                'This one is NOT in the Child profile yet
                                Child_SVP__Detail.Price_List.Add(pp_Master)
                            End If
                        Next

                        ' Skips the append below, so a matched master entry is not added a second
                        ' time.
                        GoTo Next_Master_SVP
                    End If
                Next
                '2. Add New one if Needed


                Child.SVP__List.Add(Master_SVP__Detail)
Next_Master_SVP:
                ' Reached both after a match and after an append, so RV holds every master ID.
                RV.Add(Master_SVP__Detail.ID)
            Next

ReStart2:
            ' Same restart pattern as above: a child entry whose ID is not in RV is removed and
            ' the scan begins again.
            While True
                For Each Child_SVP__Detail In Child.SVP__List
                    If Not RV.Contains(Child_SVP__Detail.ID) Then
                        Child.SVP__List.Remove(Child_SVP__Detail)
                        GoTo ReStart2
                    End If
                Next
                Exit While
            End While

            '3. Save back to Server
            BACKUP__Child_SVP = ""
            ' The outgoing value is the concatenated Compile output of each remaining child entry,
            ' built after BACKUP__Child_SVP is cleared; Child.ID goes in the numeric argument
            ' list.
            For Each Child_SVP__Detail In Child.SVP__List
                BACKUP__Child_SVP &= Child_SVP__Detail.Compile
            Next

            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Update_Child_Profile_In_List, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {BACKUP__Child_SVP}, {Child.ID}, Nothing)
        Catch ex As Exception
            ' Any failure also ends the chain, because Child_Profiles__Next is not called and the
            ' rest of the queue waits.
            Loggingx.Logger.Record(ex, "Child_Profiles__Update_Profile", FILE_TAG, True)
            lblUpdate_Child.Text = "Failed to update profile"
            buttStartUpdate.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Linear search returning the first price with the given ID_Key, or Nothing when none matches;
    ''' callers test for Nothing to choose between updating, removing and appending.
    ''' </summary>
    Private Function collect_Price(ByRef svp As Vehicle_Pricing_Header__Detail, id As String) As Part_Price__Detail
        For Each pp In svp.Price_List
            If pp.ID_Key = id Then Return pp
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Sends one request at a time; the next call comes only from the reply handler, so profiles
    ''' are handled strictly in queue order. With 3 IDs queued the bar's maximum is 3, three calls
    ''' raise the value to 1, 2 and 3, and the fourth finds the queue empty and shows Finished.
    ''' </summary>
    Private Sub Child_Profiles__Next()
        If Profiles_To_Update.Count = 0 Then
            buttStartUpdate.Enabled = True
            Beep()
            pbUpdate_Child.Value = pbUpdate_Child.Maximum
            lblUpdate_Child.Text = "Finished"
            Return
        End If
        Dim ProfileID = Profiles_To_Update.Dequeue
        lblUpdate_Child.Text = "Updating profile " & ProfileID.ToString
        If pbUpdate_Child.Value < pbUpdate_Child.Maximum Then pbUpdate_Child.Value += 1
        ' "0" marks the reply as a child profile so it goes to Child_Profiles__Update_Profile
        ' rather than replacing Master_Group.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Get_Location_Profile, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {"0"}, {ProfileID}, Nothing)
    End Sub
    ''' <summary>
    ''' Column keys created here are read by name elsewhere, such as ID and Title in the access
    ''' methods and Make_ID, Model_ID, Model and Year Range in the vehicle handlers; renaming one
    ''' breaks those lookups.
    ''' </summary>
    Private Sub Setup_GX()

        'Access
        gxAccess.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden ID is carried so Access__Compile can write it back without showing it.
        gxAccess.RootTable.Columns.Add("ID").Visible = False
        gxAccess.RootTable.Columns.Add("Title")


        'Vehicles
        gxVS.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxVS.RootTable.Columns.Add("Make")
        gxVS.RootTable.Columns.Add("Model")
        gxVS.RootTable.Columns.Add("Year(s)")
        gxVS.RootTable.Columns.Add("Group")

        gxVS.RootTable.SortKeys.Add("Make")
        gxVS.RootTable.SortKeys.Add("Model")
        gxVS.RootTable.SortKeys.Add("Year(s)")
        gxVS.RootTable.SortKeys.Add("Group")

        'Snapshot
        gxSnapshot.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxSnapshot.RootTable.Columns.Add("Group")
        gxSnapshot.RootTable.Columns.Add("Usage Key")
        gxSnapshot.RootTable.Columns.Add("CoG")
        gxSnapshot.RootTable.Columns.Add("Markup")
        gxSnapshot.RootTable.Columns.Add("Parts")
        gxSnapshot.RootTable.Columns.Add("Labor")
        gxSnapshot.RootTable.Columns.Add("Svc and Prog")
        gxSnapshot.RootTable.Columns.Add("Full Smart/RHK")
        gxSnapshot.RootTable.Columns.Add("Upcharge")
        gxSnapshot.RootTable.Columns.Add("Retail")
        gxSnapshot.RootTable.Columns.Add("Quotable")
        gxSnapshot.RootTable.Columns.Add("Notes")

        gxSnapshot.RootTable.Columns.Add("Price Sync")
        gxSnapshot.RootTable.Columns.Add("Message to Op")
        gxSnapshot.RootTable.Columns.Add("Message to Customer")

        'Prices
        gxPrices.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxPrices.RootTable.Columns.Add("Usage Key")
        gxPrices.RootTable.Columns.Add("CoG")
        gxPrices.RootTable.Columns.Add("Markup")
        gxPrices.RootTable.Columns.Add("Parts")
        gxPrices.RootTable.Columns.Add("Labor")
        gxPrices.RootTable.Columns.Add("Svc and Prog")
        gxPrices.RootTable.Columns.Add("Full Smart/RHK")
        gxPrices.RootTable.Columns.Add("Upcharge")
        gxPrices.RootTable.Columns.Add("Retail")
        gxPrices.RootTable.Columns.Add("Notes")

        gxPrices.RootTable.Columns.Add("Price Sync")

        'Analysis
        gxAna.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxAna.RootTable.Columns.Add("Make")
        gxAna.RootTable.Columns.Add("Model")
        gxAna.RootTable.Columns.Add("Note").Visible = False

        gxAna.RootTable.SortKeys.Add("Make")
        gxAna.RootTable.SortKeys.Add("Model")

        gxAna.RootTable.Groups.Add("Make")

        'Dups
        gxAna_Dups.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxAna_Dups.RootTable.Columns.Add("Make")
        gxAna_Dups.RootTable.Columns.Add("Model")
        gxAna_Dups.RootTable.Columns.Add("Note")
        gxAna_Dups.RootTable.Columns.Add("Groups").Visible = False

        gxAna_Dups.RootTable.SortKeys.Add("Make")
        gxAna_Dups.RootTable.SortKeys.Add("Model")


        'GXVehicles
        gxVehicles.RootTable = New Janus.Windows.GridEX.GridEXTable

        Dim gxCol = New Janus.Windows.GridEX.GridEXColumn("Make")
        gxVehicles.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Model")
        gxVehicles.RootTable.Columns.Add(gxCol)

        ' Hidden IDs let a grid row be matched back to its profile entry through get_YMM when it
        ' is removed.
        gxCol = New Janus.Windows.GridEX.GridEXColumn("Make_ID")
        gxCol.Visible = False
        gxVehicles.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Model_ID")
        gxCol.Visible = False
        gxVehicles.RootTable.Columns.Add(gxCol)


        gxCol = New Janus.Windows.GridEX.GridEXColumn("Year Range")
        gxVehicles.RootTable.Columns.Add(gxCol)

        gxVehicles.AutomaticSort = True
        gxVehicles.RootTable.SortKeys.Add("Make")
        gxVehicles.RootTable.SortKeys.Add("Model")
        gxVehicles.RootTable.SortKeys.Add("Year Range")

    End Sub
    Private Sub Access__Compile()
        Dim Access As String = ""
        For Each GX_Row In gxAccess.GetRows
            Access &= GX_Row.Cells("ID").Value & "(la" & GX_Row.Cells("Title").Value & "Z4T4@"
        Next
        Selected_PP.Approved_Users = Access
    End Sub
    ''' <summary>
    ''' An empty Approved_Users leaves the grid with no rows.
    ''' </summary>
    Private Sub Access__Decompile()
        Dim Access = Selected_PP.Approved_Users
        gxAccess.ClearItems()
        While Not String.IsNullOrEmpty(Access)
            Dim Chunk = Cut(Access, "Z4T4@")
            Dim GX_R As Janus.Windows.GridEX.GridEXRow

            GX_R = gxAccess.AddItem
            GX_R.BeginEdit()

            ' Each chunk is read as ID, then Title, using the same "(la" marker Access__Compile
            ' writes.
            GX_R.Cells("ID").Value = Cut(Chunk, "(la")
            GX_R.Cells("Title").Value = Cut(Chunk, "(la")

            GX_R.EndEdit()
        End While
        gxAccess.AutoSizeColumns()
    End Sub

    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged
        ' Yellow shows that the change code Save_Changes asks for is still empty.
        txtCode.BackColor = IIf(txtCode.Text = "", Color.Yellow, Color.White)
    End Sub
    Private Sub Save_Changes()
        ' Guards run before anything is sent: profile 1 needs an administrator, and the change
        ' code is required unless No_PW was given.
        If Selected_PP.ID = 1 AndAlso Not My_Settings.is_Admin Then
            MessageBox.Show("Only administrators can change the default profile")
            Return
        End If
        If Not No_PW_Required AndAlso txtCode.Text = "" Then
            MessageBox.Show(Me, "You must enter the change code.  If you do not know the Change Code you must ask the person who created this profile", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Must run before the comparison so Approved_Users reflects the current grid rather than
        ' the loaded value.
        Access__Compile()

        Dim AccessChange = Selected_PP.Approved_Users <> Orginal_Profile.Approved_Users
        buttSaveChanges.Text = "Saving Changes, Please Wait.."

        ' The access flag is sent as the text of the Boolean; the reply is handled in
        ' Connection__Response__Action, which restores the caption.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Save_LORRILIA_Pricing_Profile, 0,
                                       WCF_Engine.Sections.Location_Settings,
                                       my_page_id,
                                       {Selected_PP.Compile_v2(Nothing), CStr(AccessChange)},
                                       Nothing, Nothing)
        buttSaveChanges.Enabled = False
    End Sub

    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        Save_Changes()


    End Sub


    ''' <summary>
    ''' Shared by both year boxes, with sender used late-bound. The group and its grid row change
    ''' only when the text differs after Car_Year from what was there before, and only while a
    ''' vehicle group is selected.
    ''' </summary>
    Private Sub txtYearStart_Leave(sender As Object, e As EventArgs) Handles txtYearStart.Leave, txtYearEnd.Leave
        Dim Old_Text As String = sender.Text

        LORRILIA.Misc.Car_Year(sender.Text)

        If sender.Text <> Old_Text AndAlso Not IsNothing(Selected_VGroup) Then
            Selected_VGroup.Year_Range = Collect_Year_Range()
            With Selected_VRow
                .BeginEdit()
                .Cells("Year Range").Value = Selected_VGroup.Year_Range
                .EndEdit()
            End With
            Changes_Made()
        End If

    End Sub 'txtYearStart_Leave
    Private Sub txtYearStart_TextChanged(sender As Object, e As EventArgs) Handles txtYearStart.TextChanged
        ' The label serves as a placeholder, visible only while the box is empty; clicking it
        ' focuses the box.
        lblYearStart.Visible = txtYearStart.Text = ""



        ' Only a change made while the box has focus updates the group, so text set from code is
        ' not counted as an edit.
        If txtYearStart.TextBox.Focused AndAlso Not IsNothing(Selected_VGroup) Then
            Selected_VGroup.Year_Range = Collect_Year_Range()
            With Selected_VRow
                .BeginEdit()
                .Cells("Year Range").Value = Selected_VGroup.Year_Range
                .EndEdit()
            End With
            Changes_Made()
        End If
    End Sub
    Private Sub txtYearEnd_TextChanged(sender As Object, e As EventArgs) Handles txtYearEnd.TextChanged
        lblYearEnd.Visible = txtYearEnd.Text = ""

        ' Same focus rule as the start year box, writing the combined range from
        ' Collect_Year_Range.
        If txtYearEnd.TextBox.Focused AndAlso Not IsNothing(Selected_VGroup) Then
            Selected_VGroup.Year_Range = Collect_Year_Range()
            With Selected_VRow
                .BeginEdit()
                .Cells("Year Range").Value = Selected_VGroup.Year_Range
                .EndEdit()
            End With
            Changes_Made()
        End If
    End Sub 'txtYearEnd_TextChanged

    Private Sub lblYearStart_Click(sender As Object, e As EventArgs) Handles lblYearStart.Click
        txtYearStart.Focus()
    End Sub ' lblYearStart_Click
    Private Sub lblYearEnd_Click(sender As Object, e As EventArgs) Handles lblYearEnd.Click
        txtYearEnd.Focus()
    End Sub 'lblYearEnd_Click

    ''' <summary>
    ''' Exact match on make ID, model ID and year-range text within the selected entry's vehicle
    ''' list. The first parameter is the model and the second the make.
    ''' </summary>
    Private Function Already_Exists(sModel As Integer, sMake As Integer, Year_Range As String) As Boolean
        For Each Opt In Selected_SVP.Groups
            If Opt.Make_ID = sMake AndAlso Opt.Model_ID = sModel AndAlso Opt.Year_Range = Year_Range Then Return True
        Next
        Return False
    End Function
    Private Sub gxVehicles_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gxVehicles.RowDoubleClick
        Remove_Selected_Vehicle_Entry()
    End Sub 'gxVehicles_RowDoubleClick
    ''' <summary>
    ''' Acts on the first selected row only; the entry is found by the row's hidden IDs and year
    ''' range, and the row is deleted only when that entry exists, so grid and profile stay in step.
    ''' </summary>
    Private Sub Remove_Selected_Vehicle_Entry()
        If gxVehicles.SelectedItems.Count = 0 Then Return
        Dim SelRow = gxVehicles.SelectedItems(0).GetRow
        Dim Opt = Selected_SVP.get_YMM(SelRow.Cells("Make_ID").Value,
                               SelRow.Cells("Model_ID").Value,
                               SelRow.Cells("Year Range").Value)

        If Not IsNothing(Opt) Then
            Selected_SVP.Groups.Remove(Opt)
            SelRow.Delete()
            Changes_Made()
        End If
    End Sub

    Private Sub cmbModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModel.SelectedIndexChanged
        ' Applies only to a user choice made while a vehicle row is still selected; both the ID
        ' and the name are written to the group and to the grid row.
        If cmbModel.Focused AndAlso Not IsNothing(Selected_VGroup) AndAlso Not IsNothing(Selected_VRow) AndAlso Selected_VRow.Selected Then
            Selected_VGroup.Model_ID = cmbModel.SelectedValue
            Selected_VGroup.Model_Name = cmbModel.SelectedItem.Text
            With Selected_VRow
                .BeginEdit()
                .Cells("Model").Value = Selected_VGroup.Model_Name
                .Cells("Model_ID").Value = Selected_VGroup.Model_ID
                .EndEdit()
            End With
            Changes_Made()
        End If
    End Sub
End Class
End Namespace
