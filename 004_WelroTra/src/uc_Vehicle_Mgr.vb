' A user control that lists one master account's vehicles in a grid and lets the user create,
' edit, delete or move a vehicle, and set its locations, GPS device ID and picture. Every change
' is sent through Send_Data__Phaseout with a request code (600 create, 700 update, 701 GPS
' clearing, 800 delete), tagged with my_page_id. Connection_Response keeps only replies carrying
' that page ID and passes them to the UI thread, where the shared Vehicle_List is changed and the
' grid rebuilt. Setup_Screen must run before Refresh_Screen so that the columns and the reply
' handler exist, and Shutdown detaches the handler. Selected_Vehicle being Nothing marks the edit
' panel as a new entry, and Reset_Screen returns the control to that state.
Imports System.Reflection
Imports System.Drawing.Imaging
Public Class uc_Vehicle_Mgr
    ''' <summary>
    ''' Set by Refresh_Screen; it filters both the vehicle grid and the location grid, and its
    ''' AutoNum is sent with every request.
    ''' </summary>
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Private Const FILE_TAG As String = "uc_Vehicle_Mgr"

    ''' <summary>
    ''' Nothing means the panel holds a new entry; buttSave_Click uses this to choose between a 600
    ''' create and a 700 update.
    ''' </summary>
    Dim Selected_Vehicle As IDSS.Vehicles.Vehicle_Details = Nothing

    ''' <summary>
    ''' Outgoing requests carry this ID, and Connection_Response drops any reply whose Page_ID
    ''' differs from it.
    ''' </summary>
    Dim my_page_id As Int64 = IDSS.Misc.Get_Special_ID

    ''' <summary>
    ''' Working copy of the device ID, changed through the button's context menu and written to a
    ''' vehicle only on save; empty means GPS is disabled.
    ''' </summary>
    Dim GPS_Device_ID As String = ""

    ''' <summary>
    ''' File name of the picture being shown; __Last is the name last fetched, and
    ''' Refresh_Images__Thread downloads only when the two differ.
    ''' </summary>
    Dim Selected_Vehicle_Image As String = ""
    Dim Selected_Vehicle_Image__Last As String = ""

    ''' <summary>
    ''' Set before the fetch thread starts and cleared by Refresh_Images__Finished on the UI thread,
    ''' so only one fetch thread runs at a time.
    ''' </summary>
    Dim Refresh_Images__Running As Boolean = False

    '___________________________________
    '
    Private Sub uc_Vehicle_Mgr_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Reset_Screen()

        If My_Settings.is_Admin Then
            Me.buttAdminTransfer.Visible = True
        Else
            Me.buttAdminTransfer.Visible = False
        End If
    End Sub

    '___________________________________
    '


    Public Sub Setup_Screen()
        ' Pairs with the RemoveHandler in Shutdown; each call here attaches one more handler.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Me.Connection_Response

        '   setup the grid
        Me.gxVehicles.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden AutoNum column is the key gxVehicles_SelectionChanged uses to find the
        ' matching vehicle in Vehicle_List.
        Me.gxVehicles.RootTable.Columns.Add("AutoNum").Visible = False
        Me.gxVehicles.RootTable.Columns.Add("Title")
        Me.gxVehicles.RootTable.Columns.Add("Assigned")
        Me.gxVehicles.RootTable.Columns.Add("GPS")
        Me.gxVehicles.RootTable.Columns.Add("GPS ID")


        Me.gxLocs.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden Loc ID is read back by Show_Vehicle to tick rows and by buttSave_Click to
        ' build the Locations text.
        Me.gxLocs.RootTable.Columns.Add("Loc ID").Visible = False
        Me.gxLocs.RootTable.Columns.Add("Location")
        Me.gxLocs.RootTable.Columns.Add("Assigned", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
    End Sub

    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        ' Resetting first clears Selected_Vehicle and the panel, so nothing from the previous
        ' account stays in the edit fields.
        Me.Reset_Screen()
        Me.Selected_MA = MA

        Me.Refresh_Vehicles()

        '   load locations
        Me.gxLocs.ClearItems()
        For Each l As mod_Location.strucLocation In mod_Location.Locs.Location
            ' Loc_ID 0 is never listed, and only locations in the account's Loc_List get a row.
            If l.Loc_ID = 0 Then Continue For
            If Me.Selected_MA.Loc_List.Contains(l.Loc_ID) = False Then
                Continue For
            End If

            '   we'll set this up
            Dim row As Janus.Windows.GridEX.GridEXRow = Me.gxLocs.AddItem
            row.BeginEdit()
            row.Cells("Loc ID").Value = l.Loc_ID
            row.Cells("Location").Value = l.Loc_Name
            ' Rows start unticked; Show_Vehicle ticks the ones the selected vehicle holds.
            row.Cells("Assigned").Value = False
            row.EndEdit()
        Next

        Me.gxLocs.AutoSizeColumns()
    End Sub

    Private Sub Refresh_Vehicles()
        Me.gxVehicles.ClearItems()

        '   load entries
        For Each vd As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
            If vd.MA_ID <> Me.Selected_MA.AutoNum Then Continue For
            '   we'll set this up
            Dim row As Janus.Windows.GridEX.GridEXRow = Me.gxVehicles.AddItem
            row.BeginEdit()
            row.Cells("AutoNum").Value = vd.AutoNum
            row.Cells("Title").Value = vd.Title
            row.Cells("Assigned").Value = Me.Get_Locations(vd.Locations)
            ' The GPS column shows the marker only when the vehicle has a device ID, and the raw
            ' ID goes in the next column.
            row.Cells("GPS").Value = IIf(String.IsNullOrEmpty(vd.GPS_Device_ID), "", "GPS")
            row.Cells("GPS ID").Value = vd.GPS_Device_ID
            row.EndEdit()
        Next

        Me.gxVehicles.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Turns a star-separated ID list into names joined by ", ". For example "3*7*", where 3 is
    ''' Depot and 7 is Yard, gives "Depot, Yard". Each pass takes the text up to the next "*"
    ''' through Cut. IDs with no matching location add nothing, and an empty list gives "".
    ''' </summary>
    Private Function Get_Locations(ByVal s As String) As String
        Dim tmp As String = ""

        Do While String.IsNullOrEmpty(s) = False
            Dim loc_id As Int64 = sLong(Cut(s, "*"))
            If loc_id = 0 Then Continue Do

            For Each l As mod_Location.strucLocation In mod_Location.Locs.Location
                If l.Loc_ID = loc_id Then
                    If String.IsNullOrEmpty(tmp) Then
                        tmp &= l.Loc_Name
                    Else
                        tmp &= ", " & l.Loc_Name
                    End If
                    Exit For
                End If
            Next
        Loop

        Return tmp
    End Function

    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            ' Replies meant for other pages are ignored here, before any work is done.
            If r.Page_ID <> my_page_id Then Exit Sub


            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
                ' Invoke runs the action on the control's own thread, which the grid and panel
                ' updates need.
                Me.Invoke(New Connection_Response__ActionDel(AddressOf Me.Connection_Response__Action), r)
            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Connection_Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
                Select Case r.header
                    Case 600
                        ' A positive Results is the new vehicle's AutoNum. The vehicle is rebuilt
                        ' from the echoed text in s1 and then given that number. On failure the
                        ' panel is re-enabled so the user can retry.
                        If sLong(r.Results) > 0 Then
                            Dim VD As New IDSS.Vehicles.Vehicle_Details

                            VD.DeCompile(r.s1.ToString)
                            VD.AutoNum = (sLong(r.Results))
                            IDSS.Vehicles.Vehicle_List.Add(VD)
                            Me.Refresh_Vehicles()

                            Me.Reset_Screen()
                        Else
                            Me.p.Enabled = True
                            IDSS.Loggingx.Logger.Record("New Entry Failed", "C Response Action", FILE_TAG, False, "New Entry")
                        End If
                    Case 700 ' update
                        If r.Results = "1" Then
                            ' The saved text is applied in place to the vehicle it was sent for (found
                            ' by its AutoNum), not to a row picked while the reply was pending.
                            Dim _sent As New IDSS.Vehicles.Vehicle_Details
                            _sent.DeCompile(r.s1)
                            IDSS.Vehicles.Vehicle_List.Find(Function(x) x.AutoNum = _sent.AutoNum).DeCompile(r.s1)
                            Me.Refresh_Vehicles()

                            Me.Reset_Screen()
                        Else
                            Me.p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Update Entry Failed", "C Response Action", FILE_TAG, False, "Update Entry")
                        End If
                    ' A 701 is sent for each vehicle whose GPS ID buttSave_Click cleared. The list
                    ' was already changed locally, so only the grid is rebuilt and the panel is
                    ' not reset.
                    Case 701 ' gps update reaction
                        If r.Results = "1" Then
                            Me.Refresh_Vehicles()

                        End If
                    Case 800 ' delete
                        If r.Results = "1" Then

                            ' The vehicle removed is the one the delete was sent for (its AutoNum in
                            ' l1), not a row picked while the reply was pending.
                            IDSS.Vehicles.Vehicle_List.RemoveAll(Function(x) x.AutoNum = r.l1)
                            Me.Refresh_Vehicles()
                            Me.Reset_Screen()
                        Else
                            ' A failed delete leaves the list unchanged and re-enables the panel.
                            Me.p.Enabled = True
                            IDSS.Loggingx.Logger.Record("Delete Entry Failed", "C Response Action", FILE_TAG, False, "Delete Entry")
                        End If
                End Select
            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try

    End Sub

    Public Sub Shutdown()
        ' Must be called when the control is retired, because the handler is attached to a shared
        ' event.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Me.Connection_Response

    End Sub

    '___________________________________
    '
    Private Sub buttNew_Entry_Click(sender As Object, e As EventArgs) Handles buttNew_Entry.Click
        ' A new entry needs an account with a nonzero AutoNum, because that number becomes the
        ' vehicle's MA_ID.
        If IsNothing(Me.Selected_MA) OrElse Me.Selected_MA.AutoNum = 0 Then Exit Sub

        Me.Reset_Screen()
        Me.p.Enabled = True
        Me.buttNew_Entry.Enabled = False
        ' The grid is disabled so a click cannot load another vehicle over the entry being typed;
        ' Reset_Screen enables it again.
        Me.gxVehicles.Enabled = False
    End Sub

    '___________________________________
    '
    Private Sub gxVehicles_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxVehicles.FormattingRow
    End Sub

    '___________________________________
    '
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Reset_Screen()
    End Sub

    '__________________________________________________________
    '
    Private Sub Reset_Screen()
        ' Returns to the no-selection state. Clearing both image names makes the next
        ' Refresh_Images fetch again, and clearing Selected_Vehicle makes the next save a create.
        Me.txtTitle.Text = ""
        Me.txtInitials.Text = ""
        Me.GPS_Device_ID = ""
        Me.Selected_Vehicle_Image = ""
        Me.Selected_Vehicle_Image__Last = ""
        Me.pbVeh.Image = Nothing

        For Each row As Janus.Windows.GridEX.GridEXRow In Me.gxLocs.GetRows
            row.BeginEdit()
            row.Cells("Assigned").Value = False
            row.EndEdit()
        Next

        ' buttDelete_Click checks for this exact text to decide whether to ask for the typed
        ' title.
        Me.buttDelete.Text = "Delete"

        Me.p.Enabled = False
        Me.buttNew_Entry.Enabled = True
        Me.Selected_Vehicle = Nothing

        ' Clearing the selection raises SelectionChanged with no items, and that handler exits, so
        ' no vehicle is loaded again.
        Me.gxVehicles.SelectedItems.Clear()
        Me.gxVehicles.Enabled = True
    End Sub

    '__________________________________________________________
    '
    Private Sub Refresh_Images()
        ' The picture box stays disabled until Refresh_Images__Finished runs.
        Me.pbVeh.Enabled = False

        If Me.Refresh_Images__Running Then Exit Sub
        If IsNothing(Me.Selected_Vehicle) = False Then
            Me.Refresh_Images__Running = True

            ' The download runs on its own thread so the HTTP call does not block the UI.
            Dim T As New System.Threading.Thread(AddressOf Me.Refresh_Images__Thread)
            T.Start()
        End If
    End Sub

    '__________________________________________________________
    '
    Private Delegate Sub Refresh_Images__Result(ByVal img As Image)

    Private Delegate Sub Connection_Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)

    '__________________________________________________________
    '
    Private Sub Refresh_Images__Thread()
        ' A changed name is fetched, and an empty name gets the placeholder image. With an
        ' unchanged name, only an empty box gets the placeholder.
        If Selected_Vehicle_Image <> Selected_Vehicle_Image__Last Then
            Selected_Vehicle_Image__Last = Selected_Vehicle_Image
            If String.IsNullOrEmpty(Selected_Vehicle_Image) Then
                Me.Refresh_Images__Fetch("https://images.example/img-open/noimg_veh2.png", False)
            Else
                Me.Refresh_Images__Fetch("https://images.example/img-open/" & Selected_Vehicle_Image, False)
            End If

        Else
            If IsNothing(pbVeh.Image) Then
                Me.Refresh_Images__Fetch("https://images.example/img-open/noimg_veh2.png", False)
            End If
        End If
        ' This runs even when no fetch happened, so the running flag is always cleared and the box
        ' enabled again.
        Me.Invoke(New MethodInvoker(AddressOf Refresh_Images__Finished))
    End Sub

    '__________________________________________________________
    '
    Private Sub Refresh_Images__Fetch(ByVal url As String, ByVal head As Boolean)
        ' Stays Nothing if the request or the decode throws, and Nothing is then passed on to the
        ' picture box.
        Dim th As System.Drawing.Image = Nothing

        ' A failure leaves th empty, so the box is emptied, and the thread still signals finished.
        Try

            Dim myhttp As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(url)
            Dim resp As System.Net.HttpWebResponse = myhttp.GetResponse
            Dim str As IO.Stream = resp.GetResponseStream
            Try
                th = Image.FromStream(str)
            Finally
                ' The response is closed even if Image.FromStream throws.
                resp.Close()
            End Try
        Catch ex As Exception
        End Try
        ' Invoke errors are swallowed here, so the thread still goes on to
        ' Refresh_Images__Finished.
        Try
            '   show him
            Me.Invoke(New Refresh_Images__Result(AddressOf Me.Refresh_Images__Veh), New Object() {th})
        Catch ex As Exception
        End Try


    End Sub

    '__________________________________________________________
    '
    Private Sub Refresh_Images__Finished()
        Me.Refresh_Images__Running = False
        Me.pbVeh.Enabled = True
    End Sub


    ''' <summary>
    ''' Runs synchronously on the caller's thread with no Catch, so errors go to the caller;
    ''' buttNewVeh_Click wraps it and shows "Bad Image".
    ''' </summary>
    Public Sub LoadImageFromUrl(ByRef pb As PictureBox, ByVal url As String)

        Dim myhttp As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(url)
        Dim resp As System.Net.HttpWebResponse = myhttp.GetResponse
        Dim str As IO.Stream = resp.GetResponseStream
        Dim th As Image
        Try
            th = Image.FromStream(str)
        Finally
            resp.Close()
        End Try
        pb.Image = th
    End Sub

    ''' <summary>
    ''' Reached through Invoke from the fetch thread; a Nothing image empties the box.
    ''' </summary>
    Public Sub Refresh_Images__Veh(ByVal img As Image)
        pbVeh.Image = img
    End Sub

    ''' <summary>
    ''' Steps: pick a file, crop it if needed, save it through Image_Storage.Save_This (an empty
    ''' path means failure), upload it, keep its file name, delete the local file and show the
    ''' uploaded picture.
    ''' </summary>
    Private Sub buttNewVeh_Click(sender As Object, e As EventArgs) Handles buttNewVeh.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = "Image Files (*.jpg,*.gif,*.png,*.bmp)|*.jpg;*.gif;*.png;*.bmp"

        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Try
                Dim s As String = ""
                Dim bmpNew As Bitmap = Image.FromFile(OpenFileDialog1.FileName)

                ' Only an image of exactly 243 by 153 is saved as is; any other size, such as 800
                ' by 600, goes through the Image_Crop dialog, and cancelling it aborts.
                If (bmpNew.Width <> 243) Or (bmpNew.Height <> 153) Then
                    Dim img_cr As New Image_Crop(bmpNew, 153, 243)

                    If img_cr.ShowDialog = Windows.Forms.DialogResult.OK Then
                        s = IDSS.Image_Storage.Save_This(img_cr.target_image)
                        bmpNew.Dispose()
                        img_cr.Dispose()
                        If s = "" Then Exit Sub
                    Else
                        bmpNew.Dispose()
                        img_cr.Dispose()
                        Exit Sub
                    End If
                Else
                    s = IDSS.Image_Storage.Save_This(bmpNew)
                    bmpNew.Dispose()
                    If s = "" Then Exit Sub
                End If


                Dim new_id As Guid

                Try
                    new_id = Guid.NewGuid
                    ' The query carries the account ID, the vehicle AutoNum and a fresh GUID for
                    ' this upload.
                    My.Computer.Network.UploadFile(s, "https://upload.example/uploadthis.aspx?cid=" & IDSS.Image_Storage.ICode & "&st=5&id1=" & Me.Selected_Vehicle.MA_ID.ToString & "&id2=" & Me.Selected_Vehicle.AutoNum & "&fid=" & new_id.ToString)
                Catch ex As Exception
                    MessageBox.Show("Error uploading image, " & ex.Message)
                    Try
                        My.Application.DoEvents()
                        ' The saved local file is removed even when the upload fails, and any
                        ' error from the delete is ignored.
                        System.IO.File.Delete(s)
                    Catch ex_2 As Exception

                    End Try
                    Exit Sub
                End Try

                ' Only the file name is kept, so "C:\tmp\a1.png" gives
                ' "a1.png", the name appended to the image URL. Setting __Last too stops a later
                ' Refresh_Images from fetching it again.
                Me.Selected_Vehicle_Image = IO.Path.GetFileName(s).Trim
                Me.Selected_Vehicle_Image__Last = Me.Selected_Vehicle_Image

                Try
                    My.Application.DoEvents()
                    System.IO.File.Delete(s)
                Catch ex As Exception

                End Try

                ' The name is only held in Selected_Vehicle_Image and reaches the vehicle record
                ' when Save is pressed.
                Me.LoadImageFromUrl(pbVeh, "https://images.example/img-open/" & Me.Selected_Vehicle_Image)

            Catch ex As Exception
                MessageBox.Show("Bad Image", "New Vehicle Image")
            End Try
        End If

    End Sub
    '__________________________________________________________
    '
    Private Sub gxVehicles_SelectionChanged(sender As Object, e As EventArgs) Handles gxVehicles.SelectionChanged
        ' An empty selection, as left by Reset_Screen, keeps the current panel contents.
        If Me.gxVehicles.SelectedItems.Count = 0 Then Exit Sub

        For Each s As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
            ' The row is matched to the list object through the hidden AutoNum, so
            ' Selected_Vehicle refers to the shared list entry itself.
            If s.AutoNum = Me.gxVehicles.SelectedItems(0).GetRow.Cells("AutoNum").Value Then
                Me.Selected_Vehicle = s
                Me.Show_Vehicle()
                Exit For
            End If
        Next

    End Sub

    '__________________________________________________________
    '
    Private Sub Show_Vehicle()
        ' New Entry is turned off while an existing vehicle is being edited.
        Me.buttNew_Entry.Enabled = False

        Me.p.Enabled = True

        Me.txtTitle.Text = Me.Selected_Vehicle.Title
        Me.txtInitials.Text = Me.Selected_Vehicle.Initials

        Me.GPS_Device_ID = Me.Selected_Vehicle.GPS_Device_ID
        Me.buttGPS_Device_ID__Refresh_Label()


        ' Refresh_Images fetches only if this name differs from the one fetched last.
        Me.Selected_Vehicle_Image = Me.Selected_Vehicle.Vehicle_Image
        Me.Refresh_Images()


        For Each row As Janus.Windows.GridEX.GridEXRow In Me.gxLocs.GetRows

            ' Each location row is set explicitly either way, so ticks from the previous vehicle
            ' do not remain.
            If Me.Selected_Vehicle.Loc_List.Contains(CLng(row.Cells("Loc ID").Value)) Then
                row.BeginEdit()
                row.Cells("Assigned").Value = True
                row.EndEdit()
            Else
                row.BeginEdit()
                row.Cells("Assigned").Value = False
                row.EndEdit()
            End If
        Next
    End Sub

    '___________________________________
    '
    Private Sub buttGPS_Device_ID__Refresh_Label()
        ' The label reflects only the working GPS_Device_ID, which may differ from the saved value
        ' until Save is pressed.
        If String.IsNullOrEmpty(Me.GPS_Device_ID) Then
            Me.buttGPSDevice.Text = "GPS: Disabled"
        Else
            Me.buttGPSDevice.Text = "GPS: Enabled"
        End If
    End Sub


    '___________________________________
    '
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        '    this is a new entry
        If IsNothing(Me.Selected_Vehicle) Then
            ' The new record is built from the panel fields. Locations becomes "id*" for each
            ' ticked row, so rows 3 and 7 give "3*7*", the format Get_Locations reads.
            Dim v As New IDSS.Vehicles.Vehicle_Details
            v.Title = txtTitle.Text.Trim
            v.MA_ID = Me.Selected_MA.AutoNum
            v.Initials = txtInitials.Text.Trim
            v.GPS_Device_ID = Me.GPS_Device_ID
            v.Vehicle_Image = Me.Selected_Vehicle_Image

            ' Initials are cut to 10 characters and then trimmed, so "ABCDEFGHI JK" becomes
            ' "ABCDEFGHI".
            If v.Initials.Length > 10 Then v.Initials = v.Initials.Substring(0, 10).Trim

            '   loading locations
            For Each row As Janus.Windows.GridEX.GridEXRow In Me.gxLocs.GetRows
                If row.Cells("Assigned").Value <> False Then
                    v.Locations &= row.Cells("Loc ID").Value & "*"
                End If
            Next

            '   create unique title
            For Each v2 As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
                ' Titles must be unique only among vehicles of the same account.
                If v2.MA_ID <> Me.Selected_MA.AutoNum Then Continue For
                If v2.Title = v.Title Then
                    MessageBox.Show("That title is already used, create cancelled")
                    Exit Sub
                End If
            Next

            '   sending request back
            IDSS.WCF_Engine.Send_Data__Phaseout(600, v.Compile(), "", IDSS.Core.My_Connection_ID, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)

            ' The panel stays disabled until the 600 reply either resets the screen or re-enables
            ' it after a failure.
            Me.p.Enabled = False
        Else
            Dim v As New IDSS.Vehicles.Vehicle_Details
            v.DeCompile(Me.Selected_Vehicle.Compile)
            v.Title = txtTitle.Text.Trim
            v.MA_ID = Me.Selected_MA.AutoNum
            v.Initials = txtInitials.Text.Trim
            v.GPS_Device_ID = Me.GPS_Device_ID
            v.Vehicle_Image = Me.Selected_Vehicle_Image

            If v.Initials.Length > 10 Then v.Initials = v.Initials.Substring(0, 10).Trim

            '   loading locations
            v.Locations = ""
            ' Locations was cleared just above because the copy still holds the old list; it is
            ' rebuilt only from the ticked rows.
            For Each row As Janus.Windows.GridEX.GridEXRow In Me.gxLocs.GetRows
                If row.Cells("Assigned").Value <> False Then
                    v.Locations &= row.Cells("Loc ID").Value & "*"
                End If
            Next

            '   create unique title
            For Each v2 As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
                If v2.MA_ID <> Me.Selected_MA.AutoNum Then Continue For
                ' The vehicle itself is skipped, so keeping its current title is allowed.
                If v2.AutoNum = v.AutoNum Then Continue For

                If v2.Title = v.Title Then
                    MessageBox.Show("That title is already used, update cancelled")
                    Exit Sub
                End If
            Next

            '   sending request back
            IDSS.WCF_Engine.Send_Data__Phaseout(700, v.Compile(), "", IDSS.Core.My_Connection_ID, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)

            Me.p.Enabled = False

            ' When a device ID is newly given to this vehicle, every other listed vehicle holding
            ' the same ID has it cleared locally and sent as a 701, so the ID ends on one vehicle.
            If String.IsNullOrEmpty(v.GPS_Device_ID) = False AndAlso v.GPS_Device_ID <> Me.Selected_Vehicle.GPS_Device_ID Then
                '   we really should clear out the other V's with this device ID


                For Each vx As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
                    If vx.AutoNum = Me.Selected_Vehicle.AutoNum Then Continue For

                    If vx.GPS_Device_ID = v.GPS_Device_ID Then
                        vx.GPS_Device_ID = ""
                        IDSS.WCF_Engine.Send_Data__Phaseout(701, vx.Compile, "", IDSS.Core.My_Connection_ID, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)
                    End If
                Next
            End If

        End If

    End Sub

    '___________________________________
    '
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Me.Selected_Vehicle) Then Exit Sub

        If Me.buttDelete.Text = "Delete" Then
            ' The user must type the exact title after trimming; an empty or different answer
            ' aborts without sending.
            Dim title As String = (InputBox("Type out the title to confirm delete.")).Trim
            If String.IsNullOrEmpty(title) Or (title <> Me.Selected_Vehicle.Title) Then
                Exit Sub
            End If


            ' The AutoNum goes in the fourth argument, and the 800 reply handler removes the
            ' vehicle whose AutoNum equals r.l1.
            IDSS.WCF_Engine.Send_Data__Phaseout(800, "", "", Me.Selected_Vehicle.AutoNum, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)

            Me.p.Enabled = False
        Else

            ' With any button text other than "Delete", the delete is sent without the typed
            ' confirmation.
            IDSS.WCF_Engine.Send_Data__Phaseout(800, "", "", Me.Selected_Vehicle.AutoNum, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)

            Me.p.Enabled = False
        End If
    End Sub

    Private Sub ButtAdminTransfer_Click(sender As Object, e As EventArgs) Handles buttAdminTransfer.Click
        If IsNothing(Me.Selected_Vehicle) Then Exit Sub

        '   get target MA ID first
        Dim target_MA_ID As Int64 = 0
        Try
            ' The clipboard text is parsed as the target account ID; a parse result of 0 or an
            ' exception both lead to the message below.
            target_MA_ID = sLong(Clipboard.GetText() & " ")
        Catch ex As Exception
        End Try

        If target_MA_ID = 0 Then
            MessageBox.Show("Target MA ID needed to be on your clipboard")
            Exit Sub
        End If

        '  get MA object
        Dim new_MA As IDSS.Master_Account.Master_Account__Detail = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(target_MA_ID)

        ' The vehicle's MA_ID is then changed on the shared list object before the 700 is sent.
        ' When the reply arrives, Refresh_Vehicles leaves it out of this account's grid because
        ' its MA_ID no longer matches.
        If IsNothing(new_MA) Then
            MessageBox.Show("No MA found under clipboard ID")
            Exit Sub
        End If

        '   simple change
        Me.Selected_Vehicle.MA_ID = target_MA_ID

        '   send to server
        IDSS.WCF_Engine.Send_Data__Phaseout(700, Me.Selected_Vehicle.Compile(), "", 0, 0, 0, Me.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, Me.my_page_id)
    End Sub

    Private Sub buttGPSDevice_Click(sender As Object, e As EventArgs) Handles buttGPSDevice.Click

    End Sub

    '___________________________________
    '
    Private Sub buttGPSDevice_MouseUp(sender As Object, e As MouseEventArgs) Handles buttGPSDevice.MouseUp
        ' Only "Set" is offered when no ID exists; "Update" and "Remove" appear once one is held.
        Dim cm As New ContextMenu

        If String.IsNullOrEmpty(Me.GPS_Device_ID) Then
            cm.MenuItems.Add("Set Device ID", AddressOf Me.menu__GPS_Device_ID__Set)
        Else
            cm.MenuItems.Add("Update Device ID", AddressOf Me.menu__GPS_Device_ID__Update)
            cm.MenuItems.Add("Remove Device ID", AddressOf Me.menu__GPS_Device_ID__Remove)
        End If

        ' The menu opens at the mouse position relative to the button.
        cm.Show(sender, e.Location)
    End Sub


    '___________________________________
    '
    Private Sub menu__GPS_Device_ID__Set(sender As Object, e As EventArgs)
        Dim ST As String = (InputBox("Enter Device ID")).Trim


        If String.IsNullOrEmpty(ST) Then Exit Sub

        ' BudgetGPS__CheckCode takes ST ByRef and may upper-case and prefix it, so the stored ID
        ' is the normalised form.
        If Me.BudgetGPS__CheckCode(ST) = False Then
            MessageBox.Show("BudgetGPS vehicle code is not correct, please verify.")
            Exit Sub
        End If

        Me.GPS_Device_ID = (ST)

        Me.buttGPS_Device_ID__Refresh_Label()
    End Sub

    '___________________________________
    '
    Private Sub menu__GPS_Device_ID__Remove(sender As Object, e As EventArgs)
        ' Removal is local only; the vehicle keeps its ID until Save sends the update.
        Me.GPS_Device_ID = ""
        Me.buttGPS_Device_ID__Refresh_Label()
    End Sub

    '___________________________________
    '
    Private Sub menu__GPS_Device_ID__Update(sender As Object, e As EventArgs)
        ' The prompt is prefilled with the current ID, and a blank answer leaves it unchanged.
        Dim ST As String = (InputBox("Enter Device ID", "Update GPS Device ID", Me.GPS_Device_ID)).Trim

        If String.IsNullOrEmpty(ST) Then Exit Sub
        If Me.BudgetGPS__CheckCode(ST) = False Then
            MessageBox.Show("BudgetGPS vehicle code is not correct, please verify.")
            Exit Sub
        End If


        Me.GPS_Device_ID = (ST)

        Me.buttGPS_Device_ID__Refresh_Label()
    End Sub

    '___________________________________
    '
    Private Sub buttDownload_Veh_Click(sender As Object, e As EventArgs) Handles buttDownload_Veh.Click
        ' Opens the picture's web address with the system's default handler; with no image name
        ' only the base address is opened.
        Process.Start("https://images.example/img-open/" & Me.Selected_Vehicle_Image)
    End Sub

    ''' <summary>
    ''' Upper-cases v in place. Text containing "ESN" passes only at 14 characters, such as
    ''' "ESN_1234567890". A 10-character code is prefixed, so "abc1234567" becomes "ESN_ABC1234567"
    ''' and passes. Any other length fails.
    ''' </summary>
    Private Function BudgetGPS__CheckCode(ByRef v As String) As Boolean
        v = (v.ToUpper)

        If v.Contains("ESN") Then
            Return v.Length = 14
        End If

        If v.Length = 10 Then
            v = "ESN_" & v
            Return True
        End If

        Return False

    End Function
End Class
