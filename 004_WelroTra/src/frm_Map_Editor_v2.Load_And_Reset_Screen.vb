Imports Microsoft.Maps.MapControl.WPF
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Partial Public Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    ''' <summary>
    ''' This ID is attached to this form's requests so that only its own replies are handled.
    ''' </summary>
    Private my_Page_ID As String = Misc.Get_Special_ID()

    Private Org_Map As String = ""      'Original map (used to detect if change was made

    Private Floater_Push As New Pushpin With {.Tag = Guid.NewGuid()}


    Dim Pin_Color__Default As New System.Windows.Media.SolidColorBrush(Windows.Media.Colors.Blue)
    Dim Pin_Color__Highlight As New System.Windows.Media.SolidColorBrush(Windows.Media.Colors.Yellow)      'FOr pins in VAlid polygons
    Dim Pin_Color__Selected_to_Move As New System.Windows.Media.SolidColorBrush(Windows.Media.Colors.Green)
    Dim Pin_Color__Selected_to_Delete As New System.Windows.Media.SolidColorBrush(Windows.Media.Colors.Red)
    Dim Pin_Color__Center As New System.Windows.Media.SolidColorBrush(Windows.Media.Colors.Cyan)

    Dim Zone_Fill_UnSelected_Opacity As Double = 0.3           'This is under the fill color, but we need to get opacity better for the polygns that shound not be intreacted with
    Dim Zone_Fill_Selected_Opicty As Double = 0.5           'This is under the fill color, but we need to get opacity better for the polygns that shound not be intreacted with

    Dim Zone_Stroke_Selected As Double = 4               'Width to allow easy selection
    Dim Zone_Stroke_Highlighted As Double = 4               'Width to allow easy selection
    Dim Zone_Stroke_UnSelected As Double = 1                'Width when you do not want easy selection
    Dim Zone_Stroke_EditMode As Double = 1                  'in edit mode

    ''' <summary>
    ''' When set, the next pin click moves the selected pin to that point instead of selecting it.
    ''' </summary>
    Dim Pin_Move_Active As Boolean = False          'if pin has been selected to move.  on next pin click, it will be moved to that point
    Dim Pin_Add__A As New Mapping.PointD(0, 0)                    'Holder of point A if you are trying to add a point between two points
    Dim Pin_Add__B As New Mapping.PointD(0, 0)                    'Holder of point B if you are trying to add a point between two points

    Dim New_Zone_Mode As Boolean = False                'The steps that start a new zone and makes sure things are highlighed to be able to initialize it
    Dim New_Poly_Mode As Boolean = False                'The set of tooles that are active for editing of poly data


    ''' <summary>
    ''' This flag stays True from sending a map update until its successful reply arrives.
    ''' </summary>
    Private Update_Map__Running As Boolean = False          'If the map is being updated, we want to hold off fromupdating the screen until that event is complete
    Private Update_Settings__Running As Boolean = False     'If the map is being updated, we want to hold off fromupdating the screen until that event is complete

    Private Services_Listed As New List(Of Services.Service__Detail)

    Private Pin_Floater_Point As New Microsoft.Maps.MapControl.WPF.Location

    Public Sub New(Loc_ID As Long, Alt_Map As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        'Set the passed variables
        Me.Selected_Location = IDSS.Location.Locations.Get_Location(Loc_ID)

        Is_Altmap = Alt_Map

    End Sub

    Public Sub New(ByRef Loc As IDSS.Location.Location__Detail, Alt_Map As Boolean, Optional Alt_Map_Details As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        'Set the passed variables
        Me.Selected_Location = Loc

        Is_Altmap = Alt_Map

        Alt_Map__Data = Alt_Map_Details

    End Sub

#End Region

#Region "Form Setup"


    Private Sub frm_Map_Editor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Setup the grid
        gxZones.RootTable = New Janus.Windows.GridEX.GridEXTable

        'Columns
        gxZones.RootTable.Columns.Add("Title")
        gxZones.RootTable.Columns.Add("ETA Adj")
        gxZones.RootTable.Columns.Add("ETA Over")
        gxZones.RootTable.Columns.Add("Price Adj")

        gxZones.RootTable.Columns.Add("No Coverage")
        gxZones.RootTable.Columns.Add("Locksmith Only")     'Only use locksmith to cover this zone
        gxZones.RootTable.Columns.Add("Sub-Area Pricing")


        gxZones.RootTable.Columns.Add("Account Rules")
        gxZones.RootTable.Columns.Add("Services Excluded")
        gxZones.RootTable.Columns.Add("Auto Change to Loc")

        gxZones.RootTable.Columns.Add("Message to Dispatch")
        gxZones.RootTable.Columns.Add("Lanmenix")

        ' The ID column is hidden but keeps each row tied to its zone while rows are sorted by
        ' title.
        gxZones.RootTable.Columns.Add("ID").Visible = False

        'sort
        gxZones.RootTable.SortKeys.Add("Title")


        ' The leading blank entry lets a zone have no automatic location change.
        cmbAutoChangeToLoc.Items.Add("")
        For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            cmbAutoChangeToLoc.Items.Add(loc.Loc_Name__Full)

        Next


        'Set up the map
        zoneLayer = New MapLayer()
        ' Layers draw in the order they are added, so pins and the center layer sit above the zone
        ' fills and titles.
        ucMap.myMap.Children.Add(zoneLayer)

        'Add title layer
        titleLayer = New MapLayer()
        ucMap.myMap.Children.Add(titleLayer)

        'Add pin Layer
        pinLayer = New MapLayer()
        ucMap.myMap.Children.Add(pinLayer)

        'Add Test Layer
        testLayer = New MapLayer()
        ucMap.myMap.Children.Add(testLayer)
        'Add Center Layer
        centerLayer = New MapLayer()
        ucMap.myMap.Children.Add(centerLayer)


        'Change form based on primary of alt map
        If Is_Altmap Then
            Me.Text = "Zone Editor: Alt Map for " & Selected_Location.Loc_Name__Full
            ' Publishing is only available for the primary map.
            buttPublishMap.Enabled = False
            buttPublishMap.Text = "Publish Map:  Live Map Only"
        Else
            Me.Text = "Zone Editor: Primary Map for " & Selected_Location.Loc_Name__Full
            buttPublishMap.Enabled = True

        End If

        'Change the replace map based on alt settings
        buttCopyMap.Text = IIf(Is_Altmap, "Replace Primary Map With this Map", "Replace Alt Map with this Map")

        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        AddHandler Me.ucMap.myMap.MouseMove, AddressOf map__Mouse_Move
        AddHandler Me.ucMap.myMap.MouseUp, AddressOf map__Mouse_Up

        Reset_Screen()

    End Sub

    Private Sub frm_Map_Editor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' An enabled save button marks unsaved changes. Any answer other than Yes, including
        ' Cancel, keeps the form open.
        If buttSaveChanges.Enabled Then
            If MessageBox.Show("Changes have been made and not saved!  Continue closing this window?", "Close", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' The response handler is removed only when closing goes ahead. A cancelled close keeps
        ' the form subscribed.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub

    Private Sub Connection__Response(r As WCF_Engine.Request_Details)

        Try

            ' The response event is shared by every open window, so replies whose page ID does not
            ' match this form's own are ignored.
            If r.Page_ID <> my_Page_ID Then Exit Sub

            ' Replies can arrive off the UI thread, so handling is marshalled onto the form with
            ' Invoke. Any exception here is dropped, including one from invoking after the window
            ' is gone.
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), {r})
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details) '8/18/20: Update switch to request details instead of connectionx

        Select Case r.header
            Case 110 'Header.Locations__Update
                ' The fourth field tells a map update ("0") apart from a map replace (anything
                ' else), and both share header 110.
                If r.s(3) = "0" Then  '[0] = Success  [1] = Failed
                    ' On failure the save button is enabled again so the user can retry, and the
                    ' flags are left as they were.
                    If Not r.Result_to_Boolean Then
                        Loggingx.Logger.Record("Failed to update map", "Connection Response", FILE_TAG, False, "")
                        buttSaveChanges.Enabled = True
                        buttSaveChanges.Text = "Save Changes"
                        Exit Sub
                    End If

                    If Not Is_Altmap Then
                        Selected_Map = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
                        If IsNothing(Selected_Map) Then
                            Selected_Map = New Mapping.Zone_Map__Detail
                            Selected_Map.Decompile(r.s(0).ToString)
                        End If
                    End If

                    ' A save sends the map and the settings as separate requests. "Changes
                    ' Applied" is shown only once both running flags are cleared, whichever reply
                    ' comes last.
                    ' What was sent becomes the baseline that the next save compares against.
                    Org_Map = r.s(0)
                    Update_Map__Running = False

                    If Not Update_Settings__Running Then
                        buttSaveChanges.Text = "Changes Applied"
                    End If
                Else     '[1] = Replace_Map

                    If Not r.Result_to_Boolean Then
                        Loggingx.Logger.Record("Failed to replace map", "Connection Response", FILE_TAG, False, "")

                        buttCopyMap.Text = IIf(Is_Altmap, "Replace Primary Map With this Map", "Replace Alt Map with this Map")
                        buttCopyMap.Enabled = True
                        Exit Sub
                    End If

                    ' After an alt map replaces the primary, it is stored under this location's ID
                    ' and reloaded, so the editor now tracks the stored primary.
                    If Is_Altmap Then
                        Selected_Map.Loc_ID = Selected_Location.Loc_ID
                        Mapping.Map_Manager.Update_Map(Selected_Location.Loc_ID, Selected_Map)
                        Selected_Map = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
                        If IsNothing(Selected_Map) Then
                            buttCopyMap.Text = "Failed to Shift Map"
                            Exit Sub
                        Else
                            Selected_Map.Decompile(r.s(0).ToString)
                        End If
                    End If
                    buttCopyMap.Text = "Map Replaced"
                    buttCopyMap.Enabled = True
                End If
            Case 5005 'Header.Zone__Update_Settings
                If Not r.Result_to_Boolean Then
                    Loggingx.Logger.Record("Failed to update map settings", "Connection Response", FILE_TAG, False, "")
                    Update_Settings__Running = False
                    buttSaveChanges.Enabled = True
                    buttSaveChanges.Text = "Save Changes"
                Else
                    ' This clears the settings half of the save. The label changes only if the map
                    ' reply has already cleared its own flag.
                    Update_Settings__Running = False
                    ' The server's returned settings string replaces the location's copy, so later
                    ' imports use what was actually applied.
                    Selected_Location.Zone_Details = r.s(0)

                    If Not Update_Map__Running Then
                        buttSaveChanges.Text = "Changes Applied"
                    End If
                End If

        End Select

    End Sub

    '
    ''' <summary>
    ''' Used to to populate services from the code
    ''' </summary>
    Private Sub Setup_Services()
        ' Services_Listed is rebuilt from the location's services block on every reset, so it
        ' never keeps entries from a previous load.
        Dim c = Selected_Location.Services_Block

        Services_Listed.Clear()
        Do While Not String.IsNullOrEmpty(c)
            Dim service_Header As New IDSS.Location.Service_Header__Detail
            service_Header.Decompile(c)

            Dim service As New Services.Service__Detail
            service.UID = service_Header.UID
            service.Title = service_Header.Title
            service.Short_Title = service_Header.Short_Title

            Services_Listed.Add(service)
        Loop

    End Sub


    '''<summary>If called, will repopulate all screen data from the database</summary>
    ''' <remarks>
    ''' REV HISTORY:
    ''' 12/7/22: If the Zone Map has a Zone with an empty ID, remove it.   Bug on deleting zones
    ''' </remarks>
    Private Sub Reset_Screen()

        If IsNothing(Selected_Location) Then Exit Sub
        Setup_Services()

        If Is_Altmap Then
            Selected_Map = New Mapping.Zone_Map__Detail

            'If compilwed code
            If Alt_Map__Data.Contains("g_^yl") Then
                Selected_Map.Decompile(Alt_Map__Data)
            Else    'If Imports JSON string

                Selected_Map.Import(Alt_Map__Data) 'Must happen before alt map gen because it is used to set up a starting point
                ' Location settings are applied after the zones are imported so they land on the
                ' imported map.
                Selected_Map.Import_Loc_Settings(Selected_Location.Zone_Details)
                Selected_Map.Loc_ID = Selected_Location.Loc_ID
            End If

        Else
            Selected_Map = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)

            'Remove Zones with empty IDs
            Do While (Not IsNothing(Selected_Map))
                ' Removing from Zones inside For Each would break the enumerator, so each removal
                ' jumps to Zone_Removed and the scan starts over. The loop ends only after a full
                ' pass finds no empty ID.
                For Each i In Selected_Map.Zones
                    If String.IsNullOrEmpty(i.ID) Then
                        Selected_Map.Zones.Remove(i)
                        GoTo Zone_Removed
                    End If
                Next
                Exit Do 'break loop when no Zones have empty IDs
Zone_Removed:
            Loop


            ' With no stored map, an empty map is built for this location. The older Get_Detail
            ' data is imported into it only when present.
            If IsNothing(Selected_Map) Then
                Selected_Map = New Mapping.Zone_Map__Detail
                Selected_Map.Loc_ID = Selected_Location.Loc_ID


                Dim A = Mapping.Map_Manager.Get_Detail(Selected_Location.Loc_ID)
                If Not IsNothing(A) Then
                    Selected_Map.Import(A)
                    Selected_Map.Import_Loc_Settings(Selected_Location.Zone_Details)
                End If

            End If
        End If

        Reset_Screen__GO()
    End Sub

    '''<summary>This is ceated to be called from the reset screen, or the timer.  All changes happening should not conflict with action happening on the window, as both this and the timer run in the UI clock time</summary>
    ''' <remarks></remarks>
    Private Sub Reset_Screen__GO()

        'Refresh and load original data
        Org_Map = Selected_Map.Compile
        Refresh_Screen()

    End Sub

#End Region

End Class
