' A Windows form for exercising Swoop calls against one digital account, which is looked up by a
' fixed GUID when the form loads. Buttons create sites, vehicles and drivers, assign or remove a
' vehicle for a driver ID, and read back the user and vehicle lists. A timer sends jittered GPS
' pings while a vehicle ID is filled in. The form listens to the shared WCF response event from
' load until closing, keeps only responses tagged with its own ID, and hands those to the UI
' thread.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Digital
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Loggingx

Public Class frm_Swoop_Control
    Const FILE_TAG As String = "frm_Swoop_Control"
    'all my WCF requests will have this ID entered here
    Private myID As Long = Misc.Get_Special_ID()

    'set to a digital account to track
    Private Selected_Account As Account__Detail = Nothing
    'Keep Vehicles LAT/LON west of Bayou
    Private vehicleLat As Decimal = 30.150296D
    Private vehicleLon As Decimal = -92.094998D

    Private Sub Frm_Swoop_Control_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the lookup returns Nothing, only a message is shown, so every later Swoop call on
        ' this form receives Nothing as its account.
        Selected_Account = RSO.get_Digital_Account(sGUID("552213F0-D986-414B-A3EA-D1CC4D24471E"))
        If IsNothing(Selected_Account) Then
            MessageBox.Show("Account Missing")
        End If
        'Any incoming responces related to me, goes here
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub frm_Swoop_Control_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The event lives on the shared WCF_Engine.Req object, so the handler is removed here to
        ' stop it calling into this form after it closes.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    'only watch the requests holding my ID.
    Private Sub Connection__Response(r As Request_Details)
        ' Responses from every request reach this handler, possibly off the UI thread, so any
        ' Page_ID other than this form's is dropped before Invoke.
        If Not (r.Page_ID = myID) Then Exit Sub
        'only reply back to me
        'DO NOT USE THE REQUEST DATA, IT MAY BE DIRTY
        Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), {r})
    End Sub

    '** IT IS SAFE TO ACCESS PAGE OBJECTS HERE
    Private Sub Connection__Response__Action(r As Request_Details)
        Try
            Select Case r.Section
                Case Sections.Location_Settings
                    Dim myState As Integer = r.header
            End Select
        Catch ex As Exception
            ' Errors are logged with the method name and FILE_TAG instead of being rethrown, so a
            ' bad response cannot break the UI thread.
            Logger.Record(ex, NameOf(Connection__Response__Action), FILE_TAG, True)
        End Try
    End Sub

    Private Sub ButtCreateSite_Click(sender As Object, e As EventArgs) Handles buttCreateSite.Click
        MsgBox(Swoop.create_Site(Selected_Account, txtSite_Title.Text.Trim, txtSite_Address.Text.Trim, txtSite_GoogleID.Text.Trim, txtSite_lat.Text.Trim, txtSite_Lon.Text.Trim))
    End Sub

    Private Sub ButtGooglePlaceIDLookup_Click(sender As Object, e As EventArgs) Handles buttGooglePlaceIDLookup.Click
        Process.Start("https://developers.google.com/places/place-id")
        ' The trimmed address is placed on the clipboard so it can be pasted into the place-ID
        ' page that was just opened.
        Clipboard.SetText(txtSite_Address.Text.Trim & " ")
    End Sub

    Private Sub ButtCreateVehicle_Click(sender As Object, e As EventArgs) Handles buttCreateVehicle.Click
        Dim vehName As String = InputBox("Enter title of vehicle", "", "PAL Truck").Trim
        ' The create response is parsed as JSON, and its "id" value becomes the vehicle ID that
        ' later GPS pings send.
        Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(Swoop.create_Vehicle(Selected_Account, vehName))
        txtVehicleID.Text = j.Search__Return_Value("id")
        txtVehName.Text = vehName
        ' The vehicle list is a plain text search, so this only checks that the name appears
        ' somewhere in it.
        If Swoop.get_Vehicles(Selected_Account).Contains(vehName) Then
            MessageBox.Show("Included")
        Else
            MessageBox.Show("Not Listed")
        End If
    End Sub


    Private Sub ButtCreateDriver_Click(sender As Object, e As EventArgs) Handles buttCreateDriver.Click
        Dim UID As String = ""
        Dim rt As Response_Types = Swoop.create_User(Selected_Account, txtUser_Email.Text.Trim, txtUser_Contact.Text.Trim, txtUser_Name.Text.Trim, cmbUser_Role.Text.Trim, UID)
        If rt = Response_Types.Accepted Then
            'verify created
            If Swoop.get_Users(Selected_Account).Contains(UID) Then
                MessageBox.Show("Created Verified")
            Else
                MessageBox.Show("Created but failed Verification")
            End If

        Else
            MessageBox.Show("Failed")
        End If
    End Sub

    Private Sub ButtAssignVehicle_Click(sender As Object, e As EventArgs) Handles buttAssignVehicle.Click
        Dim UID As String = txtVeh_DriverID.Text.Trim
        Swoop.assign_Vehicle(Selected_Account, UID, txtVehName.Text.Trim)
    End Sub

    Private Sub ButtRemoveVehicle_Click(sender As Object, e As EventArgs) Handles buttRemoveVehicle.Click
        Dim UID As String = txtVeh_DriverID.Text.Trim
        Swoop.remove_Vehicle(Selected_Account, UID)
    End Sub

    Private Sub ButtSendPing_Click(sender As Object, e As EventArgs) Handles buttSendPing.Click
        ' The button acts as a toggle: an empty vehicle ID stops the pings, and otherwise they
        ' repeat every 30000 ms (30 seconds).
        If String.IsNullOrEmpty(txtVehicleID.Text.Trim) Then
            Timer1.Stop()
        Else
            Timer1.Interval = 30000
            Timer1.Start()
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Randomize()
        Dim UID As String = txtVeh_DriverID.Text.Trim
        ' Rnd returns a value in [0, 1), so each coordinate moves up by less than 0.0001 degrees,
        ' for example a latitude between 30.150296 and 30.150396.
        Swoop.send_GPS_Ping(txtVehicleID.Text.Trim, Selected_Account, vehicleLat + Rnd() * 0.0001, vehicleLon + Rnd() * 0.0001, UID)
    End Sub

    Private Sub ButtGetUsers_Click(sender As Object, e As EventArgs) Handles buttGetUsers.Click
        Dim response As String = Swoop.get_Users(Selected_Account)
        Clipboard.SetText(response)
        MessageBox.Show(response, "Clipboarded")
    End Sub

    Private Sub ButtGetVeh_Click(sender As Object, e As EventArgs) Handles buttGetVeh.Click
        Clipboard.SetText(Swoop.get_Vehicles_RAW(Selected_Account))
    End Sub

    Private Sub buttTest_Click(sender As Object, e As EventArgs) Handles buttTest.Click
        ' Setup runs first, then is_Server is cleared before the test runs, so the test runs with
        ' the core not set as server.
        Server.Setup()
        Core.is_Server = False
        Server.Test_Test()
    End Sub
End Class
