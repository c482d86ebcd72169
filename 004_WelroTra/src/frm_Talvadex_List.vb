' Shows two contact directories. One is a Janus grid filled with location settings, which come
' from the WCF engine or from a local cache file that expires after two days. The other is a list
' view of fixed entries built in code. On load the form builds the fixed list, defines the grid
' columns, subscribes to engine responses, and then either reads the cache or sends request 2000.
' The reply is parsed into one row per number title, saved as the cache and shown. Typing in the
' search box refilters the grid on a background thread, which is steered by shared restart,
' running and abort flags; closing the form sets the abort flag to stop it.
Imports System.Runtime.InteropServices
Imports LiveCharts.Wpf
Imports System.IO
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Public Class frm_Talvadex_List

    ''' <summary>
    ''' Rows parsed from the server reply or the cache file; the grid and the search worker both
    ''' read it. It is recreated on each Load, so rows from an earlier load do not carry over.
    ''' </summary>
    Dim Contact_List As List(Of C_Detail)
    ''' <summary>
    ''' Tag sent with each engine request and compared in Connection__Response, so replies raised
    ''' for other pages on the same Response event are ignored.
    ''' </summary>
    Dim myID As Int64 = Misc.Get_Special_ID()

    ''' <summary>
    ''' Fixed entries from Setup_List that back lvList; they carry only Location, State and Number,
    ''' leaving the two title fields Nothing.
    ''' </summary>
    Public C_List As New List(Of C_Detail)

''' <summary>
''' Orders C_Detail by State, then by Location within equal states, using VB string comparison
''' operators; for example (TX, Waco) sorts after (TX, Austin) and after every AR entry.
''' </summary>
Private Class SORTER_NameState
    Implements IComparer(Of C_Detail)

    Public Function Compare(x As C_Detail,
                            y As C_Detail) As Integer _
   Implements IComparer(Of C_Detail).Compare
        If x.State > y.State Then
            Return 1
        ElseIf x.State = y.State Then
            If x.Location > y.Location Then
                Return 1
            ElseIf x.Location = y.Location Then
                Return 0
            Else
                Return -1
            End If
        Else
            Return -1
        End If
    End Function

