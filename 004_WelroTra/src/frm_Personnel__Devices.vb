' Shows and edits which devices one person may use: one grid lists the devices already allowed for
' that person, and the other lists devices that have asked for access. Every action sends a
' numbered request through Send_Data__Phaseout tagged with this form's My_ID. The answers come
' back through the shared WCF_Engine.Req.Response event, which is hooked on load and unhooked on
' closing. Connection__Response__Action dispatches on the header number, fills the grids,
' re-enables buttons that were disabled while a request was pending, and chains follow-up
' requests. The two nested classes pack and unpack the delimited text records carried by those
' requests and responses.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx

Public Class frm_Personnel__Devices
    Private Per_ID As String
    ''' <summary>
    ''' Responses whose Page_ID differs from this value are ignored, so each open instance of the
    ''' form only reacts to answers to its own requests.
    ''' </summary>
    Private My_ID As Long = Get_Special_ID()

    ''' <summary>
    ''' Source label passed to Logger.Record for failures raised in this form.
    ''' </summary>
    Const FILE_TAG As String = "frm Personnel Devices"

    ''' <summary>
    ''' Personnel__Devices
    ''' </summary>
    Sub New(ByVal perid As String, ByVal pername As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Per_ID = perid
        ' Per_ID is sent with every request that concerns this person; the name is only used for
        ' the window caption.
        Me.Text = pername & "'s Devices"
    End Sub
    ''' <summary>
    ''' Refresh Requests
    ''' </summary>
    Private Sub buttRefreshList_Click(sender As Object, e As System.EventArgs) Handles buttRefreshList.Click
        Refresh_Requests()
    End Sub

    ''' <summary>
    ''' Form Loaded
    ''' </summary>
    Private Sub frm_Personnel__Devices_Load(sender As Object,
                                            e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_settings

        ' Subscribes to a shared event; the matching RemoveHandler in FormClosing stops a closed
        ' form from still receiving responses.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        'Allow Devices initial conditions
        gxAllowed_Devices.RootTable = New Janus.Windows.GridEX.GridEXTable

        ' The column keys created here are the names used later in Cells(...) by the Finished
        ' methods and click handlers, so renaming a column means changing both places.
        Dim xColumn As Janus.Windows.GridEX.GridEXColumn
        ' The hidden AutoNum column holds each row's record number, which is sent back when a row
        ' is approved or removed.
        xColumn = New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        xColumn.Visible = False
        gxAllowed_Devices.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Device ID")
        gxAllowed_Devices.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Date/Time Added")
        gxAllowed_Devices.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Added By")
        gxAllowed_Devices.RootTable.Columns.Add(xColumn)


        'Allowed Requests initial conditions
        gxRequests.RootTable = New Janus.Windows.GridEX.GridEXTable

        xColumn = New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        xColumn.Visible = False
        gxRequests.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Title")
        gxRequests.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Time Added")
        gxRequests.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("Device ID")
        gxRequests.RootTable.Columns.Add(xColumn)

        xColumn = New Janus.Windows.GridEX.GridEXColumn("App Version")
        gxRequests.RootTable.Columns.Add(xColumn)

        'Bind
        Refresh_Allowed()
        ' Both lists load asynchronously, and each grid stays disabled until its response arrives.
        Refresh_Requests()
    End Sub

    Private Sub Connection__Response(r As Request_Details)
        If r.Section = Sections.Personnel Then
            ' The event may be raised off the UI thread, so Invoke runs the action on the form's
            ' thread before any control is touched; responses for other sections are dropped
            ' before that switch.
            Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), r)
        End If
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        If r.Page_ID <> My_ID Then Exit Sub

        ' 6120 approves a pending request and, on success, chains a 6130 add. The manual add also
        ' sends 6130 directly, so the 6130 handler refreshes both lists and re-enables the manual
        ' button.
        Select Case r.header
            Case 6100   'Request : Allowed Devices for Personnel
                Refresh_Allowed__Finished(r.Results)
            Case 6110   'Request : Devices requesting access
                Refresh_Requests__Finished(r.Results)
            Case 6120   'Request : Add approved access for personnel
                If r.Result_to_Boolean Then
                    Dim detail As New Per_Devices__Detail
                    detail.Added_By = My_Settings.MeMe.Display_Name
                    detail.Added_By_ID = My_Settings.MeMe.ID

                    ' The second string of the response is taken as the device ID for the new
                    ' allowed-device record.
                    detail.Device_ID = r.s(1)
                    detail.Per_ID = Per_ID


                    Send_Data__Phaseout(6130, 0, Sections.Personnel, My_ID, {detail.Compile}, Nothing, Nothing)
                Else
                    Dim ex = New Exception("Failed to Add Device")
                    Logger.Record(ex, "Response", FILE_TAG, False)
                End If
                ' Re-enabled whether or not the approval succeeded, so the user can retry.
                buttAddDevice.Enabled = True
            Case 6130   'Add to db
                Refresh_Allowed()
                Refresh_Requests()
                buttAddDeviceManually.Enabled = True
            Case 6140   'Remove Allowed Device
                ' On success the remove button stays disabled until a row is selected again in the
                ' reloaded grid.
                If Not r.Result_to_Boolean Then
                    buttRemoveDevice.Enabled = True
                    Dim ex = New Exception("Failed to Remove Device")
                    Logger.Record(ex, "Response", FILE_TAG, False)
                Else
                    Refresh_Allowed()
                End If
        End Select
    End Sub

    Private Sub Refresh_Allowed()
        gxAllowed_Devices.Enabled = False
        Send_Data__Phaseout(6100, 0, Sections.Personnel, My_ID, {Per_ID}, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rebuilds the allowed-devices grid from a string that holds zero or more packed records.
    ''' </summary>
    Private Sub Refresh_Allowed__Finished(s As String)
        gxAllowed_Devices.Enabled = True
        lblLoading.Visible = False
        gxAllowed_Devices.ClearItems()
        While Not String.IsNullOrEmpty(s)
            Dim ccd As New Per_Devices__Detail
            ccd.DeCompile(s)

            Dim xRow As Janus.Windows.GridEX.GridEXRow = gxAllowed_Devices.AddItem
            xRow.BeginEdit()
            xRow.Cells("AutoNum").Value = ccd.AutoNum
            xRow.Cells("Device ID").Value = ccd.Device_ID
            ' Stamps are held in GMT and shown in the viewer's local time.
            xRow.Cells("Date/Time Added").Value = ccd.GMT_Stamp.ToLocalTime
            xRow.Cells("Added By").Value = ccd.Added_By

            xRow.EndEdit()
        End While
        gxAllowed_Devices.AutoSizeColumns()
    End Sub

    Private Sub Refresh_Requests()
        gxRequests.Enabled = False

        Send_Data__Phaseout(6110, 0, Sections.Personnel, My_ID, Nothing, New Long() {0}, Nothing)
    End Sub


    Private Sub Refresh_Requests__Finished(s As String)
        gxRequests.Enabled = True
        gxRequests.ClearItems()
        While Not String.IsNullOrEmpty(s)

            Dim d As New Per_Devices__Registrants
            d.DeCompile(s)

            Dim xRow As Janus.Windows.GridEX.GridEXRow = gxRequests.AddItem
            xRow.BeginEdit()
            xRow.Cells("AutoNum").Value = d.AutoNum
            xRow.Cells("Device ID").Value = d.Device_ID
            ' Only the local time of day is shown; the date part is dropped.
            xRow.Cells("Time Added").Value = d.GMT_Stamp.ToLocalTime.ToShortTimeString
            xRow.Cells("Title").Value = d.User_Title
            xRow.Cells("App Version").Value = d.App_Version
            xRow.EndEdit()
        End While
        gxRequests.AutoSizeColumns()
        buttRefreshList.Enabled = True
    End Sub

    Private Sub gxRequests_SelectionChanged(sender As Object,
                                            e As System.EventArgs) Handles gxRequests.SelectionChanged
        buttAddDevice.Enabled = False
        ' The add button is usable only while a pending-request row is selected.
        If Not gxRequests.SelectedItems.Count = 0 Then
            buttAddDevice.Enabled = True
        End If
    End Sub
    Private Sub gxAllowed_Devices_SelectionChanged(sender As Object,
                                                   e As System.EventArgs) Handles gxAllowed_Devices.SelectionChanged

        buttRemoveDevice.Enabled = False
        If Not gxAllowed_Devices.SelectedItems.Count = 0 Then
            buttRemoveDevice.Enabled = True
        End If
    End Sub
    Private Sub buttAddDevice_Click(sender As Object,
                                    e As System.EventArgs) Handles buttAddDevice.Click
        Try
            ' SelectedItems(0) throws when nothing is selected; the Catch below handles that case
            ' and any conversion failure.
            Dim xRow_User As Janus.Windows.GridEX.GridEXRow = gxRequests.SelectedItems(0).GetRow
            Dim d As New Per_Devices__Registrants

            d.Fetched_By = My_Settings.MeMe.Display_Name
            d.Fetched_By_ID = My_Settings.MeMe.ID
            ' Only the record number and the approver are filled in; the other registrant fields
            ' are sent at their default values.
            d.AutoNum = xRow_User.Cells("AutoNum").Value

            buttAddDevice.Enabled = False
            ' The device ID travels as a separate second string next to the packed registrant.
            Send_Data__Phaseout(6120, 0, Sections.Personnel, My_ID, {d.Compile, xRow_User.Cells("Device ID").Value}, Nothing, Nothing)
        Catch ex As Exception
            ' Restores the button only if a row is still selected, which matches the rule in
            ' gxRequests_SelectionChanged.
            buttAddDevice.Enabled = gxRequests.SelectedItems.Count > 0
            Logger.Record(ex, "Add Device", FILE_TAG, False)
            MessageBox.Show("Failed to Add Device", "Add Device", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub buttRemoveDevice_Click(sender As Object,
                              e As System.EventArgs) Handles buttRemoveDevice.Click
        If gxAllowed_Devices.SelectedItems.Count = 0 Then Exit Sub

        Dim xRow As Janus.Windows.GridEX.GridEXRow = gxAllowed_Devices.SelectedItems(0).GetRow

        ' The record number from the hidden AutoNum column identifies the entry to remove; the
        ' button stays disabled until the 6140 response arrives.
        Send_Data__Phaseout(6140, 0, Sections.Personnel, My_ID, Nothing, {xRow.Cells("AutoNum").Value}, Nothing)
        buttRemoveDevice.Enabled = False
    End Sub

    Private Sub buttAddDeviceManually_Click(sender As Object,
                                            e As System.EventArgs) Handles buttAddDeviceManually.Click
        Dim input_All = InputBox("Enter the device id", "Add Manually", "")

        ' InputBox returns an empty string when cancelled, which ends the action here.
        If String.IsNullOrEmpty(input_All) Then Exit Sub

        Dim d As New Per_Devices__Detail

        d.Added_By = My_Settings.MeMe.Display_Name
        d.Added_By_ID = My_Settings.MeMe.ID
        d.Device_ID = input_All
        d.Per_ID = Per_ID

        Dim Ans As MsgBoxResult = MessageBox.Show("Are you sure you want to add this device?" & vbNewLine & vbNewLine &
                                                  input_All & vbNewLine,
                                                  "Add Manually",
                                                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Only an explicit Yes continues; No and Cancel both abort.
        If Ans <> MsgBoxResult.Yes Then Exit Sub

        ' Goes straight to the 6130 add and skips the 6120 approval step used for pending
        ' requests.
        Send_Data__Phaseout(6130, 0, Sections.Personnel, My_ID, {d.Compile}, Nothing, Nothing)
        buttAddDeviceManually.Enabled = False

    End Sub


    Private Sub gxRequests_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxRequests.FormattingRow
    End Sub

    Private Sub frm_Personnel__Devices_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Must name the same AddressOf target as the AddHandler in Load, otherwise the
        ' subscription stays in place.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub


    ''' <summary>
    ''' Text record for one allowed device: its fields are joined by key_mid and the record is
    ''' closed by key_end.
    ''' </summary>
    Class Per_Devices__Detail
        Private Const key_mid As String = "_hgs"

        Private Const key_end As String = "nirum"

        Public AutoNum As Long
        Public Device_ID As String
        Public GMT_Stamp As Date
        Public Added_By As String
        Public Added_By_ID As String
        Public Per_ID As String

        ''' <summary>
        ''' Each field is followed by key_mid, and key_end closes the record. For example, AutoNum
        ''' 7, Device_ID abc and empty strings give 7_hgsabc_hgs, then the SDT text of the stamp,
        ''' then _hgs_hgs_hgs_hgsnirum. Field values must not contain either separator.
        ''' </summary>
        Function Compile() As String
            Dim output As String = ""
            output &= AutoNum & key_mid
            output &= Device_ID & key_mid
            output &= SDT(GMT_Stamp) & key_mid
            output &= Added_By & key_mid
            output &= Added_By_ID & key_mid
            output &= Per_ID & key_mid

            Return output & key_end
        End Function

        ''' <summary>
        ''' Reads the fields in the same order Compile wrote them. Callers loop until sBlock is
        ''' empty, so they depend on sBlock being shortened through the ByRef parameter.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim _sBlock As String = Cut(sBlock, key_end)
            ' The cut text is converted to Long implicitly, so a non-numeric field raises an
            ' exception.
            AutoNum = Cut(_sBlock, key_mid)
            Device_ID = Cut(_sBlock, key_mid)
            GMT_Stamp = set_SDT(Cut(_sBlock, key_mid))
            Added_By = Cut(_sBlock, key_mid)
            Added_By_ID = Cut(_sBlock, key_mid)
            Per_ID = Cut(_sBlock, key_mid)
        End Sub
    End Class


    ''' <summary>
    ''' Text record for one device asking for access, with its own separators and a field order that
    ''' differs from Per_Devices__Detail.
    ''' </summary>
    Class Per_Devices__Registrants
        Private Const key_mid As String = "~hf~"

        Private Const key_end As String = "i}gxj"

        Public AutoNum As Long
        Public GMT_Stamp As Date
        Public Device_ID As String
        Public User_Title As String
        Public Fetched_By As String
        Public Fetched_By_ID As String
        Public App_Version As String

        Function Compile() As String
            Dim output As String = ""
            output &= AutoNum & key_mid
            output &= SDT(GMT_Stamp) & key_mid
            output &= Device_ID & key_mid
            output &= User_Title & key_mid
            output &= Fetched_By & key_mid
            output &= Fetched_By_ID & key_mid
            output &= App_Version & key_mid

            Return output & key_end
        End Function

        ''' <summary>
        ''' Must read fields in the same order as Compile; here the stamp is the second field, not
        ''' the third as in Per_Devices__Detail.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim _sBlock As String = Cut(sBlock, key_end)
            AutoNum = Cut(_sBlock, key_mid)
            GMT_Stamp = set_SDT(Cut(_sBlock, key_mid))
            Device_ID = Cut(_sBlock, key_mid)
            User_Title = Cut(_sBlock, key_mid)
            Fetched_By = Cut(_sBlock, key_mid)
            Fetched_By_ID = Cut(_sBlock, key_mid)
            App_Version = Cut(_sBlock, key_mid)
        End Sub
    End Class

End Class
