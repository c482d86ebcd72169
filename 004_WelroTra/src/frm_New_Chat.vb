''' <summary>
''' Lets the user choose a chat recipient and send an opening message to them. The recipient can be
''' a dispatch center, a location, or a person at a location. The radio-button handler fills
''' cmbTarget and sets Selected_Type. The combo handlers then resolve the chosen text to
''' Selected_ID, plus Selected_Loc_ID for locations and people, and enable buttStart only when a
''' match is found. Clicking buttStart compiles a message and a participant from that shared state
''' into one command string, sends it and closes the form.
''' </summary>
Public Class frm_New_Chat

#Region "Global"

    ''' <summary>
    ''' Set only by the radio handler; it decides how cmbTarget's text is looked up and which
    ''' participant type is sent.
    ''' </summary>
    Dim Selected_Type As IDSS.Chat.Participant__Detail.Participant_Types
    ''' <summary>
    ''' Holds a center ID, location ID or Emp_ID depending on Selected_Type; 0 means nothing
    ''' resolved, and buttStart stays disabled then.
    ''' </summary>
    Dim Selected_ID As Long = 0
    ''' <summary>
    ''' Only the location and person paths assign this; the center path leaves whatever value was
    ''' set before, or 0.
    ''' </summary>
    Dim Selected_Loc_ID As Long = 0
#End Region
#Region "Form"

    Private Sub frm_New_Chat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
    End Sub

#End Region
#Region "Selection"

    ''' <summary>
    ''' Handles all three radio buttons, so it fires for the button being unchecked as well as the
    ''' one being checked. It first disables buttStart and hides the personnel combo so an earlier
    ''' pick cannot carry over, then builds the list for whichever button is checked.
    ''' </summary>
    Private Sub rbDispatchCenter_CheckedChanged(sender As Object, e As EventArgs) Handles rbDispatchCenter.CheckedChanged, rbLocation.CheckedChanged, rbPer.CheckedChanged
        Me.buttStart.Text = "Select from the list"
        Me.buttStart.Enabled = False
        Me.cmbPersonnel.Visible = False
        Me.lblPer.Visible = False
        If Me.rbDispatchCenter.Checked Then
            Me.Label2.Text = "Select Center"

            Me.cmbTarget.Items.Clear()
            For Each X In IDSS.Dispatch_Centers.Main_List
                Me.cmbTarget.Items.Add(X.Center_Name)
            Next
            Me.cmbTarget.Enabled = True

            Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.Center
            Exit Sub
        End If
        If Me.rbLocation.Checked Then
            Me.Label2.Text = "Select Location"

            Me.cmbTarget.Items.Clear()
            For Each X In IDSS.Location.Locations.Loc_List
                Me.cmbTarget.Items.Add(X.Loc_Name__Full)
            Next
            Me.cmbTarget.Enabled = True

            Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.Location
            Exit Sub
        End If
        ' The person path lists locations first; the person is picked from cmbPersonnel once a
        ' location resolves.
        If Me.rbPer.Checked Then
            Me.Label2.Text = "Select Location"

            Me.cmbTarget.Items.Clear()
            For Each X In IDSS.Location.Locations.Loc_List
                Me.cmbTarget.Items.Add(X.Loc_Name__Full)
            Next
            Me.cmbTarget.Enabled = True

            Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.User

            'Personnel Preps
            Me.cmbPersonnel.Items.Clear()
            Me.cmbPersonnel.Enabled = False
            Me.cmbPersonnel.Visible = True
            Me.lblPer.Visible = True


            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Resolves by the selected text through a name lookup rather than by list index; a failed
    ''' lookup resets Selected_ID to 0 and disables buttStart.
    ''' </summary>
    Private Sub cmbTarget_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTarget.SelectedIndexChanged
        If Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.Center Then
            Dim Center_GO = IDSS.Dispatch_Centers.Get_Center(Me.cmbTarget.Text)
            If IsNothing(Center_GO) Then
                Me.Selected_ID = 0
                Me.buttStart.Text = "Select from the list"
                Me.buttStart.Enabled = False
            Else
                Me.Selected_ID = Center_GO.Center_ID
                Me.buttStart.Text = "Select " & Center_GO.Center_Name
                Me.buttStart.Enabled = True
            End If
            Exit Sub
        End If
        If Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.Location Then
            Dim Loc_GO = IDSS.Location.Locations.Get_Location__By_FullName(Me.cmbTarget.Text)
            If IsNothing(Loc_GO) Then
                Me.Selected_ID = 0
                Me.buttStart.Text = "Select from the list"
                Me.buttStart.Enabled = False
            Else
                Me.Selected_ID = Loc_GO.Loc_ID
                Me.Selected_Loc_ID = Loc_GO.Loc_ID
                Me.buttStart.Text = "Select " & Loc_GO.Loc_Name__Full
                Me.buttStart.Enabled = True
            End If
            Exit Sub
        End If
        ' Choosing a location for a person never enables buttStart. It resets Selected_ID and
        ' loads that location's personnel names, so sending waits for a person to be picked.
        If Me.Selected_Type = IDSS.Chat.Participant__Detail.Participant_Types.User Then
            Dim Loc_GO = IDSS.Location.Locations.Get_Location__By_FullName(Me.cmbTarget.Text)
            Me.Selected_ID = 0
            Me.buttStart.Text = "Select from the list"
            Me.buttStart.Enabled = False

            If IsNothing(Loc_GO) Then
                Me.cmbPersonnel.Enabled = False
                Exit Sub
            End If
            Me.Selected_Loc_ID = Loc_GO.Loc_ID
            Me.cmbPersonnel.Items.Clear()
            Dim List = IDSS.Personnel.Mgr.Build_List(Loc_GO.ID_String, True)
            For Each Pers In List
                Me.cmbPersonnel.Items.Add(Pers.Get_Name)
            Next
            Me.cmbPersonnel.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the same personnel list for the current location and matches on display name. The
    ''' first match wins, so duplicate names resolve to the earlier entry. If the location no longer
    ''' resolves, the selection state is left unchanged.
    ''' </summary>
    Private Sub cmbPersonnel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPersonnel.SelectedIndexChanged
        Dim Loc_GO = IDSS.Location.Locations.Get_Location__By_FullName(Me.cmbTarget.Text)
        If IsNothing(Loc_GO) = False Then
            Dim List = IDSS.Personnel.Mgr.Build_List(Loc_GO.ID_String, True)
            For Each GO In List
                If GO.Get_Name = Me.cmbPersonnel.Text Then
                    Me.Selected_ID = GO.Emp_ID
                    Me.buttStart.Text = "Select " & GO.Get_Name
                    Me.buttStart.Enabled = True
                    Exit Sub
                End If
            Next
            Me.Selected_ID = 0
            Me.buttStart.Text = "Select from the list"
            Me.buttStart.Enabled = False
        End If
    End Sub
    Private Sub rbUser_Click(sender As Object, e As EventArgs) Handles rbPer.Click

    End Sub
    Private Sub rbLocation_Click(sender As Object, e As EventArgs) Handles rbLocation.Click

    End Sub
    Private Sub rbDispatchCenter_Click(sender As Object, e As EventArgs) Handles rbDispatchCenter.Click

    End Sub
    ''' <summary>
    ''' Setting all three Checked flags explicitly leaves exactly one button checked, which raises
    ''' the shared CheckedChanged handler.
    ''' </summary>
    Private Sub rbPer_MouseUp(sender As Object, e As MouseEventArgs) Handles rbPer.MouseUp
        Me.rbPer.Checked = True
        Me.rbDispatchCenter.Checked = False
        Me.rbLocation.Checked = False
    End Sub
    Private Sub rbLocation_MouseUp(sender As Object, e As MouseEventArgs) Handles rbLocation.MouseUp
        Me.rbPer.Checked = False
        Me.rbDispatchCenter.Checked = False
        Me.rbLocation.Checked = True
    End Sub
    Private Sub rbDispatchCenter_MouseUp(sender As Object, e As MouseEventArgs) Handles rbDispatchCenter.MouseUp
        Me.rbPer.Checked = False
        Me.rbDispatchCenter.Checked = True
        Me.rbLocation.Checked = False
    End Sub

