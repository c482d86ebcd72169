''' <summary>
''' Lets the user create a new memo or edit a stored one, with a live preview of the title and body,
''' and in edit mode a grid of techs and their acknowledgement state. The first two constructors
''' start a blank memo of a given type, and the third decodes a serialized memo and tech string and
''' switches to edit mode. Load subscribes to the WCF_Engine response event and fills the controls,
''' and Get_Screen copies the controls back into Selected_Memo before save sends a request tagged
''' with my_page_id. Delete and finish send the memo's AutoNum under their own request codes, also
''' tagged with my_page_id. Connection_Response keeps only replies carrying that id and runs them on
''' the UI thread, where success raises Memo_Updated or Memo_Removed and closes the form;
''' FormClosing drops the subscription.
''' </summary>
Public Class frm_Memos__Edit
    Const FILE_TAG As String = "frm_Memos__Edit"
    ''' <summary>
    ''' Raised after a successful create (reply 14000) or edit save (reply 14050), always just
    ''' before the form closes.
    ''' </summary>
    Public Event Memo_Updated(ByVal x As IDSS.Memos.Memo__Detail)
    ''' <summary>
    ''' Raised after a successful delete (reply 14030) or finish (reply 14040), so callers treat a
    ''' finished memo as removed from their list.
    ''' </summary>
    Public Event Memo_Removed(ByVal x As IDSS.Memos.Memo__Detail)
    ''' <summary>
    ''' Read only by Load in new-memo mode, to pick the default combo values; edit mode takes the
    ''' type from the decoded memo instead.
    ''' </summary>
    Dim memo_Target As IDSS.Memos.Memo_Types
    ''' <summary>
    ''' Set only by the constructors: False for the two new-memo constructors, True for the one that
    ''' receives serialized memo data.
    ''' </summary>
    Dim is_Edit As Boolean
    Dim Selected_Memo As New IDSS.Memos.Memo__Detail
    ''' <summary>
    ''' Fetched once per form instance; every SendData call passes it, and Connection_Response
    ''' ignores replies whose Page_ID differs, so replies to other open forms are not handled here.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    Dim Selected_MA_ID As Long
    ''' <summary>
    ''' Location ids chosen for a Location(s) target; Get_Screen writes them into the memo only when
    ''' cmbTarget reads "Location(s)".
    ''' </summary>
    Dim Selected_Locations As New List(Of Long)
    ''' <summary>
    ''' Tech ids kept as strings; the tech picker always leaves at most one entry here.
    ''' </summary>
    Dim Selected_Techs As New List(Of String)
    Dim Tech_Data As String
    ''' <summary>
    ''' New-memo mode with the Memo type defaults.
    ''' </summary>
    Public Sub New(ByVal Selected_MAID As Long)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        is_Edit = False
        Selected_Memo = New IDSS.Memos.Memo__Detail
        memo_Target = IDSS.Memos.Memo_Types.Memo
        Selected_MA_ID = Selected_MAID
    End Sub
    ''' <summary>
    ''' New-memo mode with caller-chosen type defaults; targetType only affects the starting combo
    ''' values in Load.
    ''' </summary>
    Public Sub New(ByVal Selected_MAID As Long, ByVal targetType As IDSS.Memos.Memo_Types)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        is_Edit = False
        Selected_Memo = New IDSS.Memos.Memo__Detail
        memo_Target = targetType
        Selected_MA_ID = Selected_MAID
    End Sub

    Public Sub New(ByVal Selected_MAID As Long, ByVal memodata As String, ByVal techData As String)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        is_Edit = True
        Selected_MA_ID = Selected_MAID
        Selected_Memo = New IDSS.Memos.Memo__Detail
        Selected_Memo.DeCompile(memodata)
        Tech_Data = techData
    End Sub

    Private Sub Frm_Memos__Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Paired with the RemoveHandler in frm_FormClosing, so replies stop reaching this form
        ' once it closes.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        If Not is_Edit Then
            Me.lblTopRight.Text = "Example"
            Me.gxTechs.Visible = False
            Me.gbOptions.Visible = False
            ' Defaults per type, e.g. Alert starts as Specific User with Signature Acknowledgement
            ' and not sticky, while Attachment and Documents start with no acknowledgement.
            Select Case memo_Target
                Case IDSS.Memos.Memo_Types.Memo
                    Me.cmbType.Text = "Memo"
                    Me.cmbTarget.Text = "Everyone"
                    Me.cmbAck.Text = "Simple Acknowledgement"
                    Me.cmbLength.Text = "Forever"
                    Me.cbSticky.Checked = True
                Case IDSS.Memos.Memo_Types.Alert
                    Me.cmbType.Text = "Alert"
                    Me.cmbTarget.Text = "Specific User"
                    Me.cmbAck.Text = "Signature Acknowledgement"
                    Me.cmbLength.Text = "Forever"
                    Me.cbSticky.Checked = False
                Case IDSS.Memos.Memo_Types.Attachments
                    Me.cmbType.Text = "Attachment"
                    Me.cmbTarget.Text = "Everyone"
                    Me.cmbAck.Text = "No Acknowledgement"
                    Me.cmbLength.Text = "Forever"
                    Me.cbSticky.Checked = True
                Case IDSS.Memos.Memo_Types.Documents
                    Me.cmbType.Text = "Documents"
                    Me.cmbTarget.Text = "Everyone"
                    Me.cmbAck.Text = "No Acknowledgement"
                    Me.cmbLength.Text = "Forever"
                    Me.cbSticky.Checked = True
            End Select

        Else
            Me.lblTopRight.Text = "Techs"
            Me.buttSelectTargets.Visible = False
            Me.lblSelectedTargets.Visible = False
            Me.lblTargets.Visible = False
            Me.cmbTarget.Enabled = False
            Me.cmbAck.Enabled = False
            Me.gbOptions.Visible = True
            Select Case Me.Selected_Memo.Status


            End Select
            ' The grid is built in code; SigID is hidden and holds the signature id behind the
            ' visible "Sig Recorded" flag.
            Me.gxTechs.RootTable = New Janus.Windows.GridEX.GridEXTable
            Me.gxTechs.RootTable.Columns.Add("Tech")
            Me.gxTechs.RootTable.Columns.Add("Acked")
            Me.gxTechs.RootTable.Columns.Add("Date Time")
            Me.gxTechs.RootTable.Columns.Add("Sig Recorded")
            Me.gxTechs.RootTable.Columns.Add("SigID").Visible = False
            Me.gxTechs.Visible = True
            ' Tech rows are filled before Fill_Screen, which then sets the memo fields and the
            ' Required checkbox.
            decompile_Techs(Me.Tech_Data)
            Fill_Screen()
        End If


        txtTitle.Focus()
    End Sub

    ''' <summary>
    ''' Reads the Tech_Data field rather than the data parameter. The loops treat Tech_Data as two
    ''' sections split by "zk&amp;a2", with each Cut taking the next piece off its first argument.
    ''' The first section is a "*"-separated list of tech ids still to acknowledge. The second holds
    ''' "f^"-separated entries of id, timestamp and signature id, each split by "*".
    ''' </summary>
    Private Sub decompile_Techs(ByVal data As String)
        Me.gxTechs.ClearItems()
        Dim cdata As String = Cut(Tech_Data, "zk&a2")
        Dim data1 As String
        Dim s As String
        Dim per As IDSS.Personnel.Personnel__Detail

        While cdata <> ""
            s = Cut(cdata, "*")
            ' Ids with no matching personnel record are shown as the raw id.
            per = IDSS.Personnel.Mgr.Get_Per(s)
            If Not IsNothing(per) Then
                s = per.Get_Name
            End If
            Dim R As Janus.Windows.GridEX.GridEXRow = Me.gxTechs.AddItem
            R.BeginEdit()
            R.Cells("Tech").Value = s
            ' First-section techs get a "No" row with empty time and signature cells.
            R.Cells("Acked").Value = "No"
            R.Cells("Date Time").Value = ""
            R.Cells("Sig Recorded").Value = ""
            R.EndEdit()
        End While

        ' Second section: one acknowledged tech per "f^" entry.
        cdata = Cut(Tech_Data, "zk&a2")
        While cdata <> ""
            data1 = Cut(cdata, "f^")
            s = Cut(data1, "*")
            per = IDSS.Personnel.Mgr.Get_Per(s)
            If Not IsNothing(per) Then
                s = per.Get_Name
            End If
            Dim R As Janus.Windows.GridEX.GridEXRow = Me.gxTechs.AddItem
            R.BeginEdit()
            R.Cells("Tech").Value = s
            R.Cells("Acked").Value = "Yes"
            ' The acknowledgement time is parsed by set_SDT and shown in local time.
            R.Cells("Date Time").Value = IDSS.Date_TS.set_SDT(Cut(data1, "*")).ToLocalTime
            ' A signature id of 0 means no signature was recorded, so the cell stays blank. For
            ' example, an entry with id 42, a timestamp and signature id 0 becomes an acked row
            ' with an empty "Sig Recorded" cell.
            Dim sID As Long = sLong(Cut(data1, "*"))
            R.Cells("Sig Recorded").Value = IIf(sID = 0, "", "Yes")
            R.Cells("SigID").Value = sID
            R.EndEdit()
        End While

        Me.gxTechs.AutoSizeColumns()

    End Sub
    ''' <summary>
    ''' Replies for other pages are dropped here; Invoke runs the action on the form's UI thread,
    ''' which the control updates and Close need.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Action), r)
        End If
    End Sub

    Private Sub Connection_Response_Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' The cases match the codes this form sends: 14000 create, 14030 delete, 14040 finish,
        ' 14050 edit save.
        Select Case r.header
            Case 14000
                ' For a create, the reply result is the new memo's AutoNum; 0 or less is a
                ' failure, and the button is re-enabled with the text "Error" so the user can
                ' retry.
                If r.Result_to_Long > 0 Then
                    Selected_Memo.AutoNum = r.Result_to_Long
                    ' AutoNum is set before the event, so listeners receive the stored memo with
                    ' its key.
                    RaiseEvent Memo_Updated(Selected_Memo)
                    Me.Close()
                Else
                    Me.buttSave.Enabled = True
                    Me.buttSave.Text = "Error"
                End If
            Case 14030
                If r.Result_to_Boolean Then
                    RaiseEvent Memo_Removed(Selected_Memo)
                    Me.Close()
                Else
                    MessageBox.Show("Failed to delete")
                    Me.buttDelete.Enabled = True
                End If
            Case 14040
                If r.Result_to_Boolean Then
                    RaiseEvent Memo_Removed(Selected_Memo)
                    Me.Close()
                Else
                    MessageBox.Show("Failed to Finish")
                    Me.buttFinish.Enabled = True
                End If
            Case 14050
                If r.Result_to_Boolean Then
                    RaiseEvent Memo_Updated(Selected_Memo)
                    Me.Close()
                Else
                    MessageBox.Show("Failed to Save")
                    Me.buttSave.Enabled = True
                End If
        End Select
    End Sub
    Private Sub frm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    ''' <summary>
    ''' Called only in edit mode, from Load. It maps enum values to the same combo strings that
    ''' Get_Screen maps back, so the two text tables must stay identical.
    ''' </summary>
    Private Sub Fill_Screen()

        With Me.Selected_Memo
            Me.cbSticky.Checked = .Is_Sticky
            Select Case .Memo_Type
                Case IDSS.Memos.Memo_Types.Attachments
                    Me.cmbType.Text = "Attachment"
                Case IDSS.Memos.Memo_Types.Documents
                    Me.cmbType.Text = "Documents"
                Case IDSS.Memos.Memo_Types.Memo
                    Me.cmbType.Text = "Memo"
                Case IDSS.Memos.Memo_Types.Alert
                    Me.cmbType.Text = "Alert"
            End Select
            Select Case .Target_Type
                Case IDSS.Memos.Target_Types.Everyone
                    Me.cmbTarget.Text = "Everyone"
                Case IDSS.Memos.Target_Types.Target_Locations
                    Me.cmbTarget.Text = "Location(s)"
                Case IDSS.Memos.Target_Types.Target_User
                    Me.cmbTarget.Text = "Specific User"
            End Select
            Select Case .Ack_Type
                Case IDSS.Memos.Ack_Types.No_Act
                    Me.cmbAck.Text = "No Acknowledgement"
                Case IDSS.Memos.Ack_Types.Signature
                    Me.cmbAck.Text = "Signature Acknowledgement"
                Case IDSS.Memos.Ack_Types.Simple
                    Me.cmbAck.Text = "Simple Acknowledgement"
            End Select
            ' The expiry picker is editable only for After_Date_Expires, matching
            ' CmbLength_SelectedIndexChanged.
            Me.dtpExpire.Enabled = False
            Select Case .Length_Type
                Case IDSS.Memos.Length_Types.Forever
                    Me.cmbLength.Text = "Forever"
                Case IDSS.Memos.Length_Types.Only_To_Ack
                    Me.cmbLength.Text = "Only to Acknowledge"
                Case IDSS.Memos.Length_Types.After_Date_Expires
                    Me.cmbLength.Text = "Show until after Expire Date"
                    Me.dtpExpire.Enabled = True
            End Select
            Me.txtTitle.Text = .Title
            ' The expiry is stored in UTC and shown in local time; Get_Screen converts it back.
            Me.dtpExpire.Value = .Expire_Date_UT.ToLocalTime
            ' Attachment memos keep a URL in the Memo field, so only one of the two editors is
            ' enabled.
            If .Memo_Type = IDSS.Memos.Memo_Types.Attachments Then
                Me.txtURL.Text = .Memo
                Me.txtURL.Enabled = True
                Me.txtBody.Enabled = False
            Else
                Me.txtBody.Text = .Memo
                Me.txtURL.Enabled = False
                Me.txtBody.Enabled = True
            End If
            refresh_Icons()
            Me.Selected_Locations.Clear()
            Me.Selected_Techs.Clear()
            ' Target_IDs is "*"-separated with a trailing "*", so RemoveEmptyEntries drops the
            ' empty last piece, e.g. "3*7*" gives locations 3 and 7. An Everyone target leaves
            ' both lists empty.
            For Each t As String In .Target_IDs.Split(New Char() {"*"c}, StringSplitOptions.RemoveEmptyEntries)
                If .Target_Type = IDSS.Memos.Target_Types.Target_Locations Then
                    Me.Selected_Locations.Add(sLong(t))
                ElseIf .Target_Type = IDSS.Memos.Target_Types.Target_User Then
                    Me.Selected_Techs.Add(t)
                End If
            Next
            Me.cbRequired.Checked = .Required
            ' refresh_Required clears and disables Required when the memo has no acknowledgement,
            ' whatever the stored flag said.
            refresh_Required()
        End With

    End Sub

    ''' <summary>
    ''' Edit saves send the whole memo under 14050 plus a flag; new memos send the memo plus a
    ''' recipient list under 14000. The button stays disabled until the reply arrives.
    ''' </summary>
    Private Sub ButtSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        Dim data As String
        If is_Edit Then
            Dim Need_PushUpdate As Boolean = False
            Dim checkMemo As New IDSS.Memos.Memo__Detail
            data = Me.Selected_Memo.Compile
            checkMemo.DeCompile(data)
            Me.Get_Screen()
            ' Need_PushUpdate becomes True only if title, type or required changed; it is sent as
            ' "True" or "False" next to the compiled memo.
            If checkMemo.Title <> Me.Selected_Memo.Title Then Need_PushUpdate = True
            If checkMemo.Memo_Type <> Me.Selected_Memo.Memo_Type Then Need_PushUpdate = True
            If checkMemo.Required <> Me.Selected_Memo.Required Then Need_PushUpdate = True
            IDSS.WCF_Engine.SendData(14050, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, New String() {Me.Selected_Memo.Compile, Need_PushUpdate.ToString}, Nothing, Nothing)
            Me.buttSave.Enabled = False
        Else
            ' In new mode Get_Screen builds a fresh memo from the controls.
            Me.Get_Screen()
            Me.buttSave.Enabled = False
            Me.buttSave.Text = "Saving.."
            Dim Target_IDs As String
            If Not Me.is_Edit Then
                ' Recipient ids are comma-separated with a trailing comma, e.g. "12,15,". Selected
                ' locations are checked first (their personnel), then selected techs, and if both
                ' lists are empty everyone under Selected_MA_ID is used.
                Target_IDs = ""
                If Me.Selected_Locations.Count > 0 Then
                    Dim per As List(Of IDSS.Personnel.Personnel__Detail)
                    per = IDSS.Personnel.Mgr.get_Personnel(Me.Selected_Locations, True, 0, False)
                    For Each p As IDSS.Personnel.Personnel__Detail In per
                        Target_IDs &= p.ID & ","
                    Next
                ElseIf Me.Selected_Techs.Count > 0 Then
                    For Each s As String In Me.Selected_Techs
                        Target_IDs &= s & ","
                    Next
                Else
                    Dim plist As List(Of IDSS.Personnel.Personnel__Detail)
                    plist = IDSS.Personnel.Mgr.get_Personnel(Me.Selected_MA_ID, True, 0)
                    For Each p In plist
                        Target_IDs &= p.ID & ","
                    Next
                End If
                ' The creation time is stamped in UTC just before the request is sent.
                Me.Selected_Memo.Created_On = Now.ToUniversalTime
                IDSS.WCF_Engine.SendData(14000, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, New String() {Me.Selected_Memo.Compile, Target_IDs}, Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' In new mode this replaces Selected_Memo with a fresh object; in edit mode it overwrites
    ''' fields of the decoded memo, so values not set here, such as AutoNum and Created_By, are
    ''' kept.
    ''' </summary>
    Private Sub Get_Screen()
        If Not Me.is_Edit Then
            Me.Selected_Memo = New IDSS.Memos.Memo__Detail
        End If
        With Me.Selected_Memo
            .Title = txtTitle.Text.Trim
            .Is_Sticky = Me.cbSticky.Checked
            ' Unknown combo text falls back to Memo here, Simple for acknowledgement, Everyone for
            ' target and Forever for length.
            Select Case Me.cmbType.Text
                Case "Attachment"
                    .Memo_Type = IDSS.Memos.Memo_Types.Attachments
                Case "Documents"
                    .Memo_Type = IDSS.Memos.Memo_Types.Documents
                Case "Memo"
                    .Memo_Type = IDSS.Memos.Memo_Types.Memo
                Case "Alert"
                    .Memo_Type = IDSS.Memos.Memo_Types.Alert
                Case Else
                    .Memo_Type = IDSS.Memos.Memo_Types.Memo
            End Select
            Select Case Me.cmbAck.Text
                Case "No Acknowledgement"
                    .Ack_Type = IDSS.Memos.Ack_Types.No_Act
                Case "Signature Acknowledgement"
                    .Ack_Type = IDSS.Memos.Ack_Types.Signature
                Case Else
                    .Ack_Type = IDSS.Memos.Ack_Types.Simple
            End Select
            .MA_ID = Me.Selected_MA_ID
            If Not is_Edit Then

                .Created_By = My_Settings.MeMe.ID
                .Created_By_Name = My_Settings.MeMe.Get_Name
            End If
            ' Target_IDs is rebuilt each time, with each id followed by "*", e.g. locations 3 and
            ' 7 give "3*7*"; Everyone leaves it empty.
            .Target_IDs = ""
            Select Case Me.cmbTarget.Text
                Case "Everyone"
                    .Target_Type = IDSS.Memos.Target_Types.Everyone
                Case "Location(s)"
                    .Target_Type = IDSS.Memos.Target_Types.Target_Locations
                    For Each i As Long In Me.Selected_Locations
                        .Target_IDs &= i.ToString & "*"
                    Next
                Case "Specific User"
                    .Target_Type = IDSS.Memos.Target_Types.Target_User
                    For Each s As String In Me.Selected_Techs
                        .Target_IDs &= s & "*"
                    Next
                Case Else
                    .Target_Type = IDSS.Memos.Target_Types.Everyone
            End Select
            ' The expiry is saved even when the picker is disabled, so Forever memos still carry a
            ' date.
            .Expire_Date_UT = Me.dtpExpire.Value.ToUniversalTime
            Select Case Me.cmbLength.Text
                Case "Only to Acknowledge"
                    .Length_Type = IDSS.Memos.Length_Types.Only_To_Ack
                Case "Forever"
                    .Length_Type = IDSS.Memos.Length_Types.Forever
                Case "Show until after Expire Date"
                    .Length_Type = IDSS.Memos.Length_Types.After_Date_Expires
                Case Else
                    .Length_Type = IDSS.Memos.Length_Types.Forever
            End Select
            .Required = Me.cbRequired.Checked
            If .Memo_Type = IDSS.Memos.Memo_Types.Attachments Then
                .Memo = txtURL.Text.Trim
            Else
                .Memo = txtBody.Text.Trim
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switches which editor is active; the preview body is cleared for attachments, since their
    ''' Memo is a URL.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        If Me.cmbType.Text = "Attachment" Then
            Me.txtURL.Enabled = True
            Me.txtBody.Enabled = False
            Me.txtExampleBody.Text = ""
        Else
            Me.txtURL.Enabled = False
            Me.txtBody.Enabled = True
            Me.txtExampleBody.Text = txtBody.Text.Trim
        End If
        refresh_Icons()
    End Sub

    ''' <summary>
    ''' Both preview icons always show the same image; unrecognized type text leaves the current
    ''' images unchanged.
    ''' </summary>
    Private Sub refresh_Icons()
        Select Case Me.cmbType.Text
            Case "Attachment"
                Me.pbIcon1.Image = My.Resources.icon__attach__small
                Me.pbIcon2.Image = My.Resources.icon__attach__small
            Case "Documents"
                Me.pbIcon1.Image = My.Resources.icon__docs__small
                Me.pbIcon2.Image = My.Resources.icon__docs__small
            Case "Memo"
                Me.pbIcon1.Image = My.Resources.icon__clipb__small
                Me.pbIcon2.Image = My.Resources.icon__clipb__small
            Case "Alert"
                Me.pbIcon1.Image = My.Resources.icon__ex__small
                Me.pbIcon2.Image = My.Resources.icon__ex__small
        End Select

    End Sub

    Private Sub CmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If Me.cmbLength.Text = "Show until after Expire Date" Then
            Me.dtpExpire.Enabled = True
        Else
            Me.dtpExpire.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' No-acknowledgement options hide both acknowledgement previews and force Required off;
    ''' Signature shows the signature preview, and any other text shows the acknowledge button.
    ''' </summary>
    Private Sub CmbAck_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAck.SelectedIndexChanged
        If Me.cmbAck.Text = "No Ack, Only Show In List" _
            Or Me.cmbAck.Text = "No Acknowledgement" Then
            Me.buttAck.Visible = False
            Me.pbSig.Visible = False
            Me.cbRequired.Enabled = False
            If Me.cbRequired.Checked Then Me.cbRequired.Checked = False
        ElseIf Me.cmbAck.Text = "Signature Acknowledgement" Then
            Me.buttAck.Visible = False
            Me.pbSig.Visible = True
            Me.cbRequired.Enabled = True
        Else
            Me.buttAck.Visible = True
            Me.pbSig.Visible = False
            Me.cbRequired.Enabled = True
        End If
        refresh_Required()

    End Sub
    ''' <summary>
    ''' Holds the Required rule on its own so Fill_Screen can apply it without the preview changes;
    ''' both branches of the inner If enable the checkbox.
    ''' </summary>
    Private Sub refresh_Required()
        If Me.cmbAck.Text = "No Ack, Only Show In List" _
            Or Me.cmbAck.Text = "No Acknowledgement" Then
            Me.cbRequired.Enabled = False
            If Me.cbRequired.Checked Then Me.cbRequired.Checked = False
        Else
            If Me.cmbAck.Text = "Signature Acknowledgement" Then
                Me.cbRequired.Enabled = True
            Else
                Me.cbRequired.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button text set here is what ButtSelectTargets_Click checks to choose a picker, so the
    ''' strings must match exactly.
    ''' </summary>
    Private Sub CmbTarget_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTarget.SelectedIndexChanged
        If Me.cmbTarget.Text = "Location(s)" Then
            Me.buttSelectTargets.Text = "Select Location(s)"
            Me.buttSelectTargets.Enabled = True
        ElseIf Me.cmbTarget.Text = "Specific User" Then
            Me.buttSelectTargets.Text = "Select User"
            Me.buttSelectTargets.Enabled = True
        Else
            Me.buttSelectTargets.Text = "Everyone Selected"
            Me.buttSelectTargets.Enabled = False
            Me.lblTargets.Text = ""
        End If
    End Sub

    Private Sub TxtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        Me.txtExample_Title.Text = Me.txtTitle.Text.Trim
    End Sub

    Private Sub TxtBody_TextChanged(sender As Object, e As EventArgs) Handles txtBody.TextChanged
        Me.txtExampleBody.Text = Me.txtBody.Text.Trim
    End Sub

    ''' <summary>
    ''' A cancelled picker leaves the current selection untouched; an OK replaces it entirely.
    ''' </summary>
    Private Sub ButtSelectTargets_Click(sender As Object, e As EventArgs) Handles buttSelectTargets.Click
        If Me.buttSelectTargets.Text = "Select Location(s)" Then

            Dim f As New frm_Location_Selection(Me.Selected_MA_ID, Me.Selected_Locations)
            If f.ShowDialog <> DialogResult.OK Then f.Dispose() : Exit Sub
            Me.Selected_Locations.Clear()
            Me.Selected_Locations.AddRange(f.Selected_Locations.ToArray)
            f.Dispose()

        ElseIf Me.buttSelectTargets.Text = "Select User" Then

            Dim f As New frm_Tech_Selection(Me.Selected_MA_ID, False)
            If f.ShowDialog <> DialogResult.OK Then f.Dispose() : Exit Sub
            Me.Selected_Techs.Clear()
            ' Only one tech can be chosen, so the list always ends with a single id.
            Me.Selected_Techs.Add(f.Selected_Tech.ID)
            f.Dispose()
        End If

        Me.Refresh_Selected()
    End Sub

    ''' <summary>
    ''' Shows one name per line; any target other than Location(s) lists the techs, and ids with no
    ''' personnel record are skipped.
    ''' </summary>
    Private Sub Refresh_Selected()
        If Me.cmbTarget.Text = "Location(s)" Then
            Dim s As String = ""
            For Each l As Long In Me.Selected_Locations
                s &= IDSS.Location.Locations.Get__Name_Full(l) & vbCrLf
            Next
            Me.lblTargets.Text = s
        Else
            Dim s As String = ""
            Dim p As IDSS.Personnel.Personnel__Detail
            For Each t As String In Me.Selected_Techs
                p = IDSS.Personnel.Mgr.Get_Per(t)
                If Not IsNothing(p) Then
                    s &= p.Get_Name & vbCrLf
                End If

            Next
            Me.lblTargets.Text = s
        End If
    End Sub

    Private Sub ButtClose_Click(sender As Object, e As EventArgs) Handles buttClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs two clicks: the first changes the text to "Confirm?", and the second sends 14030 with
    ''' the memo's AutoNum. Nothing happens unless AutoNum is above 0, and the text is not reset
    ''' after a failed delete.
    ''' </summary>
    Private Sub ButtDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If Me.Selected_Memo.AutoNum > 0 Then
            If Me.buttDelete.Text = "Delete" Then
                Me.buttDelete.Text = "Confirm?"
            Else
                Me.buttDelete.Enabled = False
                IDSS.WCF_Engine.SendData(14030, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, New Long() {Me.Selected_Memo.AutoNum}, Nothing)
            End If
        End If
    End Sub

    Private Sub ButtFinish_Click(sender As Object, e As EventArgs) Handles buttFinish.Click
        ' Only Yes proceeds; No and Cancel both leave the memo untouched. A successful 14040 reply
        ' raises Memo_Removed.
        If MessageBox.Show("Confirm Finish?  Once finished, noone else will be able to acknowledge this Memo.", "Finish memo", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            Me.buttFinish.Enabled = False
            IDSS.WCF_Engine.SendData(14040, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, New Long() {Me.Selected_Memo.AutoNum}, Nothing)

        End If
    End Sub
End Class
