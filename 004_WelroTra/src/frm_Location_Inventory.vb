''' <summary>
''' Shows and edits the devices held at one location, using the shared Locs.Location and Devices
''' arrays, which are read from index 1 upward. Picking a location name resolves it to an index in
''' Selected_Location, following Location_Pointer when it is set, and device_Refresh_Screen lists
''' that location's devices in the list view. Selecting a row copies that device into the edit
''' controls through device_Display. The Add, Update and Delete buttons send the edit fields or the
''' ID to TCP_Con with a different prefix for each action. The buttons stay disabled after sending
''' until the next device_Refresh_Screen enables them again.
''' </summary>
Public Class frm_Location_Inventory
    Dim Selected_Location As Integer = 0

    ''' <summary>
    ''' If the name matches an entry in the combo's list, setting Text selects that entry, and
    ''' cmbLocation_SelectedIndexChanged then sets Selected_Location and refreshes the list.
    ''' </summary>
    Public Sub Show_Location(ByVal iLoc As Integer)
        cmbLocation.Text = Locs.Location(iLoc).Loc_Name
    End Sub


    Private Sub cmbInv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInv.SelectedIndexChanged
        ' Refreshes the device list without reading which inventory type is chosen.
        Refresh_Screen()
    End Sub
    Private Sub Refresh_Screen()
        ' Zero means no location has been resolved yet, so the list is left as it is.
        If Selected_Location = 0 Then
            Exit Sub
        Else
            device_Refresh_Screen()
        End If
    End Sub
    Public Sub device_Refresh_Screen()
        device_buttUpdate.Enabled = True
        device_buttDelete.Enabled = True
        device_buttAddNew.Enabled = True
        device_lvDevices.Items.Clear()
        Dim x As Integer
        Dim lstItem As ListViewItem
        ' Four passes over Devices give a fixed row order: active Primary, inactive Primary,
        ' active Backup, inactive Backup. A device whose DFunction is neither Primary nor Backup
        ' is skipped in every pass and never listed.
        For X1 As Byte = 1 To 4
            For x = 1 To Devices.GetUpperBound(0)
                ' An ID of 0 marks an empty slot.
                If Devices(x).ID = 0 Then Continue For
                If Devices(x).Loc_ID = Locs.Location(Selected_Location).ID_Num Then

                    Select Case X1
                        Case 1
                            If Devices(x).DFunction <> "Primary" Then
                                ' Continue For inside the Select skips to the next device x, not
                                ' to the next pass.
                                Continue For
                            Else
                                If Devices(x).Device_Active = False Then
                                    Continue For
                                End If
                            End If
                        Case 2
                            If Devices(x).DFunction <> "Primary" Then
                                Continue For
                            Else
                                If Devices(x).Device_Active = True Then
                                    Continue For
                                End If
                            End If
                        Case 3
                            If Devices(x).DFunction <> "Backup" Then
                                Continue For
                            Else
                                If Devices(x).Device_Active = False Then
                                    Continue For
                                End If
                            End If
                        Case 4
                            If Devices(x).DFunction <> "Backup" Then
                                Continue For
                            Else
                                If Devices(x).Device_Active = True Then
                                    Continue For
                                End If
                            End If
                    End Select

                    ' The row's text is the device's index in Devices, not its ID.
                    ' device_lvDevices_SelectedIndexChanged relies on this to look the device up
                    ' again.
                    lstItem = New ListViewItem(x)
                    lstItem.SubItems.Add(Devices(x).Model)
                    lstItem.SubItems.Add(Devices(x).CellNumber)
                    lstItem.SubItems.Add(Devices(x).Email)
                    ' The colours match the pass order: pale rows are active and darker rows are
                    ' inactive, with green for Primary and blue for Backup.
                    If Devices(x).DFunction = "Primary" Then
                        If Devices(x).Device_Active = True Then
                            lstItem.BackColor = Color.Honeydew
                        Else
                            lstItem.BackColor = Color.DarkSeaGreen
                        End If
                    Else
                        If Devices(x).Device_Active = True Then
                            lstItem.BackColor = Color.Lavender
                        Else
                            lstItem.BackColor = Color.CornflowerBlue

                        End If
                    End If
                    device_lvDevices.Items.Add(lstItem)
                End If
            Next
        Next
    End Sub
    Private Sub frm_Location_Inventory_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Clears this form's slot, the one whose number came in through New, in the shared
        ' form_shell_ID array.
        form_shell_ID(my_ID) = 0


    End Sub

    Private Sub frm_Location_Inventory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbInv.Text = "Cell Phones & Pagers"
        For x = 1 To Locs.Location.GetUpperBound(0)
            cmbLocation.Items.Add(Locs.Location(x).Loc_Name)
        Next
        ' Selected_Location is still 0 here unless a location was already resolved, so this uses
        ' slot 0's name.
        cmbLocation.Text = Locs.Location(Selected_Location).Loc_Name

    End Sub

    Private Sub device_buttUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles device_buttUpdate.Click
        If Val(device_txtID.Text) = 0 Then
            Exit Sub
        Else
            ' Sends the full field string after the update prefix. The same device_Get_Screen
            ' layout is used for adding.
            TCP_Con.Send_Data("03301" & device_Get_Screen())
            device_buttUpdate.Enabled = False
        End If
    End Sub
    Private Sub device_txtID_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles device_txtID.TextChanged
        ' Val returns 0 for blank or non-numeric text, so Update and Delete stay disabled until a
        ' real device ID is shown.
        If Val(device_txtID.Text) = 0 Then
            device_buttUpdate.Enabled = False
            device_buttDelete.Enabled = False
        Else
            device_buttUpdate.Enabled = True
            device_buttDelete.Enabled = True
        End If

    End Sub

    Private Function device_Get_Screen() As String
        Dim a As String
        a = ""
        ' Every field, including the last, is followed by the same separator, in a fixed order the
        ' receiver must expect. For example, a checked Active box and cell number 555 start the
        ' string as "True*4*2*1*555*4*2*1*".
        a &= device_cbActive.Checked & "*4*2*1*"
        a &= device_txtCellNumber.Text & "*4*2*1*"
        a &= device_txtDC.Text & "*4*2*1*"
        a &= device_txtEmail.Text & "*4*2*1*"
        a &= device_txtModel.Text & "*4*2*1*"
        a &= device_txtIMEI.Text & "*4*2*1*"
        a &= device_txtMonthly.Text & "*4*2*1*"
        a &= device_txtNotes.Text & "*4*2*1*"
        a &= device_txtPassword.Text & "*4*2*1*"
        a &= device_txtPin.Text & "*4*2*1*"
        a &= device_txtSimCard.Text & "*4*2*1*"
        a &= device_txtUsername.Text & "*4*2*1*"
        a &= device_cmbFunction.Text & "*4*2*1*"
        a &= device_cmbProvider.Text & "*4*2*1*"
        a &= device_cmbStatus.Text & "*4*2*1*"
        a &= device_dtpEntered.Text & "*4*2*1*"
        a &= device_txtID.Text & "*4*2*1*"
        ' The location goes last as its ID_Num, not its array index.
        a &= Locs.Location(Selected_Location).ID_Num & "*4*2*1*"

        Gen.Clean_TempKey(a)

        Return a
    End Function
    ''' <summary>
    ''' Fills every edit field except location. Setting the ID last fires device_txtID_TextChanged,
    ''' which enables Update and Delete for a non-zero ID.
    ''' </summary>
    Private Sub device_Display(ByVal tDevice As mod_Inventory.strucDevices)
        device_cbActive.Checked = tDevice.Device_Active
        device_txtCellNumber.Text = tDevice.CellNumber
        device_txtDC.Text = tDevice.DC
        device_txtEmail.Text = tDevice.Email
        device_txtModel.Text = tDevice.Model
        device_txtIMEI.Text = tDevice.IMEI
        device_txtMonthly.Text = tDevice.Monthly
        device_txtNotes.Text = tDevice.Notes
        device_txtPassword.Text = tDevice.Password
        device_txtPin.Text = tDevice.Pin
        device_txtSimCard.Text = tDevice.SimCard
        device_txtUsername.Text = tDevice.Username
        device_cmbFunction.Text = tDevice.DFunction
        device_cmbProvider.Text = tDevice.Provider
        device_cmbStatus.Text = tDevice.Status
        device_dtpEntered.Text = tDevice.Entered
        device_txtID.Text = tDevice.ID
    End Sub

    Private Sub device_buttAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles device_buttAddNew.Click
        ' A new device needs a resolved location, a non-blank model and a chosen function.
        ' Otherwise nothing is sent.
        If Selected_Location = 0 Then Exit Sub

        If device_txtModel.Text.Trim = "" Then Exit Sub
        If device_cmbFunction.Text = "" Then Exit Sub
        TCP_Con.Send_Data("03300" & device_Get_Screen)
        device_buttAddNew.Enabled = False
    End Sub

    Private Sub device_buttDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles device_buttDelete.Click
        If Val(device_txtID.Text) = 0 Then
            Exit Sub
        Else
            ' Sends only the ID and the location's ID_Num, each followed by "<", after the delete
            ' prefix.
            TCP_Con.Send_Data("03302" & Val(device_txtID.Text) & "<" & Locs.Location(Selected_Location).ID_Num & "<")
            device_buttDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The number in bID is kept so that the Disposed handler can clear the matching form_shell_ID
    ''' entry.
    ''' </summary>
    Sub New(ByVal bID As Byte)

        '*
        '*  This call is required by the Windows Form Designer.
        '*

        InitializeComponent()

        '*
        '*  Add any initialization after the InitializeComponent() call.
        '*

        my_ID = bID
    End Sub
    Dim my_ID As Byte

    Private Sub cmbLocation_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        For x = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(x).Loc_Name = cmbLocation.Text Then
                ' A Location_Pointer of 0 means the location stands for itself. Otherwise the list
                ' shows the location whose ID_Num equals the pointer. For example, a pointer of 7
                ' selects the entry with ID_Num 7. If no entry matches, Selected_Location stays
                ' unchanged and nothing is refreshed.
                If (Locs.Location(x).Location_Pointer = 0) Then
                    Selected_Location = x
                    Refresh_Screen()
                Else
                    For y = 1 To Locs.Location.GetUpperBound(0)
                        If Locs.Location(y).ID_Num = Locs.Location(x).Location_Pointer Then
                            Selected_Location = y
                            Refresh_Screen()
                            Exit Sub
                        End If
                    Next
                End If
                Exit Sub

            End If
        Next
    End Sub

    Private Sub device_lvDevices_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles device_lvDevices.SelectedIndexChanged
        If device_lvDevices.SelectedItems.Count = 0 Then Exit Sub

        ' The row text is the Devices index written by device_Refresh_Screen.
        If Val(device_lvDevices.SelectedItems(0).Text) = 0 Then Exit Sub


        device_Display(Devices(Val(device_lvDevices.SelectedItems(0).Text)))

    End Sub
End Class