#End Region
    ''' <summary>
    ''' Builds one message and one participant from the current selection, joins their Compile
    ''' output, sends it with Selected_Loc_ID under the Active_Jobs section, then closes the form.
    ''' </summary>
    Private Sub buttStart_Click(sender As Object, e As EventArgs) Handles buttStart.Click
        Dim Msg_GO As New IDSS.Chat.Msg__Detail
        Msg_GO.Call1_UID = Nothing
        ' The creation time is stored in UTC, not local time.
        Msg_GO.Created_On = Now.ToUniversalTime
        ' Trimmed text is sent HTML-encoded, as the chat window shows it as HTML; nothing here rejects an empty message.
        Msg_GO.Msg_Body = System.Net.WebUtility.HtmlEncode(Me.txtMessage.Text.Trim)
        Msg_GO.Room_ID = Nothing
        Msg_GO.AutoNum = Nothing
        Msg_GO.Created_By__Name = My_Settings.MeMe.Display_Name

        Dim Part_GO As New IDSS.Chat.Participant__Detail
        ' Selected_ID is nonzero here because buttStart is enabled only after a successful lookup.
        Part_GO.ID = Me.Selected_ID
        Part_GO.Type_Of = Me.Selected_Type
        Dim CommandString As String = ""
        ' The command string is the message's compiled text followed directly by the
        ' participant's.
        CommandString += Msg_GO.Compile
        CommandString += Part_GO.Compile

        IDSS.WCF_Engine.Send_Data__Phaseout(20000, CommandString, "", 0, 0,
                                   Me.Selected_Loc_ID, 0,
                                   IDSS.WCF_Engine.Sections.Active_Jobs, 0)
        Me.Close()
    End Sub
End Class
