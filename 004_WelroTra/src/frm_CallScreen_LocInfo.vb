''' <summary>
''' Lets the user pick a location type in cmbVehLoc, shows the matching detail panel, and on Accept
''' turns that panel's boxes into a business name in sBusiness and one comma-separated description
''' in Saved_Info. Load gives every panel the same size and position, so the selection handler only
''' has to toggle Visible. That handler also seeds the chosen panel's name box from sBusiness and
''' txtExtra from sExtraInfo. Shown then moves focus to the first box still worth filling. Accept
''' and Cancel set Accepted and DialogResult, and the results are read back through the public
''' fields.
''' </summary>
Public Class frm_CallScreen_LocInfo
    Public sBusiness As String
    Public sExtraInfo As String
    Public Accepted As Boolean

    ''' <summary>
    ''' Starts as "" and is written only in the Accept handler, so after Cancel it still holds
    ''' whatever it held before.
    ''' </summary>
    Public Saved_Info As String = ""

    Private Sub cmbVehLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVehLoc.SelectedIndexChanged
        ' All eleven panels are hidden first so that only the one chosen below stays visible; they
        ' share one rectangle, so two visible panels would overlap.
        p_Gas.Visible = False
        p_Other.Visible = False
        p_Apt.Visible = False
        p_Mall.Visible = False
        p_Shopping.Visible = False
        p_PayParkingLot.Visible = False
        p_Garage.Visible = False
        p_Walmart.Visible = False
        p_house.Visible = False
        p_RoadSide.Visible = False
        p_Airport.Visible = False

        ' sBusiness and sExtraInfo change only in the Accept handler, so every selection change
        ' refills txtExtra and the new panel's name box from their values, replacing anything
        ' typed there before switching.
        txtExtra.Text = sExtraInfo

        Select Case cmbVehLoc.Text
            Case "Gas Pump"
                gas_txtName.Text = sBusiness
                p_Gas.Visible = True
            Case "Residential"
                res_txtSub.Text = sBusiness
                p_house.Visible = True
            Case "Trailer"
                ' Trailer, like any text not listed, shows p_Other; the Accept handler reads
                ' o_txtLocation for these through its Case Else.
                p_Other.Visible = True
            Case "Apartment"
                apt_txtName.Text = sBusiness
                p_Apt.Visible = True
            Case "Mall"
                mall_txtName.Text = sBusiness
                p_Mall.Visible = True
            Case "Shopping Center"
                shopping_txtName.Text = sBusiness
                p_Shopping.Visible = True
            Case "Parking Lot"
                p_txtName.Text = sBusiness
                p_PayParkingLot.Visible = True
            Case "Garage"
                g_txtName.Text = sBusiness
                p_Garage.Visible = True
            Case "Walmart"
                wal_txtBus.Text = sBusiness
                p_Walmart.Visible = True
            Case "Roadside"
                rs_txtBus.Text = sBusiness
                ' When no business name was passed in, the Roadside name box falls back to the
                ' literal "Roadside", which Accept then returns as sBusiness unless the user edits
                ' it.
                If rs_txtBus.Text = "" Then
                    rs_txtBus.Text = "Roadside"
                End If
                p_RoadSide.Visible = True
            Case "Airport"
                air_txtBus.Text = sBusiness
                p_Airport.Visible = True
            Case Else
                p_Other.Visible = True
        End Select

    End Sub

    Private Sub frm_CallScreen_LocInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Every panel gets the same 345x114 rectangle at (3, 42), so whichever one is visible
        ' fills the same area of the form.
        Me.Size = New Size(359, 336)
        Me.Icon = My.Resources.icon_pal
        p_Other.Size = New Size(345, 114)
        p_Other.Location = New Point(3, 42)
        p_Garage.Size = New Size(345, 114)
        p_Garage.Location = New Point(3, 42)
        p_PayParkingLot.Size = New Size(345, 114)
        p_PayParkingLot.Location = New Point(3, 42)
        p_Gas.Size = New Size(345, 114)
        p_Gas.Location = New Point(3, 42)
        p_Shopping.Size = New Size(345, 114)
        p_Shopping.Location = New Point(3, 42)
        p_Mall.Size = New Size(345, 114)
        p_Mall.Location = New Point(3, 42)
        p_Apt.Size = New Size(345, 114)
        p_Apt.Location = New Point(3, 42)
        p_Walmart.Size = New Size(345, 114)
        p_Walmart.Location = New Point(3, 42)
        p_house.Size = New Size(345, 114)
        p_house.Location = New Point(3, 42)
        p_RoadSide.Size = New Size(345, 114)
        p_RoadSide.Location = New Point(3, 42)
        p_Airport.Size = New Size(345, 114)
        p_Airport.Location = New Point(3, 42)
    End Sub
    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        ' Every branch below trims what it reads, but Case Else leaves sBusiness as it was passed
        ' in.
        sExtraInfo = txtExtra.Text.Trim
        Select Case cmbVehLoc.Text
            Case "Gas Pump"
                sBusiness = gas_txtName.Text.Trim
                ' A pump box holding "3" gives "Pump 3". An empty pump box leaves Saved_Info as
                ' "", which the fallback further down turns into "Gas Pump".
                Saved_Info = IIf(gas_txtPump.Text <> "", "Pump " & gas_txtPump.Text.Trim, "")
            Case "Apartment"
                sBusiness = apt_txtName.Text.Trim
                Saved_Info = ""
                ' Each sequence works the same way: the first part has no separator and later
                ' parts start with ", ". With the Apt# box empty and Bld# "2", the result is ",
                ' Bld#: 2". Trim only strips whitespace, so that leading comma is removed by the
                ' check after the Select.
                Saved_Info &= IIf(apt_txtApt.Text <> "", "Apt#: " & apt_txtApt.Text.Trim, "")
                Saved_Info &= IIf(apt_txtBld.Text <> "", ", Bld#: " & apt_txtBld.Text.Trim, "")
                Saved_Info &= IIf(apt_txtGate.Text <> "", ", Gate Code: " & apt_txtGate.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Mall"
                sBusiness = mall_txtName.Text.Trim
                Saved_Info = ""
                ' The only Mall part carries the ", " prefix, so a filled result always begins ",
                ' Infront of: ". For "Door 4" it becomes "Infront of: Door 4" once the leading
                ' separator is stripped.
                Saved_Info &= IIf(mall_txtEntrence.Text <> "", ", Infront of: " & mall_txtEntrence.Text.Trim(), "")

            Case "Shopping Center"
                sBusiness = shopping_txtName.Text.Trim
                Saved_Info = IIf(shopping_txtRow.Text <> "", "Row: " & shopping_txtRow.Text.Trim, "")
                Saved_Info &= IIf(shopping_txtInfront.Text <> "", ", Infront of: " & shopping_txtInfront.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Parking Lot"
                sBusiness = p_txtName.Text.Trim
                Saved_Info = ""
                ' Parked Near "", Section "B", Row "4" gives ", Section: B, Row: 4", which ends as
                ' "Section: B, Row: 4".
                Saved_Info &= IIf(p_txtParkedNear.Text <> "", "Parked Near: " & p_txtParkedNear.Text.Trim, "")
                Saved_Info &= IIf(p_txtSection.Text <> "", ", Section: " & p_txtSection.Text.Trim, "")
                Saved_Info &= IIf(p_txtRow.Text <> "", ", Row: " & p_txtRow.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Garage"
                sBusiness = g_txtName.Text.Trim
                Saved_Info = ""
                Saved_Info &= IIf(g_txtFloor.Text <> "", "Floor/Lvl: " & g_txtFloor.Text.Trim, "")
                Saved_Info &= IIf(g_txtSection.Text <> "", ", Section: " & g_txtSection.Text.Trim, "")
                Saved_Info &= IIf(g_txtRow.Text <> "", ", Row: " & g_txtRow.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Walmart"
                sBusiness = wal_txtBus.Text.Trim
                Saved_Info = ""
                Saved_Info &= IIf(wal_cmbNear.Text <> "", "Near: " & wal_cmbNear.Text.Trim, "")
                Saved_Info &= IIf(wal_txtRow.Text <> "", ", Row: " & wal_txtRow.Text.Trim, "")
                Saved_Info &= IIf(wal_txtLot.Text <> "", ", Located: " & wal_txtLot.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Residential"
                sBusiness = res_txtSub.Text.Trim
                Saved_Info = ""
                Saved_Info &= IIf(res_cmbLocation.Text <> "", "Loc: " & res_cmbLocation.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Roadside"
                sBusiness = rs_txtBus.Text.Trim
                Saved_Info = ""
                ' The direction box, and the airport garage box below, are tested after Trim. The
                ' other tests compare the raw Text, so a box holding only spaces still adds its
                ' label.
                Saved_Info &= IIf(rs_cmbDirection.Text.Trim <> "", "Dir: " & rs_cmbDirection.Text.Trim, "")
                Saved_Info &= IIf(rs_cmbShoulder.Text <> "", ", Shoulder: " & rs_cmbShoulder.Text.Trim, "")
                Saved_Info &= IIf(rs_txtJustPasted.Text <> "", ", Just Past: " & rs_txtJustPasted.Text.Trim, "")
                Saved_Info &= IIf(rs_txtApproaching.Text <> "", ", Approaching: " & rs_txtApproaching.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case "Airport"
                sBusiness = air_txtBus.Text.Trim
                Saved_Info = ""
                Saved_Info &= IIf(air_cmbGarage.Text.Trim <> "", "Loc: " & air_cmbGarage.Text.Trim, "")
                Saved_Info &= IIf(air_cmbTermial.Text <> "", ", Near Terminal: " & air_cmbTermial.Text.Trim, "")
                Saved_Info &= IIf(air_txtFloor.Text <> "", ", Floor: " & air_txtFloor.Text.Trim, "")
                Saved_Info &= IIf(air_txtSection.Text <> "", ", Section: " & air_txtSection.Text.Trim, "")
                Saved_Info &= IIf(air_txtRow.Text <> "", ", Row: " & air_txtRow.Text.Trim, "")
                Saved_Info = Saved_Info.Trim
            Case Else
                ' Trailer and any unlisted type use the free-text o_txtLocation box as the whole
                ' description.
                Saved_Info = o_txtLocation.Text.Trim
        End Select

        ' When nothing was entered, the description falls back to the type name itself, such as
        ' "Garage".
        If Saved_Info = "" Then Saved_Info = cmbVehLoc.Text

        ' The length guard keeps Substring(0, 2) in range. Only the first two characters are
        ' checked, so just one leading separator is removed.
        If Saved_Info.Length > 2 Then
            If Saved_Info.Substring(0, 2) = ", " Then Saved_Info = Saved_Info.Remove(0, 2)
        End If

        ' Accepted is set before DialogResult, because setting DialogResult ends ShowDialog.
        Accepted = True
        ' DialogResult ends ShowDialog with the form hidden, not disposed, so the caller can still read
        ' Accepted, sBusiness, sExtraInfo and Saved_Info. A reused instance also keeps its field values.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        ' Cancel writes none of sBusiness, sExtraInfo or Saved_Info, so they keep the values they
        ' held before the form was shown.
        Accepted = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frm_CallScreen_LocInfo_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Focus is set in Shown rather than Load because controls take focus only once the form is
        ' visible. Most cases focus the name box when it is empty, and otherwise the first detail
        ' box.
        Select Case cmbVehLoc.Text
            Case "Gas Pump"
                If gas_txtName.Text = "" Then
                    gas_txtName.Focus()
                Else
                    gas_txtPump.Focus()
                End If
            ' House and Trailer both focus o_txtLocation, the same box the Accept handler reads in
            ' its Case Else.
            Case "House"
                o_txtLocation.Focus()
            Case "Trailer"
                o_txtLocation.Focus()
            Case "Apartment"
                If apt_txtName.Text = "" Then
                    apt_txtName.Focus()
                Else
                    apt_txtApt.Focus()
                End If
            Case "Mall"
                If mall_txtName.Text = "" Then
                    mall_txtName.Focus()
                Else
                    mall_txtEntrence.Focus()
                End If
            Case "Shopping Center"
                If shopping_txtName.Text = "" Then
                    shopping_txtName.Focus()
                Else
                    shopping_txtInfront.Focus()
                End If
            Case "Parking Lot"
                If p_txtName.Text = "" Then
                    p_txtName.Focus()
                Else
                    p_txtParkedNear.Focus()
                End If
            Case "Garage"
                ' Garage and Roadside always start on their first detail box, whether or not the
                ' name box is filled.
                g_txtFloor.Focus()
            Case "Walmart"
                If wal_txtBus.Text = "" Then
                    wal_txtBus.Focus()
                Else
                    wal_cmbNear.Focus()
                End If
            Case "Residential"
                If res_txtSub.Text = "" Then
                    res_txtSub.Focus()
                Else
                    res_cmbLocation.Focus()
                End If
            Case "Roadside"
                rs_cmbDirection.Focus()
            Case "Airport"
                If air_txtBus.Text = "" Then
                    air_txtBus.Focus()
                Else
                    air_cmbGarage.Focus()
                End If
            Case Else
                o_txtLocation.Focus()
        End Select


    End Sub
End Class
