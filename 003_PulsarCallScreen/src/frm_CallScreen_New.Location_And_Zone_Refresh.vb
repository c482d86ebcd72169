' Refreshes the call-entry form's location-dependent controls from shared data, using the form's
' Selected_Location and Selected_Area indexes into Locs and the account table in Acc. The location
' refresh rebuilds the payment icons, a shuffled referral list, the account and account-prompt
' lists and the discount list. Separate routines fill the common-location list, the vehicle model
' list, the important-info text, zone visibility and a zone list parsed from the location's
' Mapped_Zones string. Login name, job title and dispatch center checks switch some of these
' displays off or replace them. The routines that read Selected_Location or Selected_Area expect
' those indexes to be valid before they are called.
Option Explicit On
Imports Pulsar_Call_Screen.Accnts
Imports Pulsar_Call_Screen.data_mods
Imports Pulsar_Call_Screen.EH
Imports Pulsar_Call_Screen.IDSS
Imports Pulsar_Call_Screen.Loc
Imports Pulsar_Call_Screen.Per
Imports System.Data.SqlClient

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form



#Region "Refresh"
    ''' <summary>
    ''' Maps a two-letter postal code to its upper-case full name, territories included; any code
    ''' not listed returns an empty string, so callers can test the result for emptiness.
    ''' </summary>
    Private Function Refresh__SubAreas_Insert_StateName(ByVal s As String) As String
        Select Case s
            Case "AL" : Return "ALABAMA"
            Case "AK" : Return "ALASKA"
            Case "AS" : Return "AMERICAN SAMOA"
            Case "AZ" : Return "ARIZONA "
            Case "AR" : Return "ARKANSAS"
            Case "CA" : Return "CALIFORNIA "
            Case "CO" : Return "COLORADO "
            Case "CT" : Return "CONNECTICUT"
            Case "DE" : Return "DELAWARE"
            Case "DC" : Return "DISTRICT OF COLUMBIA"
            Case "FM" : Return "FEDERATED STATES OF MICRONESIA"
            Case "FL" : Return "FLORIDA"
            Case "GA" : Return "GEORGIA"
            Case "GU" : Return "GUAM "
            Case "HI" : Return "HAWAII"
            Case "ID" : Return "IDAHO"
            Case "IL" : Return "ILLINOIS"
            Case "IN" : Return "INDIANA"
            Case "IA" : Return "IOWA"
            Case "KS" : Return "KANSAS"
            Case "KY" : Return "KENTUCKY"
            Case "LA" : Return "LOUISIANA"
            Case "ME" : Return "MAINE"
            Case "MH" : Return "MARSHALL ISLANDS"
            Case "MD" : Return "MARYLAND"
            Case "MA" : Return "MASSACHUSETTS"
            Case "MI" : Return "MICHIGAN"
            Case "MN" : Return "MINNESOTA"
            Case "MS" : Return "MISSISSIPPI"
            Case "MO" : Return "MISSOURI"
            Case "MT" : Return "MONTANA"
            Case "NE" : Return "NEBRASKA"
            Case "NV" : Return "NEVADA"
            Case "NH" : Return "NEW HAMPSHIRE"
            Case "NJ" : Return "NEW JERSEY"
            Case "NM" : Return "NEW MEXICO"
            Case "NY" : Return "NEW YORK"
            Case "NC" : Return "NORTH CAROLINA"
            Case "ND" : Return "NORTH DAKOTA"
            Case "MP" : Return "NORTHERN MARIANA ISLANDS"
            Case "OH" : Return "OHIO"
            Case "OK" : Return "OKLAHOMA"
            Case "OR" : Return "OREGON"
            Case "PW" : Return "PALAU"
            Case "PA" : Return "PENNSYLVANIA"
            Case "PR" : Return "PUERTO RICO"
            Case "RI" : Return "RHODE ISLAND"
            Case "SC" : Return "SOUTH CAROLINA"
            Case "SD" : Return "SOUTH DAKOTA"
            Case "TN" : Return "TENNESSEE"
            Case "TX" : Return "TEXAS"
            Case "UT" : Return "UTAH"
            Case "VT" : Return "VERMONT"
            Case "VI" : Return "VIRGIN ISLANDS"
            Case "VA" : Return "VIRGINIA "
            Case "WA" : Return "WASHINGTON"
            Case "WV" : Return "WEST VIRGINIA"
            Case "WI" : Return "WISCONSIN"
            Case "WY" : Return "WYOMING"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns a state code for area i. A fixed set of area names, compared after upper-casing,
    ''' returns a lower-case code whatever the area's own data says. Otherwise the area's
    ''' State_Initial is used, and when that is empty the parent location found through
    ''' Location_Pointer supplies it. Both fallbacks are upper-cased: an area "Cheyenne" gives "wy",
    ''' while an unlisted area with State_Initial "tx" gives "TX".
    ''' </summary>
    Private Function Refresh__SubAreas_Insert_StateID(ByVal i As Integer) As String
        With Locs.Area(i)
            Select Case .Area_Name.ToUpper
                Case "ARCHER" : Return "wy"
                Case "ATHOL" : Return "wy"
                Case "CHEYENNE" : Return "wy"
                Case "FORT SANDERS" : Return "wy"
                Case "GLEASON" : Return "wy"
                Case "GRANITE" : Return "wy"
                Case "LARAMIE" : Return "wy"
                Case "OTTO" : Return "wy"
                Case "SPEER" : Return "wy"
                Case "VEDAUWOO GLEN" : Return "wy"
                Case "WEST LAVAUEIE" : Return "wy"
                Case "LARAMIE" : Return "wy"
                Case "LARAMIE AIRPORT" : Return "wy"

                Case "SOUTH HAVEN" : Return "ms"
                Case "HORN LAKE" : Return "ms"
                Case "OLIVE BRANCH" : Return "ms"
                Case "HERNANDO" : Return "ms"

                Case "ARKOMA" : Return "ok"
                Case "GANS" : Return "ok"
                Case "POCOLA" : Return "ok"
                Case "SPIRO" : Return "ok"
                Case "MOFFETT" : Return "ok"
                Case "MULDROW" : Return "ok"
                Case "ROCK ISLAND" : Return "ok"

                Case "REHOBOTH" : Return "ma"
                Case "SEEKONK" : Return "ma"
                Case "ATTLEBORO" : Return "ma"

            End Select

            Select Case .State_Initial
                ' Concatenating with an empty string turns a Nothing State_Initial into "", so
                ' ToUpper does not fail on the location fallback.
                Case "" : Return (Locs.Location(Locs.Area(i).Location_Pointer).State_Initial & "").ToUpper
                Case Else : Return Locs.Area(i).State_Initial.ToUpper
            End Select
        End With
    End Function
    ''' <summary>
    ''' Lists general-business accounts for the common-location picker. An account is shown when its
    ''' Location text equals the selected location's name, or when no location is selected (index
    ''' 0), and its Business contains the txtBusiness text in any letter case. An empty search box
    ''' matches every business, because IndexOf of an empty string returns 0. Index 0 of
    ''' Acc.Accounts is skipped here.
    ''' </summary>
    Private Sub Refresh__CommonLocation()
        lvCommonLocList.Items.Clear()
        With Acc

            For i = 1 To Acc.GetUpperBound
                With .Accounts(i)
                    If (.Location = Locs.Location(Selected_Location).Loc_Name Or Selected_Location = 0) AndAlso
                        (.Business.ToUpper.IndexOf(txtBusiness.Text.ToUpper) > -1 And .Account_Type = Account_Types.General_Bus) Then
                        Refresh__CommonLocation_Insert(Acc.Accounts(i), i)
                    End If
                End With
            Next
        End With

    End Sub
    ''' <summary>
    ''' Adds one row with business, address and location, plus the account's index in Acc.Accounts
    ''' as the last column, so a chosen row can be traced back to its account entry.
    ''' </summary>
    Private Sub Refresh__CommonLocation_Insert(ByRef acc As strucAccounts, ByVal iID As Integer)
        With acc
            Dim newR As New ListViewItem(.Business)
            newR.SubItems.Add(.Address)
            newR.SubItems.Add(.Location)
            newR.SubItems.Add(iID)
            lvCommonLocList.Items.Add(newR)

        End With
    End Sub
    ''' <summary>
    ''' Refills the model combo for the chosen make and year. When General_Models_Listed is True the
    ''' Models and Makes collections of MM are used; otherwise the LSModels and LSMakes ones are
    ''' used. A year of zero disables the year filter, and a positive year keeps only models whose
    ''' Years contain it.
    ''' </summary>
    Private Sub Refresh__Models()
        Dim Year As Integer = sInt(txtCarYear.Text.Trim)
        If General_Models_Listed = True Then

            ' With no specific make chosen, every named model is listed with its make appended, so
            ' a model X of make Y shows as "X    --Y".
            If cmbMake.Text = "*ALL*" Or cmbMake.Text = "" Then
                cmbModel.Items.Clear()
                For Each M As VModel In MM.Models
                    With M
                        If .Name = "" Then Continue For
                        If Year > 0 AndAlso Not .Years.Contains(Year) Then Continue For
                        cmbModel.Items.Add(M.Name & "    --" & M.Make.Name)
                    End With
                Next
            Else
                ' The list is cleared only when a make with exactly the combo's text is found, so
                ' make text matching no make leaves the previous entries in place.
                For Each V As VMake In MM.Makes
                    With V
                        If cmbMake.Text <> .Name Then Continue For
                        cmbModel.Items.Clear()
                        For Each M As VModel In MM.Models
                            With M
                                If .Name = "" Then Continue For
                                ' This is evaluated as (.VMake_ID = V.MyID) = True, so only models
                                ' of the matched make are added, without the make suffix.
                                If .VMake_ID = V.MyID = True Then
                                    If Year > 0 AndAlso Not .Years.Contains(Year) Then Continue For
                                    cmbModel.Items.Add(M.Name)
                                End If
                            End With
                        Next
                    End With
                Next
            End If
        Else
            ' Same listing as the branch above, but drawn from the LS collections.
            If cmbMake.Text = "*ALL*" Or cmbMake.Text = "" Then
                cmbModel.Items.Clear()
                For Each M As VModel In MM.LSModels
                    With M
                        If .Name = "" Then Continue For
                        If Year > 0 AndAlso Not .Years.Contains(Year) Then Continue For
                        cmbModel.Items.Add(M.Name & "    --" & M.Make.Name)
                    End With
                Next
            Else
                For Each V As VMake In MM.LSMakes
                    With V
                        If cmbMake.Text <> .Name Then Continue For
                        cmbModel.Items.Clear()
                        For Each M As VModel In MM.LSModels
                            With M
                                If .Name = "" Then Continue For
                                If .VMake_ID = V.MyID = True Then
                                    If Year > 0 AndAlso Not .Years.Contains(Year) Then Continue For
                                    cmbModel.Items.Add(M.Name)
                                End If
                            End With
                        Next
                    End With
                Next
            End If
        End If


    End Sub
    ''' <summary>
    ''' For one named dispatch center, and for administrators, the box shows a fixed message.
    ''' Everyone else sees the location's Loc_Info, then a blank line, then the selected area's
    ''' message, if any, prefixed with an asterisk.
    ''' </summary>
    Private Sub Refresh__ImportantInfo()
        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Or My_Settings.MeMe.JobTitle = Per.mod_Per.Job_Titles.Administrator Then
            txtImportantInfo.Text = "Keep up the good work!"
        Else
            With Locs.Location(Selected_Location)
                txtImportantInfo.Text = .Loc_Info & vbNewLine & vbNewLine
                With Locs.Area(Selected_Area)
                    If .Message <> "" Then txtImportantInfo.Text &= "*" & Locs.Area(Selected_Area).Message & vbNewLine & vbNewLine

                End With
            End With
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds everything that depends on the selected location: payment icons, referrals,
    ''' accounts, the account prompt and discounts.
    ''' </summary>
    Private Sub Refresh__Location()

        'REFERRAL/CREDIT////////////////////////////////////////////////////////////////////
        pbCash.Visible = Locs.Location(Selected_Location).AcceptCash
        pbChecks.Visible = Locs.Location(Selected_Location).AcceptChecks
        pbCredit.Visible = Locs.Location(Selected_Location).AcceptCredit

        Dim x As Byte, i As Integer, RefRan() As Boolean
        Dim PrevRef As String
        PrevRef = cmbRef.Text

        cmbRef.Items.Clear()
        ' RefRan marks which of the 15 referral slots have already been drawn; element 0 is
        ' unused.
        ReDim RefRan(15)
        Randomize()
        For i = 1 To 60
            ' Rnd returns a value in [0,1), so x is always 1 to 15; for example, Rnd = 0.5 gives
            ' Fix(7.5) + 1 = 8. Sixty draws usually, but not certainly, hit every slot, and a slot
            ' drawn twice is added only once.
            x = Fix(Rnd() * 15) + 1
            If RefRan(x) = False Then
                RefRan(x) = True
                If Locs.Location(Selected_Location).Referrals(x) <> "" Then
                    cmbRef.Items.Add(Locs.Location(Selected_Location).Referrals(x))
                End If

            End If
        Next

        ' Slots the random pass missed are appended in their natural order, so every non-empty
        ' referral appears exactly once.
        For i = 1 To 15
            If Locs.Location(Selected_Location).Referrals(i) <> "" And RefRan(i) = False Then
                cmbRef.Items.Add(Locs.Location(Selected_Location).Referrals(i))
            End If
        Next
        ' "Could Not Ask" is always the last entry and is selected as the default on each refresh.
        cmbRef.Items.Add("Could Not Ask")
        cmbRef.Text = "Could Not Ask"
        'REFERRAL/CREDIT////////////////////////////////////////////////////////////////////


        'ACCOUNT////////////////////////////////////////////////////////////////////
        PrevRef = cmbAccount.Text
        ' Special_Account users keep their account list unchanged. For everyone else it is rebuilt
        ' with a leading blank entry, and the earlier account text is put back afterwards.
        If My_Settings.MeMe.JobTitle <> Job_Titles.Special_Account Then
            cmbAccount.Items.Clear()
            cmbAccount.Items.Add("")

            ' For a new call with no prompt answer yet and prompting enabled, a large panel is
            ' raised over the form to ask for an account, with a core-market choice first.
            If Screen_Detail.CallType = CallTypes.New_Call And cmbAccPrompt.Text = "" And My_Settings.Prompt_Account Then
                cmbAccPrompt.Items.Clear()

                cmbAccPrompt.Items.Add("*Core Market*")
                pAccountPrompt.Size = New Size(1027, 670)
                pAccountPrompt.BringToFront()
                pAccountPrompt.Visible = True
            End If

            For i = 0 To Acc.GetUpperBound
                ' An account belongs to the location when the location's ID_String, converted with
                ' CSng, equals Loc_ID; a non-numeric ID_String makes CSng throw. Unlike the
                ' common-location loop, this one includes index 0. Only types ranked at or above
                ' Core in Account_Types are listed, and under the new-call condition the same
                ' names also fill the prompt list.
                If Acc.Accounts(i).Account_Name <> "" And CSng(Locs.Location(Selected_Location).ID_String) = Acc.Accounts(i).Loc_ID Then
                    If Acc.Accounts(i).Account_Type >= Account_Types.Core Then
                        cmbAccount.Items.Add(Acc.Accounts(i).Account_Name)

                        If Screen_Detail.CallType = CallTypes.New_Call And cmbAccPrompt.Text = "" And My_Settings.Prompt_Account Then
                            cmbAccPrompt.Items.Add(Acc.Accounts(i).Account_Name)
                        End If
                    End If
                End If

            Next
            cmbAccount.Text = PrevRef
        End If


        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Then
            ' BRAVEBEX_Accounts must be set before this runs for that dispatch center, or GetUpperBound
            ' fails on Nothing. These accounts are added even for Special_Account users.
            For i = 0 To BRAVEBEX_Accounts.GetUpperBound(0)
                cmbAccount.Items.Add(BRAVEBEX_Accounts(i))
            Next
        End If

        ' A further account refresh runs only for new calls.
        If Screen_Detail.CallType = CallTypes.New_Call Then
            Refresh_Lowes()
        End If

        'ACCOUNT////////////////////////////////////////////////////////////////////


        'DISCOUNT////////////////////////////////////////////////////////////////////
        lvDiscounts.Items.Clear()
        ' Discount slots 1 to 10 are checked, and only those flagged Used are listed, by title.
        For i = 1 To 10
            If Locs.Location(Selected_Location).Discount(i).Used Then
                lvDiscounts.Items.Add(Locs.Location(Selected_Location).Discount(i).Title)
            End If
        Next
        'DISCOUNT////////////////////////////////////////////////////////////////////
    End Sub
    ''' <summary>
    ''' The four zone controls are shown only when the location requires zones and the upper-cased
    ''' login name contains none of "TOW", "KING" or "PDS"; in every other case they are hidden.
    ''' </summary>
    Private Sub Refresh__ZoneVis()
        If Locs.Location(Selected_Location).Req_Zones = True Then
            If My_Settings.MeMe.Login_Name.ToUpper.IndexOf("TOW") > -1 Or _
            My_Settings.MeMe.Login_Name.ToUpper.IndexOf("KING") > -1 Or _
            My_Settings.MeMe.Login_Name.ToUpper.IndexOf("PDS") > -1 _
             Then

                cmbZone.Visible = False
                lblZone.Visible = False

                lblRecZone.Visible = False
                lblRecZoneLabel.Visible = False

            Else
                cmbZone.Visible = True
                lblZone.Visible = True

                lblRecZone.Visible = True
                lblRecZoneLabel.Visible = True

            End If
        Else
            cmbZone.Visible = False
            lblZone.Visible = False

            lblRecZone.Visible = False
            lblRecZoneLabel.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the regular and LS board text for the popup from Live_BB for the selected location.
    ''' Slot 5 is included whenever it is not empty, with no date check. Slots 1 to 4 are included
    ''' only when the current time falls inclusively within their DateFrom to DateTO range. Any
    ''' exception is swallowed, so sRegText may end up empty or partial, and sLSText keeps the
    ''' caller's value if the failure comes before the LS board is read.
    ''' </summary>
    Private Sub Refresh__Popup_Get_LiveText(ByRef sRegText As String, ByRef sLSText As String)
        ''''GET LIVE TEXT///////////////////////////////////////////////////////////////////////////////
        Dim i As Byte
        sRegText = ""

        Try
            With Live_BB(Selected_Location)


                ' For example, slot 5 "A", slot 2 "B" in range and slot 3 "C" expired give "A",
                ' newline, "B", newline.
                If .LiveText(5) <> "" Then sRegText = .LiveText(5) & vbNewLine
                For i = 1 To 4
                    If .LiveText(i) <> "" And .DateFrom(i) <= Now And .DateTO(i) >= Now Then
                        sRegText &= .LiveText(i) & vbNewLine
                    End If
                Next
                sLSText = .LS_Board

                ' override__Expire is held in this computer's time, so it is compared with Now.
                ' The message box pops up on every call while the override is active.
                If Now < override__Expire AndAlso override__Message <> "" Then
                    sRegText = override__Message & vbNewLine & vbNewLine & sRegText
                    sLSText = override__Message & vbNewLine & vbNewLine & sLSText
                    MessageBox.Show(override__Message, "Override Message", MessageBoxButtons.OK)

                End If
            End With
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds cmbZone and Active_Zones from the location's Mapped_Zones string, and only when the
    ''' location requires zones. Nothing is done when no location is selected or the location has no
    ''' zone map. For logins containing "KING" or "PDS" the existing list is left untouched. Logins
    ''' containing "TOW" still get the list built, although Refresh__ZoneVis hides it.
    ''' </summary>
    Private Sub Refresh__ZoneLimits()

        Dim strZones As String, i As Integer

        If Selected_Location = 0 Or Locs.Location(Selected_Location).Mapped_Zones = "" Then
            Exit Sub
        End If
        If My_Settings.MeMe.Login_Name.ToUpper.IndexOf("KING") > -1 Or My_Settings.MeMe.Login_Name.ToUpper.IndexOf("PDS") > -1 Then

        ElseIf Locs.Location(Selected_Location).Req_Zones = True Then
            cmbZone.Items.Clear()
            cmbZone.Items.Add("*Select*")
            cmbZone.Items.Add("Not Zone-Able")

            i = 0
            strZones = Locs.Location(Selected_Location).Mapped_Zones
            ' The loop ends only when strZones becomes empty, and nothing but the CutIt calls
            ' changes it inside the loop.
            While strZones <> ""
                i += 1

                ' Active_Zones is filled from index 1. Resizing with Preserve at i = 1 drops any
                ' entries left from a previous location, so after the loop the array holds exactly
                ' i zones.
                ReDim Preserve Active_Zones(i)

                ' Successive CutIt calls read the fields in a fixed order, with "*" between fields
                ' and "-" between a start and an end, so these assignments must stay in this
                ' order. The order is name, no-accounts, no-core, no-locksmith, extra minutes,
                ' extra price, message, no-core range, no-locksmith range and no-pick. Flags are
                ' True only for "N", and Val yields 0 for non-numeric minutes or price.
                With Active_Zones(i)
                    .Name = CutIt(strZones, "*")
                    .NoAccounts = IIf(CutIt(strZones, "*") = "N", True, False)
                    .NoCore = IIf(CutIt(strZones, "*") = "N", True, False)
                    .NoLocksmith = IIf(CutIt(strZones, "*") = "N", True, False)
                    .Add_Mins = Val(CutIt(strZones, "*"))
                    .Add_Price = Val(CutIt(strZones, "*"))

                    .Message = CutIt(strZones, "*")
                    .NoCore_Start = CutIt(strZones, "-")
                    .NoCore_End = CutIt(strZones, "*")
                    .NoLS_Start = CutIt(strZones, "-")
                    .NoLS_End = CutIt(strZones, "*")


                    .NoPick = IIf(CutIt(strZones, "*") = "N", True, False)
                    ' Three more fields per zone are read and not stored, which keeps the next
                    ' zone's name aligned.
                    CutIt(strZones, "*")
                    CutIt(strZones, "*")
                    CutIt(strZones, "*")

                    cmbZone.Items.Add(.Name)
                End With

            End While

            ' A single zone is preselected; with several zones, "*Select*" makes the user choose.
            If i = 1 Then
                cmbZone.Text = Active_Zones(1).Name
            Else
                cmbZone.Text = "*Select*"
            End If
        End If
    End Sub
#End Region
End Class
