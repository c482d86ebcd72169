' Fills the lvAreas list view with sub areas from Sub_Area_Mgr that pass the call screen's filter
' controls, and selects a sub area by name. Refresh__SubAreas reads the combo boxes and text boxes
' into flags. It then picks either the full area list or the one built for Filter_Group, and
' passes each match to Refresh__SubAreas_Insert, which builds a six-column row and uses the
' state-name lookup for its state column. Location_Locked and Selected_Location can narrow the
' list to one location. The two Select_Sub_Area functions search the full area list by trimmed,
' case-insensitive name and set Selected_Sub_Area; the master-account variant also sets
' Selected_Location.
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source name passed to the logger with errors raised in this file.
    ''' </summary>
    Private Const FILE_TAG As String = "frm CallScreen New"

    ''' <summary>
    ''' When True and a location is selected, Refresh__SubAreas lists only the areas of that
    ''' location.
    ''' </summary>
    Public Location_Locked As Boolean
    ''' <summary>
    ''' Account group whose area list Refresh__SubAreas searches; Guid.Empty means the full area
    ''' list is searched instead.
    ''' </summary>
    Dim Filter_Group As Guid


    ''' <summary>
    ''' Rebuilds lvAreas from scratch on each call. A combo still showing its placeholder text ("Sub
    ''' Areas", "State", "Location"), or an empty prefix box, means that filter is off.
    ''' </summary>
    Private Sub Refresh__SubAreas()

        Dim Load_State As Boolean = False
        Dim Load_Loc As Boolean = False
        Dim Load_Area As Boolean = False
        Dim Load_Prefix As Boolean = False
        Dim State_Name As String = ""

        ' determine what filters we need to include
        Try

            If cmbFilter_SubArea.Text <> "Sub Areas" Then
                Load_Area = True
            End If

            If cmbFilter_State.Text <> "State" Then
                Load_State = True
                ' Keeps the text before the first space, uppercased, to compare with each area's
                ' state initial; "TX Texas" gives "TX". Text with no space makes Substring throw,
                ' so the catch below logs it and the location and prefix flags stay False.
                State_Name = cmbFilter_State.Text.Substring(0, cmbFilter_State.Text.IndexOf(" ")).ToUpper
            End If

            If cmbFilter_Location.Text <> "Location" Then
                Load_Loc = True
            End If

            If txtPrefix.Text <> "" Then
                Load_Prefix = True
            End If

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Refresh__SubAreas: Filters", FILE_TAG, True)
        End Try

        ' if no filters entered don't do a search
        If String.IsNullOrEmpty(txtArea.Text) Then
            ' With an empty name box, more than ten locations and no other filter, the list is
            ' left empty rather than filled with every area. With ten or fewer locations the
            ' search runs and lists them all, up to the 100-row cap.
            If IDSS.Location.Locations.Loc_List().Count > 10 Then
                If Load_State = False Then
                    If Load_Loc = False Then
                        If Load_Area = False Then
                            If Load_Prefix = False Then
                                lvAreas.Items.Clear()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Column 3 holds the state text built by Refresh__SubAreas_Insert.
        lvAreas.Columns.Item(3).TextAlign = HorizontalAlignment.Left
        Try
            ' An empty name box gives an empty filter, which IndexOf finds at position 0 in every
            ' name, so it matches all areas.
            Dim nameFilter As String = txtArea.Text.ToUpper
            ' BeginUpdate stops repainting while rows are added; the normal path and the catch
            ' both call EndUpdate, so the list is not left frozen after an error.
            lvAreas.BeginUpdate()
            lvAreas.Items.Clear()
            Dim Count As Integer = 0

            If Filter_Group = Guid.Empty Then
                ' search from full list
                For Each y In Sub_Areas.Sub_Area_Mgr.SubArea_List
                    ' An area is listed only when every nested check passes: a non-empty name, a
                    ' set location, the chosen full location name, the typed name text, the locked
                    ' location, the first letter chosen in the sub area combo, the state initial
                    ' and the prefix.
                    If y.Area_Name <> "" Then
                        If y.Location_Set = True Then
                            If Load_Loc = False OrElse y.Location.Loc_Name__Full = cmbFilter_Location.Text Then
                                If y.Area_Name.ToUpper.IndexOf(nameFilter) <> -1 Then
                                    If Location_Locked = False OrElse IsNothing(Selected_Location) OrElse y.Loc_ID = Selected_Location.Loc_ID Then
                                        If Load_Area = False OrElse y.Area_Name(0) = cmbFilter_SubArea.Text Then
                                            If Load_State = False OrElse y.State_Initial.ToUpper() = State_Name Then
                                                ' The prefix test looks for
                                                ' Screen_Detail.SubArea_Filter in the location's
                                                ' area codes; txtPrefix.Text only decides whether
                                                ' the test runs.
                                                If Load_Prefix = False OrElse y.Location.Area_Codes.IndexOf(Screen_Detail.SubArea_Filter) <> -1 Then
                                                    Count += 1
                                                    Refresh__SubAreas_Insert(y)
                                                    ' Stops at 100 rows unless a state or location
                                                    ' filter is on, in which case every match is listed.
                                                    If Count = 100 And Load_State = False And load_loc = False Then Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            Else
                ' search from account list
                For Each y In Sub_Areas.Sub_Area_Mgr.Build_List__from_Account_Group(Filter_Group)
                    ' Same checks and the same 100-row cap as the full-list loop, applied to the
                    ' areas Build_List__from_Account_Group returns for Filter_Group.
                    If y.Area_Name <> "" Then
                        If y.Location_Set = True Then
                            If Load_Loc = False OrElse y.Location.Loc_Name__Full = cmbFilter_Location.Text Then
                                If y.Area_Name.ToUpper.IndexOf(nameFilter) <> -1 Then
                                    If Location_Locked = False OrElse IsNothing(Selected_Location) OrElse y.Loc_ID = Selected_Location.Loc_ID Then
                                        If Load_Area = False OrElse y.Area_Name(0) = cmbFilter_SubArea.Text Then
                                            If Load_State = False OrElse y.State_Initial.ToUpper() = State_Name Then
                                                If Load_Prefix = False OrElse y.Location.Area_Codes.IndexOf(Screen_Detail.SubArea_Filter) <> -1 Then
                                                    Count += 1
                                                    Refresh__SubAreas_Insert(y)
                                                    If Count = 100 And Load_State = False And load_loc = False Then Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If

            lvAreas.EndUpdate()

        Catch ex As Exception
            lvAreas.EndUpdate()
            ' Rows added before the error stay in the list.
            Local_Report_Error(ex, "Call Screen", "Refresh Sub Areas at ?", False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row: area name, short location name, cover type text, state name with its ID in
    ''' brackets, an empty column, then the UID.
    ''' </summary>
    Private Sub Refresh__SubAreas_Insert(a As IDSS.Sub_Areas.Area__Detail)
        Dim x As New ListViewItem(a.Area_Name)
        x.SubItems.Add(a.Location.Loc_Name__Short)
        ' A CoverType value outside the enum shows a blank cover column, the same as None.
        Select Case a.CoverType
            Case Structures.ProgramType.None : x.SubItems.Add("")
            Case Structures.ProgramType.D : x.SubItems.Add("Daytime Only")
            Case Structures.ProgramType.N : x.SubItems.Add("Nighttime Only")
            Case Structures.ProgramType.X : x.SubItems.Add("Do Not Cover")
            Case Structures.ProgramType.A : x.SubItems.Add("Ask If Able")
            Case Structures.ProgramType.C : x.SubItems.Add("No Roadclub/Cash Only")
            Case Else : x.SubItems.Add("")
        End Select
        ' For an ID of "TX" this reads "TEXAS  ( TX )"; an ID not in the lookup gives an empty
        ' name, so only the bracketed ID shows.
        x.SubItems.Add(Refresh__SubAreas_Insert_StateName(Refresh__SubAreas_Insert_StateID(a)) & "  ( " & Refresh__SubAreas_Insert_StateID(a) & " )")
        x.SubItems.Add("")
        x.SubItems.Add(a.UID)
        ' Areas flagged Dup are drawn with a red background.
        If a.Dup Then x.BackColor = Color.Red

        lvAreas.Items.Add(x)
    End Sub

    ''' <summary>
    ''' Maps a two-letter code to a display name: US states and territories in capitals, Canadian
    ''' provinces and territories in mixed case, and an empty string for any other code.
    ''' </summary>
    Private Function Refresh__SubAreas_Insert_StateName(s As String) As String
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

            Case "ON" : Return "Ontario"
            Case "AB" : Return "Alberta"
            Case "BC" : Return "British Columbia"
            Case "MB" : Return "Manitoba"
            Case "NB" : Return "New Brunswick"
            Case "NL" : Return "Newfoundland and Labrador"
            Case "NS" : Return "Nova Scotia"
            Case "NT" : Return "Northwest Territories"
            Case "NU" : Return "Nunavut"
            Case "QC" : Return "Quebec"
            Case "SK" : Return "Saskatchewan"
            Case "YT" : Return "Yukon"
            Case Else : Return ""
        End Select
    End Function


    ''' <summary>
    ''' Area__Detail.CoverType as the area list shows it: 0 all day, 1 daytime only, 2 nighttime
    ''' only, 3 do not cover, 4 ask if able, 5 no road club / cash only.
    ''' </summary>
    Private NotInheritable Class Structures
        Public Enum ProgramType As Byte
            None = 0
            D = 1
            N = 2
            X = 3
            A = 4
            C = 5
        End Enum
    End Class

    ''' <summary>
    ''' Selects the area of the selected location with this name (case and outer spaces ignored).
    ''' False, and the selection unchanged, when there is none.
    ''' </summary>
    Private Function Select_Sub_Area__From_Loc__By_Title(ByVal sTitle As String) As Boolean
        If IsNothing(Selected_Location) Or String.IsNullOrEmpty(sTitle) Then Return False
        For Each SA In IDSS.Sub_Areas.Sub_Area_Mgr.SubArea_List
            ' Only areas of the selected location are checked, and the first name match in list
            ' order wins, so a later area with the same name is never selected.
            If SA.Loc_ID = Selected_Location.Loc_ID AndAlso String.Equals(SA.Area_Name.Trim, sTitle.Trim, StringComparison.OrdinalIgnoreCase) Then
                Selected_Sub_Area = SA
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Selects the area with this name in any location of the master account, and its location.
    ''' </summary>
    Private Function Select_Sub_Area__From_MA_ID__By_Title(ByVal MA_ID As Long, ByVal sTitle As String) As Boolean
        If String.IsNullOrEmpty(sTitle) Then Return False
        For Each SA In IDSS.Sub_Areas.Sub_Area_Mgr.SubArea_List
            ' The name is tested first, so the master account lookup runs only for areas whose
            ' name matches.
            If String.Equals(SA.Area_Name.Trim, sTitle.Trim, StringComparison.OrdinalIgnoreCase) AndAlso
                    IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(SA.Loc_ID) = MA_ID Then
                Dim L = PRIRELOR.Location.Locations.Get_Location(SA.Loc_ID)
                ' An area whose location cannot be found is skipped, and the search goes on to the
                ' next name match.
                If IsNothing(L) Then Continue For
                ' The location is set before the area, so on return both refer to the same
                ' location.
                Selected_Location = L
                Selected_Sub_Area = SA
                Return True
            End If
        Next
        ' With no match, Selected_Location and Selected_Sub_Area keep their previous values.
        Return False
    End Function
End Class
