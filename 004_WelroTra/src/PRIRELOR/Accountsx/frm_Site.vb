' Lets the user add, edit or delete one site for an account. Load subscribes to the request
' responses and the map's GPS event, fills the location list with the account's locations and
' copies Selected_Site into the controls. Save copies the controls back into the same
' Selected_Site object and sends an insert when ANum is 0, or an update otherwise. Each reply
' comes back asynchronously and is matched by my_page_id. A success raises Site_Inserted,
' Site_Updated or Site_Deleted with that object and closes the form. Both subscriptions are
' removed again in FormClosing.
Namespace PRIRELOR.Accountsx
Public Class frm_Site
    Inherits System.Windows.Forms.Form
    'Handles Selection of Site Address
    Private Const FILE_TAG As String = "frm_Site"
    ''' <summary>
    ''' Sent with every request so that Connection__Response can drop replies meant for other pages.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID()
    Private Selected_Site As Site__Detail
    Private Selected_Location As WelroTra.PRIRELOR.Location.Location__Detail = Nothing
    Private Selected_Account As Account__Detail
    Public Event Site_Updated(ByVal s As WelroTra.PRIRELOR.Accountsx.Site__Detail)
    Public Event Site_Deleted(ByVal s As WelroTra.PRIRELOR.Accountsx.Site__Detail)
    Public Event Site_Inserted(ByVal s As WelroTra.PRIRELOR.Accountsx.Site__Detail)
    Public Sub New(ByVal Selected_Site_ As Site__Detail, ByVal Selected_Account_ As Account__Detail)
        InitializeComponent()
        ' This constructor never offers deletion; use the three-argument one to show the button.
        buttDelete.Visible = False 'always hide this button here
        Selected_Site = Selected_Site_
        Selected_Account = Selected_Account_
    End Sub
    Public Sub New(ByVal Selected_Site_ As Site__Detail, ByVal Selected_Account_ As WelroTra.PRIRELOR.Accountsx.Account__Detail, ByVal Include_Delete As Boolean)
        InitializeComponent()
        buttDelete.Visible = Include_Delete
        Selected_Site = Selected_Site_
        Selected_Account = Selected_Account_
    End Sub
    Private Sub frm_Site_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both handlers are removed in FormClosing; without that, a closed form would still be
        ' called on every response.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler Lookup_Map.GPS_Locate__Success, AddressOf Lookup_Map__GPS_Located
        ' Only locations the account belongs to are offered.
        For Each l As WelroTra.PRIRELOR.Location.Location__Detail In WelroTra.PRIRELOR.Location.Locations.Loc_List
            If Selected_Account.is_In_Loc(l.Loc_ID) Then
                cmbLocation.Items.Add(l.Loc_Name__Full)
            End If
        Next
        ' A single choice is picked automatically, but the site's own Loc_ID below overrides it
        ' when it is above 0.
        If cmbLocation.Items.Count = 1 Then
            cmbLocation.Text = cmbLocation.Items(0)
            Selected_Location = WelroTra.PRIRELOR.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
        End If
        With Selected_Site
            If .Loc_ID > 0 Then Selected_Location = WelroTra.PRIRELOR.Location.Locations.Get_Location(.Loc_ID)
            If Not IsNothing(Selected_Location) Then
                cmbLocation.Text = Selected_Location.Loc_Name__Full
                Refresh_Sub_Areas()
            End If
            txtAddress.Text = .Address
            txtTitle.Text = .Title
            txtNotes.Text = .Notes
            txtCross1.Text = .Cross1
            txtCross2.Text = .Cross2
            txtExtraInfo.Text = .Extra_Info
            txtState.Text = .State
            txtBusiness.Text = .Business
            txtZipcode.Text = .Zipcode
            ' Set as plain text, so a stored sub area shows even when it is not in the list.
            cmbSubArea.Text = .SubArea
            txtCallBack.Text = .Phone_Callback
            txtEmailAddress.Text = .Email_Address
        End With
        If Selected_Site.is_GPSed = True Then
            lblSite__Geo_Marker.Text = "Site GPS Set/Recorded"
            lblSite__Geo_Marker.BackColor = Color.LightGreen
        Else
            lblSite__Geo_Marker.Text = "Not Recorded"
            lblSite__Geo_Marker.BackColor = Color.LightSalmon
        End If
    End Sub
    Private Sub frm_Site_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler Lookup_Map.GPS_Locate__Success, AddressOf Lookup_Map__GPS_Located
    End Sub
    Private Sub Refresh_Sub_Areas()
        cmbSubArea.Items.Clear()
        If Not IsNothing(Selected_Location) Then
            For Each sa As Sub_Areas.Area__Detail In Sub_Areas.Sub_Area_Mgr.SubArea_List
                If sa.Loc_ID = Selected_Location.Loc_ID Then cmbSubArea.Items.Add(sa.Area_Name)
            Next
        End If
    End Sub
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        Try
            ' Invoke runs the action on the form's UI thread. Any exception, from the check or
            ' from the action, is discarded.
            If Not my_page_id = r.Page_ID Then Exit Sub
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        Catch
        End Try
    End Sub
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 5095 'return new ID for site
                ' if 0 then error in inserting tell user
                If r.Result_to_Long > 0 Then
                    ' The returned ID becomes the site's ANum before listeners receive it.
                    Selected_Site.ANum = r.Result_to_Long
                    RaiseEvent Site_Inserted(Selected_Site)
                    Me.Close()
                Else
                    ' Re-enabled so the user can retry; the request is only resent on the next
                    ' click.
                    buttSave.Enabled = True
                    buttSave.Text = "Error, Please try again"
                End If
            Case 5097 'update site result
                If r.Result_to_Boolean = True Then
                    RaiseEvent Site_Updated(Selected_Site)
                    Me.Close()
                Else
                    buttSave.Enabled = True
                    buttSave.Text = "Error, Please try again"
                End If
            Case 5099 'delete
                If r.Result_to_Boolean = True Then
                    RaiseEvent Site_Deleted(Selected_Site)
                    Me.Close()
                Else
                    buttDelete.Text = "Error, Please try again"
                    buttDelete.Enabled = True
                End If
        End Select
    End Sub
    Private Sub buttSite__GPS_Click(sender As Object, e As EventArgs) Handles buttSite__GPS.Click
        ' With no location chosen, the dropdown is opened to prompt the user to choose one.
        If IsNothing(Selected_Location) Then
            cmbLocation.Focus()
            cmbLocation.DroppedDown = True
        Else
            ' Only locations whose map passes is_V2 can be searched; otherwise the click does
            ' nothing.
            If Mapping.Map_Manager.is_V2(Selected_Location.Loc_ID) Then
                Dim map As Mapping.Zone_Map__Detail = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
                ' A found point arrives later through GPS_Locate__Success in
                ' Lookup_Map__GPS_Located.
                Lookup_Map.Search_Map(Selected_Location, txtAddress.Text.Trim, cmbSubArea.Text, txtZipcode.Text, txtState.Text, my_page_id, map, New Mapping.pointGPS(0D, 0D))
                Lookup_Map.Visible = True
            End If
        End If
    End Sub
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        ' Deletion takes two clicks: the first only relabels the button. After a failure the label
        ' is the error text, so two clicks are needed again.
        If buttDelete.Text = "Confirm" Then
            buttDelete.Enabled = False
            ' Sent under the account's Loc_ID, not the site's, with only the site's ANum as data.
            WCF_Engine.Send_Data__Phaseout(5099, Selected_Account.Loc_ID, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, {Selected_Site.ANum}, Nothing)
        Else
            buttDelete.Text = "Confirm"
        End If
    End Sub
    Private Sub Collect_Screen()
        With Selected_Site
            .Address = txtAddress.Text.Trim
            .Title = txtTitle.Text.Trim
            .Notes = txtNotes.Text.Trim
            .Cross1 = txtCross1.Text.Trim
            .Cross2 = txtCross2.Text.Trim
            .Extra_Info = txtExtraInfo.Text.Trim
            .State = txtState.Text.Trim
            .Business = txtBusiness.Text.Trim
            .Zipcode = txtZipcode.Text.Trim
            ' Unlike the text boxes, the sub area is not trimmed.
            .SubArea = cmbSubArea.Text
            .Phone_Callback = txtCallBack.Text.Trim
            .Email_Address = txtEmailAddress.Text.Trim
            ' With no location chosen, the site keeps its previous Loc_ID.
            If Not IsNothing(Selected_Location) Then .Loc_ID = Selected_Location.Loc_ID
        End With
    End Sub
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        Collect_Screen()
        ' ANum 0 marks a site not yet stored, so it is inserted; any other value updates that
        ' record.
        If Selected_Site.ANum = 0 Then
            WCF_Engine.Send_Data__Phaseout(5095, Selected_Account.Loc_ID, WCF_Engine.Sections.Location_Settings, my_page_id, {Selected_Site.Compile}, Nothing, Nothing)
        Else
            WCF_Engine.Send_Data__Phaseout(5097, Selected_Account.Loc_ID, WCF_Engine.Sections.Location_Settings, my_page_id, {Selected_Site.Compile}, Nothing, Nothing)
        End If
        ' Stays disabled until a failed reply re-enables it or a successful reply closes the form.
        buttSave.Enabled = False
    End Sub
    Friend Sub Lookup_Map__GPS_Located(ByVal point As WelroTra.PRIRELOR.Mapping.PointD, ByVal Source_ID As Long)
        ' The point is written straight into Selected_Site and only reaches the server with the
        ' next Save; Source_ID is not used.
        Selected_Site.GPS_Lat = point.Lat
        Selected_Site.GPS_Lon = point.Lon
        lblSite__Geo_Marker.Text = "Site GPS Set/Recorded"
        lblSite__Geo_Marker.BackColor = Color.LightGreen
    End Sub
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Only acts while the combo has focus, so changes made while it isn't focused, such as
        ' those in Load, don't reload the sub areas.
        If cmbLocation.Focused Then
            Selected_Location = WelroTra.PRIRELOR.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
            Refresh_Sub_Areas()
        End If
    End Sub
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        ' No event is raised, but a GPS point already located stays on the Selected_Site object.
        Me.Close()
    End Sub
End Class
End Namespace
