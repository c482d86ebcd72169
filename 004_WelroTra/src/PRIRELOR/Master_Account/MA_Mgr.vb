' Keeps the shared list of master accounts and answers lookups by account number, title, location
' and location group. Sync__Start fetches the list on a background thread, rebuilds it under a
' lock and sorts it by title. It then boots pricing, vehicles and invoice books before setting
' Master_Accounts_Loaded. update_This refreshes a single account in place, and update_MA sends
' edits to the server.
Namespace PRIRELOR.Master_Account
Public Class MA_Mgr
    Private Const FILE_TAG As String = "Master Account"

    ''' <summary>
    ''' The list is its own lock object for the sync and list-copy methods.
    ''' </summary>
    Public Shared Master_Accounts As New List(Of Master_Account__Detail)
    Public Shared Master_Accounts_Loaded As Boolean = False

    Friend Shared Sub Sync__Start()
        Dim th As New Threading.Thread(AddressOf Sync__Thread)
        th.Start()
    End Sub

    ''' <summary>
    ''' Returns a new sorted list so callers can use it without holding the lock.
    ''' </summary>
    Friend Shared Function get_MA_Title_List() As List(Of String)
        SyncLock Master_Accounts
            Dim l As New List(Of String)
            For Each item In Master_Accounts
                l.Add(item.Title)
            Next
            l.Sort()
            Return l
        End SyncLock
    End Function
    Friend Shared Function get_MA_ID_List() As List(Of Long)
        SyncLock Master_Accounts

            Dim l As New List(Of Long)
            For Each item In Master_Accounts
                l.Add(item.AutoNum)
            Next
            Return l
        End SyncLock
    End Function
    Friend Shared Function MA_ID_List() As List(Of Long)
        Return get_MA_ID_List()
    End Function


    Private Shared Sub Sync__Thread()
        Try
            'Begin With Standard Sync
            Dim sR$ = WCF_Engine.Send_Data__Direct__PHASOUT(WCF_Engine.Commands.Get_MA_List, "", "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            SyncLock Master_Accounts
            Master_Accounts.Clear()
            Do Until String.IsNullOrEmpty(sR)
                Dim M As New Master_Account__Detail
                M.DeCompile(sR)
                Master_Accounts.Add(M)
            Loop
            Master_Accounts.Sort(Function(xx As Master_Account__Detail, y As Master_Account__Detail) xx.Title.CompareTo(y.Title))
            End SyncLock
            Loggingx.Logger.Record(Master_Accounts.Count.ToString & " Master Accounts Loaded", "Conn Response", FILE_TAG, True, "")

            Pricing.Boot()
            Vehicles.Boot()
            EI.Invoice_Books.Boot()
            ' Set last, so an exception from the request, decoding or any Boot call is logged and
            ' leaves the flag unchanged.
            Master_Accounts_Loaded = True
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Boot", FILE_TAG, True)
        End Try

    End Sub
    Friend Shared Function Only_One_MA() As Boolean
        Return Master_Accounts.Count = 1
    End Function
    Friend Shared Function Get_MA__By_MA_ID(MAID As Long) As Master_Account__Detail
        For Each item In Master_Accounts
            If item.AutoNum = MAID Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns 0 when the location or its account is not loaded. Otherwise it returns the account's
    ''' AutoNum, which equals the location's MA_ID.
    ''' </summary>
    Friend Shared Function getMA_ID__By_Loc_ID(locid As Long) As Long

        Dim l = Location.Locations.Get_Location(locid)
        If IsNothing(l) Then Return 0
        Dim m = Get_MA__By_MA_ID(l.MA_ID)
        If IsNothing(m) Then Return 0
        Return m.AutoNum

    End Function

    ''' <summary>
    ''' Keyed by a Single ID_Num. It finds the first location with that number and returns the first
    ''' account whose Loc_List holds its Loc_ID. It stops at that location even when no account
    ''' matches. A Long argument binds to the overload below.
    ''' </summary>
    Friend Shared Function Get_MA__By_Loc_ID(oldid As Single) As Master_Account__Detail

        For Each item In mod_Location.Locs.Location
            If item.ID_Num = oldid Then
                For Each m In Master_Accounts
                    If m.Loc_List.Contains(item.Loc_ID) Then
                        Return m
                    End If
                Next
                Exit For
            End If
        Next

        Return Nothing
    End Function
    Friend Shared Function Get_MA__By_Loc_ID(locid As Long) As Master_Account__Detail

        Dim l = Location.Locations.Get_Location(locid)
        If IsNothing(l) Then Return Nothing
        Return Get_MA__By_MA_ID(l.MA_ID)

    End Function
    Friend Shared Function Get_MA__Title__By_Loc_ID(locid As Long) As String
        Dim l = Location.Locations.Get_Location(locid)
        If IsNothing(l) Then Return "Unknown"
        Dim m = Get_MA__By_MA_ID(l.MA_ID)
        If IsNothing(m) Then Return "Unknown"
        Return m.Title


    End Function
    Friend Shared Function Get_MA__Title__By_MA_ID(maid As Long) As String
        Dim m = Get_MA__By_MA_ID(maid)
        If IsNothing(m) Then Return "Unknown"
        Return m.Title


    End Function


    Friend Shared Function Get_MA(title As String) As Master_Account__Detail
        For Each item In Master_Accounts
            If item.Title = title Then Return item
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Searches every account's location groups and returns the first with a matching ID, or
    ''' Nothing.
    ''' </summary>
    Public Shared Function get_Loc_Group(id As Guid) As Location_Group__Detail
        For Each m In Master_Accounts
            For Each lg In m.Loc_Groups
                If lg.ID = id Then Return lg
            Next
        Next
        Return Nothing
    End Function
    Public Shared Function get_Loc_Group_Title(id As Guid) As String
        Dim l = get_Loc_Group(id)
        If IsNothing(l) Then Return ""
        Return l.Title
    End Function

    ''' <summary>
    ''' Decodes s into a temporary account, then copies it into the existing object with the same
    ''' AutoNum. Code that holds that object therefore sees the new values. An unknown AutoNum is
    ''' ignored.
    ''' </summary>
    Friend Shared Sub update_This(s As String)
        SyncLock Master_Accounts

            Dim MA As New Master_Account__Detail
            MA.DeCompile(s)
            For Each item In Master_Accounts
                If item.AutoNum = MA.AutoNum Then
                    item.DeCompile(MA.Compile)
                    Exit Sub
                End If

            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' section must be numeric text, since CLng throws on anything else.
    ''' </summary>
    Friend Shared Sub update_MA(selected_MA As Master_Account__Detail, section As String)
        WCF_Engine.SendData(WCF_Engine.Commands.MA_Action,
                 WCF_Engine.Sections.Location_Settings, 0, 0,
                 {selected_MA.get_Stored_Details}, {selected_MA.AutoNum, CLng(section), Core.My_Connection_ID}, Nothing)
    End Sub

End Class
End Namespace