End Class

    Public Sub New()
        InitializeComponent()
        Core.setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' Detaches from the shared Response event so no reply is marshalled to a closed form, and sets
    ''' the abort flag that the search worker checks before each row.
    ''' </summary>
    Private Sub frm_Talvadex_List_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Refresh__Abort = True
    End Sub

    ''' <summary>
    ''' Order matters here. The grid columns are defined before any data arrives, because
    ''' Load_Data__Finished and the search worker write cells by these column keys. The response
    ''' handler is attached before Load_Data, so a reply to its request cannot arrive unheard.
    ''' </summary>
    Private Sub frm_Status_BB_Load(sender As Object, e As EventArgs) Handles Me.Load

        Contact_List = New List(Of C_Detail)
        Me.Icon = My.Resources.icon_dispatcher
        Setup_List()
        ' Sorting off keeps the list view in the order Setup_List left C_List, which is already by
        ' Location.
        lvList.Sorting = SortOrder.None
        Refresh_list()

        gxContacts.RootTable = New GridEXTable
        Dim gxeBus As New GridEXColumn("Title")
        gxContacts.RootTable.Columns.Add(gxeBus)
        gxeBus = New GridEXColumn("State")
        gxeBus.Caption = "Province/State"
        gxContacts.RootTable.Columns.Add(gxeBus)
        gxeBus = New GridEXColumn("Number")
        gxContacts.RootTable.Columns.Add(gxeBus)
        gxeBus = New GridEXColumn("Location")
        gxContacts.RootTable.Columns.Add(gxeBus)

        ' Rows start grouped by State and sorted by Title within groups; the Ungroup State menu
        ' item toggles the grouping later.
        gxContacts.RootTable.Groups.Add("State")
        gxContacts.RootTable.SortKeys.Add("Title")

        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Load_Data()
    End Sub

    ''' <summary>
    ''' Raised for every request on the engine; only replies tagged with this form's myID pass, and
    ''' Invoke moves the work onto the UI thread and waits for it to finish.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID <> myID Then Exit Sub
        Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)

        ' 2000 is the code Load_Data sends, so this branch handles the location settings reply;
        ' other headers are ignored.
        Select Case r.header
            Case 2000 ' Load data
                Load_Data__Thread(r.Results)

        End Select

    End Sub

    ''' <summary>
    ''' Uses the cache only when both files exist and the stamp file's time is still in the future.
    ''' Load_Data__Thread writes that stamp as the save time plus two days, so a cache saved at
    ''' 09:00 is used until 09:00 two days later. Otherwise it asks the server, and the grid is
    ''' filled later through Connection__Response__Action.
    ''' </summary>
    Private Sub Load_Data()

        'Check if newer copy of local data is even available 
        If File.Exists(Paths.Data & "palcontacts.dat") And File.Exists(Paths.Data & "palcontactsc.dat") Then
            Dim dateTime As String = File.ReadAllText(Paths.Data & "palcontactsc.dat")
            If Now < Date_TS.set_SDT(dateTime) Then
                '-- Load local data
                Dim data As String = File.ReadAllText(Paths.Data & "palcontacts.dat")
                Dim temp As C_Detail
                While Not String.IsNullOrEmpty(data)
                    temp = New C_Detail
                    temp.DeCompile(data)
                    Contact_List.Add(temp)
                End While
                ' Returning here skips the server request entirely while the cache is fresh.
                Load_Data__Finished()
                Exit Sub
            End If
        End If

        '-- Load locations
        '  Results = Location, State, Number, Number_Title, ID
        '  Needs to be like... Name, State, Number
        WCF_Engine.SendData(2000, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Parses the reply into Contact_List, saves it as the cache with a new expiry stamp, then
    ''' fills the grid. Reached through Connection__Response__Action, it already runs on the UI
    ''' thread, where the Invoke calls below run their targets directly. An empty reply only changes
    ''' the status label, leaving the grid and the cache files as they were.
    ''' </summary>
    Private Sub Load_Data__Thread(sData As String)

        If String.IsNullOrEmpty(sData) Then
            Invoke(New MethodInvoker(AddressOf Load_Data__Failed))
            Exit Sub
        End If

        Dim temp As C_Detail
        Dim data As String
        Dim trip1, trip2, trip3, trip4, maj1, maj2 As String
        Dim local As String

        ' The reply holds records split by the outer delimiter. Each record has fields split by
        ' the second delimiter, read in order: location, state, a field passed to sLong whose
        ' result is not kept, title, and a list of number entries.
        While Not String.IsNullOrEmpty(sData)
            data = Cut(sData, "0I98X")

            trip1 = Cut(data, "bj&(") ' proper location / location_number
            trip2 = Cut(data, "bj&(") ' state
            sLong(Cut(data, "bj&("))
            maj1 = Cut(data, "bj&(") ' maj
            maj2 = Cut(data, "bj&(") ' rem

            If trip1.Contains("-") Then
                local = Cut(trip1, "-")
            End If

            ' Each number entry is a title followed by its number, each ended by its own
            ' delimiter; one C_Detail is built per entry, all sharing the record's location, state
            ' and title.
            While Not String.IsNullOrEmpty(maj2)

                temp = New C_Detail
                temp.Location = trip1.Trim
                ' State is upper-cased so grid grouping and the State search treat "tx" and "TX"
                ' alike.
                temp.State = trip2.Trim.ToUpper
                temp.Proper_Title = maj1.Trim
                temp.Number_Title = Cut(maj2, "RS*)").Trim
                temp.Number = Cut(maj2, "5R|q").Trim

                ' A title listing several names becomes one row per name with the same number:
                ' "Sales/Support" yields rows titled "Sales" and "Support". "/" is checked first,
                ' so a title with both separators is split only on "/", and the unsplit temp
                ' itself is not added.
                If temp.Number_Title.Contains("/") Then
                    While Not String.IsNullOrEmpty(temp.Number_Title)
                        Dim temp2 As New C_Detail
                        temp2.DeCompile(temp.Compile)
                        temp2.Number_Title = Cut(temp.Number_Title, "/").Trim
                        Contact_List.Add(temp2)
                    End While
                ElseIf temp.Number_Title.Contains(",") Then
                    While Not String.IsNullOrEmpty(temp.Number_Title)
                        Dim temp2 As New C_Detail
                        temp2.DeCompile(temp.Compile)
                        temp2.Number_Title = Cut(temp.Number_Title, ",").Trim
                        Contact_List.Add(temp2)
                    End While
                Else
                    Contact_List.Add(temp)
                End If

            End While

        End While

        '-- Save data 
        Dim sComp As String = ""
        For Each Contact In Contact_List
            sComp &= Contact.Compile
        Next

        ' The expiry written here is what Load_Data compares with Now; two days after this save,
        ' the next load asks the server again.
        Dim save_string As String = Date_TS.get_SDT(Now.AddDays(2))
        File.WriteAllText(Paths.Data & "palcontactsc.dat", save_string)

        File.WriteAllText(Paths.Data & "palcontacts.dat", sComp)

        ' Same row-filling step the cache path in Load_Data calls directly.
        Invoke(New MethodInvoker(AddressOf Load_Data__Finished))

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the whole Contact_List with no search filter, then sizes the columns
    ''' and hides Label1.
    ''' </summary>
    Private Sub Load_Data__Finished()

        gxContacts.ClearItems()

        For Each C In Contact_List
            Dim this_row As GridEXRow = gxContacts.AddItem
            With this_row
                .BeginEdit()

                ' Avoids repeating the location: Location "Tampa" with Proper_Title "Tampa Bay"
                ' shows "Tampa Bay", while Proper_Title "North Office" shows "Tampa - North
                ' Office". The check is case-sensitive, and an empty Location always matches.
                If C.Proper_Title.Contains(C.Location) Then
                    .Cells("Location").Value = C.Proper_Title
                Else
                    .Cells("Location").Value = C.Location & " - " & C.Proper_Title
                End If
                .Cells("Title").Value = C.Number_Title
                .Cells("Number").Value = C.Number
                .Cells("State").Value = C.State

                .EndEdit()
            End With

        Next

        gxContacts.AutoSizeColumns()
        Label1.Visible = False
    End Sub

    ''' <summary>
    ''' On an empty reply Label1 stays visible with this text and the grid is left as it was.
    ''' </summary>
    Private Sub Load_Data__Failed()
        Label1.Text = "Could not connect"
    End Sub

    Class C_Detail
        Public Location As String
        Public State As String
        Public Number As String
        Public Number_Title As String
        Public Proper_Title As String

        Private Const key_mid = "^cns"
        Private Const key_end = "rl{ik"

        Function Compile() As String
            Return "" &
                    Location & key_mid &
                    State & key_mid &
                    Number & key_mid &
                    Number_Title & key_mid &
                    Proper_Title & key_mid &
                    key_end
        End Function

        ''' <summary>
        ''' Removes the first key_end-terminated block from the caller's string (sBlock is ByRef)
        ''' and fills the fields from it, which lets callers loop until the string is empty.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim subCut As String = Cut(sBlock, key_end)
            Location = Cut(subCut, key_mid)
            State = Cut(subCut, key_mid)
            Number = Cut(subCut, key_mid)
            Number_Title = Cut(subCut, key_mid)
            Proper_Title = Cut(subCut, key_mid)
        End Sub

    End Class

    ''' <summary>
    ''' Trim strips the tabs and spaces Setup_List pads its arguments with, so vbTab &amp; "Little
    ''' Rock " &amp; vbTab becomes "Little Rock" and " WA" becomes "WA". The two title fields stay
    ''' Nothing for these entries.
    ''' </summary>
    Public Sub Add_This(Name As String, State As String, Number As String)
        Dim this As New C_Detail
        this.Location = Name.Trim
        this.State = State.Trim
        this.Number = Number.Trim
        C_List.Add(this)
    End Sub

    ''' <summary>
    ''' Column 0 orders C_List by Location with String.CompareTo; any other column uses
    ''' SORTER_NameState. Only C_List is reordered; the list view shows the new order once
    ''' Refresh_list runs.
    ''' </summary>
    Private Sub lvList_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs)
        If Val(e.Column.ToString()) = 0 Then
            C_List.Sort(Function(x, y) x.Location.CompareTo(y.Location))
        Else
            C_List.Sort(New SORTER_NameState())
        End If
    End Sub

    Private Sub lvList_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Fills C_List with fixed entries; the same number may appear under several locations, and
    ''' Add_This trims the padding. The final sort by Location is the order lvList displays, since
    ''' its own Sorting is off.
    ''' </summary>
    Private Sub Setup_List()
        Add_This(vbTab & "Birmingham" & vbTab, vbTab & "AL" & vbTab, vbTab & "(555) 555-0101")
        Add_This(vbTab & "Mobile" & vbTab, vbTab & "AL" & vbTab, vbTab & "(555) 555-0102")
        Add_This(vbTab & "Tuscaloosa" & vbTab, vbTab & "AL" & vbTab, vbTab & "(555) 555-0103")
        Add_This(vbTab & "Fayetteville" & vbTab, vbTab & "AR" & vbTab, vbTab & "(555) 555-0104")
        Add_This(vbTab & "Ft. Smith" & vbTab, vbTab & "AR" & vbTab, vbTab & "(555) 555-0105")
        Add_This(vbTab & "Hot Springs" & vbTab, vbTab & "AR" & vbTab, vbTab & "(555) 555-0106")
        Add_This(vbTab & "Little Rock " & vbTab, vbTab & "AR" & vbTab, vbTab & "(555) 555-0107")
        Add_This(vbTab & "Phoenix " & vbTab, vbTab & "AZ" & vbTab, vbTab & "(555) 555-0108")
        Add_This(vbTab & "Tucson " & vbTab, vbTab & "AZ" & vbTab, vbTab & "(555) 555-0109")
        Add_This(vbTab & "Placer Co. " & vbTab, vbTab & "CA" & vbTab, vbTab & "(555) 555-0110")
        Add_This(vbTab & "Sacramento " & vbTab, vbTab & "CA" & vbTab, vbTab & "(555) 555-0110")
        Add_This(vbTab & "San Diego CA" & vbTab, vbTab & "CA" & vbTab, vbTab & "(555) 555-0111")
        Add_This(vbTab & "Santa Clara " & vbTab, vbTab & "CA" & vbTab, vbTab & "(555) 555-0112")
        Add_This(vbTab & "Riverside" & vbTab, vbTab & "CA" & vbTab, vbTab & "(555) 555-0113")
        Add_This(vbTab & "Colorado Springs" & vbTab, vbTab & "CO" & vbTab, vbTab & "(555) 555-0114")
        Add_This(vbTab & "Denver/Boulder" & vbTab, vbTab & "CO" & vbTab, vbTab & "(555) 555-0115")
        Add_This(vbTab & "Ft. Collins" & vbTab, vbTab & "CO" & vbTab, vbTab & "(555) 555-0116")
        Add_This(vbTab & "Hartford " & vbTab, vbTab & "CT" & vbTab, vbTab & "(555) 555-0117")
        Add_This(vbTab & "Washington Metro/Suburban MD" & vbTab, vbTab & "DC" & vbTab, vbTab & "(555) 555-0118")
        Add_This(vbTab & "Wilmington" & vbTab, vbTab & "DE" & vbTab, vbTab & "(555) 555-0119")
        Add_This(vbTab & "Clearwater/St. Petersburg" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0120")
        Add_This(vbTab & "Daytona Beach/Volusia County" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0121")
        Add_This(vbTab & "Ft. Lauderdale(Broward County)" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0122")
        Add_This(vbTab & "Ft. Myers (Lee  County)" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0123")
        Add_This(vbTab & "Ft. Walton/Destin" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0124")
        Add_This(vbTab & "Jacksonville" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0125")
        Add_This(vbTab & "Melbourne (Brevard County)" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0126")
        Add_This(vbTab & "Orlando" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0127")
        Add_This(vbTab & "Panama City" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0128")
        Add_This(vbTab & "Pensacola" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0129")
        Add_This(vbTab & "St. Augustine" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0130")
        Add_This(vbTab & "Tallahassee" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0131")
        Add_This(vbTab & "Tampa" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0127")
        Add_This(vbTab & "West Palm Beach" & vbTab, vbTab & "FL" & vbTab, vbTab & "(555) 555-0132")
        Add_This(vbTab & "Atlanta" & vbTab, vbTab & "GA" & vbTab, vbTab & "(555) 555-0133")
        Add_This(vbTab & "Columbus/Phenix City", vbTab & "GA" & vbTab, vbTab & "(555) 555-0134")
        Add_This(vbTab & "Savannah" & vbTab, vbTab & "GA" & vbTab, vbTab & "(555) 555-0135")
        Add_This(vbTab & "Polk/Story Co (DesMoines)" & vbTab, vbTab & "IA" & vbTab, vbTab & "(555) 555-0136")
        Add_This(vbTab & "Arlington/Paltine" & vbTab, vbTab & "IL" & vbTab, vbTab & "(555) 555-0137")
        Add_This(vbTab & "Glenview/Skokie" & vbTab, vbTab & "IL" & vbTab, vbTab & "(555) 555-0137")
        Add_This(vbTab & "Park Ridge/Elk Grove" & vbTab, vbTab & "IL" & vbTab, vbTab & "(555) 555-0137")
        Add_This(vbTab & "Indianapolis" & vbTab, vbTab & "IN" & vbTab, vbTab & "(555) 555-0138")
        Add_This(vbTab & "Kansas City" & vbTab, vbTab & "KS" & vbTab, vbTab & "(555) 555-0139")
        Add_This(vbTab & "Wichita" & vbTab, vbTab & "KS" & vbTab, vbTab & "(555) 555-0140")
        Add_This(vbTab & "Lexington" & vbTab, vbTab & "KY" & vbTab, vbTab & "(555) 555-0141")
        Add_This(vbTab & "Louisville" & vbTab, vbTab & "KY" & vbTab, vbTab & "(555) 555-0142")
        Add_This(vbTab & "Alexandria" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0143")
        Add_This(vbTab & "Baton Rouge" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0144")
        Add_This(vbTab & "Crowley" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0145")
        Add_This(vbTab & "Houma/Thibodaux/Morgan City" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0146")
        Add_This(vbTab & "Kaplan" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0147")
        Add_This(vbTab & "Lafayette" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0148")
        Add_This(vbTab & "Lake Charles" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0149")
        Add_This(vbTab & "Monroe" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0150")
        Add_This(vbTab & "New Iberia" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0151")
        Add_This(vbTab & "New Orleans" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0152")
        Add_This(vbTab & "Opelousas(St. Landry Parish)" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0153")
        Add_This(vbTab & "Opelousas(St. Landry Parish)" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0154")
        Add_This(vbTab & "Ruston" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0155")
        Add_This(vbTab & "Shreveport" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0156")
        Add_This(vbTab & "Slidell/Covington (Northshore)" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0157")
        Add_This(vbTab & "Vermilion Parish" & vbTab, vbTab & "LA" & vbTab, vbTab & "(555) 555-0148")
        Add_This(vbTab & "Baltimore/ Annapolis" & vbTab, vbTab & "MD" & vbTab, vbTab & "(555) 555-0158")
        Add_This(vbTab & "Oakland Co" & vbTab, vbTab & "MI" & vbTab, vbTab & "(555) 555-0159")
        Add_This(vbTab & "Kansas City" & vbTab, vbTab & "MO" & vbTab, vbTab & "(555) 555-0160")
        Add_This(vbTab & "Sringfield/Branson" & vbTab, vbTab & "MO" & vbTab, vbTab & "(555) 555-0161")
        Add_This(vbTab & "St. Louis" & vbTab, vbTab & "MO" & vbTab, vbTab & "(555) 555-0162")
        Add_This(vbTab & "Durham/Chapel Hill" & vbTab, vbTab & "NC" & vbTab, vbTab & "(555) 555-0163")
        Add_This(vbTab & "Fayetteville" & vbTab, vbTab & "NC" & vbTab, vbTab & "(555) 555-0164")
        Add_This(vbTab & "Omaha" & vbTab, vbTab & "NE" & vbTab, vbTab & "(555) 555-0165")
        Add_This(vbTab & "Bergen/Essex/Passaic" & vbTab, vbTab & "NJ" & vbTab, vbTab & "(555) 555-0166")
        Add_This(vbTab & "Hudson/Union/Middlesex" & vbTab, vbTab & "NJ" & vbTab, vbTab & "(555) 555-0166")
        Add_This(vbTab & "Albuquerque" & vbTab, vbTab & "NM" & vbTab, vbTab & "(555) 555-0167")
        Add_This(vbTab & "Las Vegas" & vbTab, vbTab & "NV" & vbTab, vbTab & "(555) 555-0168")
        Add_This(vbTab & "Brooklyn/Manhattan" & vbTab, vbTab & "NY" & vbTab, vbTab & "(555) 555-0169")
        Add_This(vbTab & "Nassau Co." & vbTab, vbTab & "NY" & vbTab, vbTab & "(555) 555-0170")
        Add_This(vbTab & "Richmond Co. (Staten Island)" & vbTab, vbTab & "NY" & vbTab, vbTab & "(555) 555-0169")
        Add_This(vbTab & "Syracuse " & vbTab, vbTab & "NY" & vbTab, vbTab & "(555) 555-0171")
        Add_This(vbTab & "Cincinnati" & vbTab, vbTab & "OH" & vbTab, vbTab & "(555) 555-0172")
        Add_This(vbTab & "Cleveland" & vbTab, vbTab & "OH" & vbTab, vbTab & "(555) 555-0172")
        Add_This(vbTab & "Columbus" & vbTab, vbTab & "OH" & vbTab, vbTab & "(555) 555-0172")
        Add_This(vbTab & "Toledo" & vbTab, vbTab & "OH" & vbTab, vbTab & "(555) 555-0172")
        Add_This(vbTab & "Oklahoma City" & vbTab, vbTab & "OK" & vbTab, vbTab & "(555) 555-0173")
        Add_This(vbTab & "Tulsa" & vbTab, vbTab & "OK" & vbTab, vbTab & "(555) 555-0174")
        Add_This(vbTab & "Eugene " & vbTab, vbTab & "OR" & vbTab, vbTab & "(555) 555-0175")
        Add_This(vbTab & "Portland/Vancouver", " WA" & vbTab, vbTab & "(555) 555-0176")
        Add_This(vbTab & "Bucks Co" & vbTab, vbTab & "PA" & vbTab, "(555) 555-0177")
        Add_This(vbTab & "Harrisburg" & vbTab, vbTab & "PA" & vbTab, vbTab & "(555) 555-0178")
        Add_This(vbTab & "Lancaster" & vbTab, vbTab & "PA" & vbTab, vbTab & "(555) 555-0179")
        Add_This(vbTab & "Montgomery Co" & vbTab, vbTab & "PA" & vbTab, vbTab & "(555) 555-0177")
        Add_This(vbTab & "York" & vbTab, vbTab & "PA" & vbTab, vbTab & "(555) 555-0180")
        Add_This(vbTab & "Columbia" & vbTab, vbTab & "SC" & vbTab, vbTab & "(555) 555-0181")
        Add_This(vbTab & "Gaffney (Cherokee County)" & vbTab, vbTab & "SC" & vbTab, vbTab & "(555) 555-0182")
        Add_This(vbTab & "Greenville (Greenville County)" & vbTab, vbTab & "SC" & vbTab, vbTab & "(555) 555-0183")
        Add_This(vbTab & "Mrytle Beach (Horry County)" & vbTab, vbTab & "SC" & vbTab, vbTab & "(555) 555-0184")
        Add_This(vbTab & "Spartanburg" & vbTab, vbTab & "SC" & vbTab, vbTab & "(555) 555-0185")
        Add_This(vbTab & "Knoxville " & vbTab, vbTab & "TN" & vbTab, vbTab & "(555) 555-0186")
        Add_This(vbTab & "Memphis " & vbTab, vbTab & "TN" & vbTab, vbTab & "(555) 555-0187")
        Add_This(vbTab & "Nashville " & vbTab, vbTab & "TN" & vbTab, vbTab & "(555) 555-0188")
        Add_This(vbTab & "Abilene " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0189")
        Add_This(vbTab & "Amarillo " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0190")
        Add_This(vbTab & "Austin " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0191")
        Add_This(vbTab & "Beaumont " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0192")
        Add_This(vbTab & "Brownsville/McAllen(RioGrande Valley)" & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0193")
        Add_This(vbTab & "Brownwood" & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0194")
        Add_This(vbTab & "Bryan/College Station " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0195")
        Add_This(vbTab & "Conroe " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0196")
        Add_This(vbTab & "Corpus Christi" & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0197")
        Add_This(vbTab & "Dallas/Ft. Worth " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0198")
        Add_This(vbTab & "Houston/Galveston " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0199")
        Add_This(vbTab & "Killeen " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0200")
        Add_This(vbTab & "Longview " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0201")
        Add_This(vbTab & "Lubbock " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0202")
        Add_This(vbTab & "Midland/Odessa " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0203")
        Add_This(vbTab & "San Angelo " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0204")
        Add_This(vbTab & "San Antonio " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0205")
        Add_This(vbTab & "Temple " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0206")
        Add_This(vbTab & "Texarkana " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0207")
        Add_This(vbTab & "Tyler " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0201")
        Add_This(vbTab & "Waco " & vbTab, vbTab & "TX" & vbTab, vbTab & "(555) 555-0208")
        Add_This(vbTab & "Provo/Salt Lake/Ogden" & vbTab, vbTab & "UT" & vbTab, vbTab & "(555) 555-0136")
        Add_This(vbTab & "NewportNews/Hampton/Norfolk/V Beach" & vbTab, vbTab & "VA" & vbTab, vbTab & "(555) 555-0209")
        Add_This(vbTab & "Richmond" & vbTab, vbTab & "VA" & vbTab, vbTab & "(555) 555-0210")
        Add_This(vbTab & "Rochester" & vbTab, vbTab & "NY" & vbTab, vbTab & "(555) 555-0211")
        Add_This("Seattle", " WA", "(555) 555-0212")
        Add_This("Tacoma", " WA", "(555) 555-0213")
        Add_This("Minneapolis", "MN", "(555) 555-0214")
        Add_This("Reno", "NV", "(555) 555-0215")
        Add_This("Tri-Cities", "TN", "(555) 555-0216")
        Add_This("Gainesville", "FL", "(555) 555-0217")
        Add_This("Silicon Valley", "CA", "(555) 555-0112")
        Add_This("San Francisco", "CA", "(555) 555-0218")
        Add_This("San Mateo", "CA", "(555) 555-0218")
        Add_This("Honolulu", "HI", "(555) 555-0219")
        C_List.Sort(Function(x, y) x.Location.CompareTo(y.Location))
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from C_List in its current order, one item per entry, with State and
    ''' Number as the second and third columns.
    ''' </summary>
    Private Sub Refresh_list()
        lvList.Items.Clear()
        Dim LVI As ListViewItem
        For Each C In C_List
            LVI = New ListViewItem(C.Location)
            LVI.SubItems.Add(C.State)
            LVI.SubItems.Add(C.Number)
            lvList.Items.Add(LVI)
        Next
    End Sub

    ''' <summary>
    ''' Tab index 0 exports the search grid; any other tab exports the fixed list.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        If TabControl1.SelectedIndex = 0 Then
            Export_PHASEOUT.v2(gxContacts, "Contacts", "", "", False, False, False, False)
        Else
            Export_PHASEOUT.v2(lvList, "PALs", "", "")
        End If
    End Sub

    ''' <summary>
    ''' The menu text doubles as the grouping state: while it reads "Ungroup State" a click clears
    ''' the groups, otherwise it restores grouping by State.
    ''' </summary>
    Private Sub UngroupStateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UngroupStateToolStripMenuItem.Click
        If UngroupStateToolStripMenuItem.Text = "Ungroup State" Then
            UngroupStateToolStripMenuItem.Text = "Group State"
            gxContacts.RootTable.Groups.Clear()
        Else
            UngroupStateToolStripMenuItem.Text = "Ungroup State"
            gxContacts.RootTable.Groups.Add("State")
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke reruns the filter; Refresh_gx folds keystrokes that arrive while a pass is
    ''' running into a restart.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Refresh_gx()
    End Sub

    ''' <summary>
    ''' If a worker is already running, it only sets Refresh__Restart so that worker starts over
    ''' with the new text, rather than a second thread filling the grid. Running is set before Start
    ''' so a keystroke arriving before the thread is scheduled still takes the restart path.
    ''' </summary>
    Private Sub Refresh_gx()

        If Refresh__Running Then
            Refresh__Restart = True
            Exit Sub
        End If

        gxContacts.ClearItems()
        Refresh__Restart = False
        Refresh__Abort = False

        Dim t As New Threading.Thread(AddressOf Refresh_gx__Thread)
        Refresh__Running = True
        t.Start()

    End Sub

    ''' <summary>
    ''' Lets the worker hand one row to Refresh_gx__Update through Invoke.
    ''' </summary>
    Private Delegate Sub Refresh_gx__Update_del(c As C_Detail)

    ''' <summary>
    ''' Flags shared by the UI thread and the search worker: Restart asks the worker to begin again,
    ''' Running tells Refresh_gx a worker exists, and Abort, set on closing, makes the worker exit
    ''' at the next row.
    ''' </summary>
    Dim Refresh__Restart As Boolean = False
    Dim Refresh__Running As Boolean = False
    Dim Refresh__Abort As Boolean = False
    ''' <summary>
    ''' Walks Contact_List on a background thread and adds each matching row to the grid through
    ''' Invoke, one row per call.
    ''' </summary>
    Private Sub Refresh_gx__Thread()

        Refresh__Running = True

        Try
            Dim search_arr() As String = {""}
            Dim search_word As String
            Dim search As Boolean = False

' Each restart clears the grid on the UI thread and waits for that (EndInvoke on BeginInvoke)
' before adding rows, so rows from the abandoned pass do not mix with new ones; the search text is
' read again here.
ReStart:
            Refresh__Restart = False
            EndInvoke(BeginInvoke(New MethodInvoker(AddressOf Refresh__Restarting)))

            If Not String.IsNullOrEmpty(txtSearch.Text.Trim) Then
                ' Words are split on single spaces and upper-cased, and the fields are upper-cased
                ' before Contains, so matching ignores case.
                search_arr = txtSearch.Text.ToUpper.Trim.Split(" "c)
                search = True
            Else
                search = False
            End If

            For Each c In Contact_List
                ' Checked before each row so closing the form stops the worker promptly; it
                ' returns without touching the grid.
                If Refresh__Abort Then
                    Refresh__Running = False
                    Exit Sub
                End If
                If Refresh__Restart Then GoTo ReStart

                ' A row is shown only if every word occurs in at least one of its five fields.
                ' Searching "tampa fl" keeps a row with Location "Tampa" and State "FL"; "tampa
                ' ga" drops it because "GA" is in none of them. found_flag is set when a word is
                ' missing.
                If search Then
                    Dim found_flag As Boolean = False
                    For Each search_word In search_arr
                        If c.Location.ToUpper.Contains(search_word) Then
                        ElseIf c.Number.ToUpper.Contains(search_word) Then
                        ElseIf c.Number_Title.ToUpper.Contains(search_word) Then
                        ElseIf c.Proper_Title.ToUpper.Contains(search_word) Then
                        ElseIf c.State.ToUpper.Contains(search_word) Then
                        Else
                            found_flag = True
                            Exit For 'Doesn't contain
                        End If
                    Next
                    If found_flag Then Continue For
                End If

                ' Invoke blocks until the row is added, so rows appear in Contact_List order.
                Invoke(New Refresh_gx__Update_del(AddressOf Refresh_gx__Update), New Object() {c})
            Next
            ' Catches a restart requested while the last row was being handled, after the loop has
            ' no more rows to check it on.
            If Refresh__Restart Then GoTo ReStart
        Catch ex As Exception
            If Not Refresh__Abort AndAlso IsHandleCreated Then
                BeginInvoke(New MethodInvoker(Sub() MessageBox.Show(Me, "Search failed: " & ex.Message)))
            End If
        End Try

        ' Lets the next Refresh_gx start a fresh worker.
        Refresh__Running = False

    End Sub


    Private Sub Refresh__Restarting()
        gxContacts.ClearItems()
    End Sub

    ''' <summary>
    ''' Adds one grid row using the same Location-column rule as Load_Data__Finished, so the two
    ''' must stay in step.
    ''' </summary>
    Private Sub Refresh_gx__Update(c As C_Detail)
        Dim this_row As GridEXRow = gxContacts.AddItem
        With this_row
            .BeginEdit()

            If c.Proper_Title.Contains(c.Location) Then
                .Cells("Location").Value = c.Proper_Title
            Else
                .Cells("Location").Value = c.Location & " - " & c.Proper_Title
            End If
            .Cells("Title").Value = c.Number_Title
            .Cells("Number").Value = c.Number
            .Cells("State").Value = c.State

            .EndEdit()
        End With
    End Sub

    Private Sub Refresh_gx__Finished()
        gxContacts.AutoSizeColumns()
    End Sub

    Private Sub gxContacts_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxContacts.FormattingRow

    End Sub

    ''' <summary>
    ''' Copies the Number cell of the first selected row into lblSelected_Phone; an empty selection
    ''' leaves the label showing the last number.
    ''' </summary>
    Private Sub gxContacts_SelectionChanged(sender As Object, e As EventArgs) Handles gxContacts.SelectionChanged
        If gxContacts.SelectedItems.Count = 0 Then Exit Sub
        lblSelected_Phone.Text = gxContacts.SelectedItems(0).GetRow.Cells("Number").Text
    End Sub
End Class
