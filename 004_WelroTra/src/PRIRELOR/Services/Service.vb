Imports Redirect = WelroTra.PRIRELOR.Location.Service_Header__Detail.Std_Srvc__Detail.Service_Redirect.Redirect__Detail

Namespace PRIRELOR.Services
    Public Class Mgr

        ''' <summary>
        ''' Cache of unique services, in the order first seen across locations. It is also the lock
        ''' object for every access below.
        ''' </summary>
        Private Shared Service_List As New List(Of Service__Detail)
        ''' <summary>
        ''' Set only at the end of Setup_Services, so a build that throws is retried on the next
        ''' call.
        ''' </summary>
        Private Shared isSetup As Boolean = False

        ''' <summary>
        ''' Rebuilds the cache from scratch by decoding each location's block header by header. A
        ''' service whose UID already appeared at an earlier location is skipped, so a service
        ''' offered at three locations appears once.
        ''' </summary>
        Private Shared Sub Setup_Services()
            Service_List.Clear()
            Dim sXList As New List(Of Guid)
            For Each sLoc In IDSS.Location.Locations.Loc_List
                Dim Block As String = sLoc.Services_Block

                If (Not String.IsNullOrEmpty(Block)) Then
                    Do

                        Dim Service_Head As New IDSS.Location.Service_Header__Detail
                        Service_Head.Decompile(Block)

                        If (Not sXList.Contains(Service_Head.UID)) Then
                            sXList.Add(Service_Head.UID)
                            Dim NewService As New Service__Detail
                            NewService.UID = Service_Head.UID
                            NewService.Title = Service_Head.Title
                            NewService.Short_Title = Service_Head.Short_Title
                            Service_List.Add(NewService)
                        End If

                    Loop Until String.IsNullOrEmpty(Block)
                End If
            Next
            isSetup = True
        End Sub

        ''' <summary>
        ''' Joins the titles of known IDs with ", " in list order and drops unknown IDs. For
        ''' example, found titles Tire Change and Jumpstart give "Tire Change, Jumpstart, ", which
        ''' the trim below turns into "Tire Change, Jumpstart". If nothing matches, the result is an
        ''' empty string.
        ''' </summary>
        Friend Shared Function get_Service_Titles_By_IDs(ByRef lst As List(Of Guid)) As String
            SyncLock Service_List
                If (Not isSetup) Then Setup_Services()

                get_Service_Titles_By_IDs = ""

                For Each sID In lst
                    ' get_Service takes the same lock again, which works because SyncLock is
                    ' re-entrant on the same thread.
                    Dim Service As Service__Detail = get_Service(sID)
                    If (Not IsNothing(Service)) Then
                        get_Service_Titles_By_IDs &= Service.Title & ", "
                    End If
                Next
                If (Not String.IsNullOrEmpty(get_Service_Titles_By_IDs)) Then
                    get_Service_Titles_By_IDs = get_Service_Titles_By_IDs.Substring(0, get_Service_Titles_By_IDs.Length - 2).Trim
                End If

            End SyncLock
        End Function

        ''' <summary>
        ''' Clears the caller's list and fills it with the cached objects. The entries are the same
        ''' instances as in the cache, so editing one changes the cache.
        ''' </summary>
        Friend Shared Sub get_Service_List(ByRef lst As List(Of Service__Detail))
            SyncLock Service_List
                If (Not isSetup) Then Setup_Services()
                lst.Clear()
                lst.AddRange(Service_List.ToArray)

            End SyncLock
        End Sub

        ''' <summary>
        ''' Linear search by UID that returns Nothing when no cached service matches.
        ''' </summary>
        Friend Shared Function get_Service(ByVal Target_UID As Guid) As Service__Detail
            SyncLock Service_List
                If (Not isSetup) Then Setup_Services()
                For Each sVeh In Service_List
                    If (sVeh.UID = Target_UID) Then Return sVeh

                Next
                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Swaps numbered placeholders for short titles, so "*2*,*4*" becomes "Tire,Jump". Each
        ''' placeholder ends in an asterisk, so "*1*" cannot match inside "*10*" or "*11*", and the
        ''' replace order does not matter.
        ''' </summary>
        Friend Shared Function convert_IDs(ByVal task As String) As String
            Return task.Replace("*1*", "CDU") _
                                    .Replace("*2*", "Tire") _
                                    .Replace("*3*", "Gas") _
                                    .Replace("*4*", "Jump") _
                                    .Replace("*5*", "Air") _
                                    .Replace("*6*", "Bat") _
                                    .Replace("*7*", "Pick") _
                                    .Replace("*8*", "Other") _
                                    .Replace("*9*", "Auto.LS") _
                                    .Replace("*10*", "Bus.LS") _
                                    .Replace("*11*", "Res.LS")
        End Function

        ''' <summary>
        ''' Exact, case-sensitive match from a full title to its short code; any unknown title is
        ''' returned unchanged. get_Long is the inverse for the same seventeen pairs.
        ''' </summary>
        Public Shared Function get_Short(ByVal sTitle As String) As String
            Select Case sTitle
                Case "Vehicle Inspection" : Return "VI"
                Case "Lock Pick" : Return "Pick"
                Case "Pet Unlocking" : Return "PDU"
                Case "Battery Assist" : Return "Bat"
                Case "Ultimate Lock" : Return "Ult"
                Case "Bus Locksmith" : Return "Bus.LS"
                Case "Auto Locksmith" : Return "Auto.LS"
                Case "Message" : Return "Msg"
                Case "Tire Change" : Return "Tire"
                Case "Car Door Unlocking" : Return "CDU"
                Case "Jumpstart" : Return "Jump"
                Case "Trunk Opening" : Return "Trunk"
                Case "Taxi" : Return "Cab"
                Case "Gas Delivery" : Return "Gas"
                Case "Air Service" : Return "Air"
                Case "Towing Service" : Return "Tow"
                Case "Res Locksmith" : Return "Res.LS"
                Case Else
                    Return sTitle
            End Select
        End Function
        Public Shared Function [Short](ByVal sTitle As String) As String
            Return get_Short(sTitle)
        End Function
        Public Shared Function get_Long(ByVal sTitle As String) As String
            Select Case sTitle
                Case "VI" : Return "Vehicle Inspection"
                Case "Pick" : Return "Lock Pick"
                Case "PDU" : Return "Pet Unlocking"
                Case "Bat" : Return "Battery Assist"
                Case "Ult" : Return "Ultimate Lock"
                Case "Bus.LS" : Return "Bus Locksmith"
                Case "Auto.LS" : Return "Auto Locksmith"
                Case "Msg" : Return "Message"
                Case "Tire" : Return "Tire Change"
                Case "CDU" : Return "Car Door Unlocking"
                Case "Jump" : Return "Jumpstart"
                Case "Trunk" : Return "Trunk Opening"
                Case "Cab" : Return "Taxi"
                Case "Gas" : Return "Gas Delivery"
                Case "Air" : Return "Air Service"
                Case "Tow" : Return "Towing Service"
                Case "Res.LS" : Return "Res Locksmith"
                Case Else
                    Return sTitle
            End Select
        End Function

        ''' <summary>
        ''' Raised with the service stored in a clicked menu item's Tag.
        ''' </summary>
        Friend Shared Event Task_Selected(newTask As IDSS.Location.Service_Header__Detail)
        ''' <summary>
        ''' Lists the location's services in their own order. A service is shown disabled as
        ''' "(Selected)" when its short title occurs in Current_Task; otherwise it is clickable with
        ''' the service in its Tag.
        ''' </summary>
        Friend Shared Sub show_Task_Selection(ByVal sender As Object, ByVal location As System.Drawing.Point, ByVal Selected_Location As IDSS.Location.Location__Detail, ByVal Current_Task As String, Optional ByVal Include_Title As Boolean = True)
            Dim MenuFix As New ContextMenu

            ' The title row is disabled and followed by a separator; pass Include_Title as False
            ' to list services only.
            If (Include_Title) Then
                MenuFix.MenuItems.Add("Select Task").Enabled = False
                MenuFix.MenuItems.Add("-")
            End If

            For Each Service In Selected_Location.Services
                ' CDU, Pick and Bat are checked more strictly because their short titles also
                ' occur inside longer codes. For example, Current_Task "EDU.CDU" contains "CDU"
                ' but leaves CDU clickable. Pick is likewise ignored inside "EDU.Pick" or
                ' "LS.Pick", and Bat inside "LS.Bat".
                If (Service.Short_Title = "CDU") Then
                    If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("EDU.CDU")) Then
                        MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                    Else
                        MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                    End If
                ElseIf (Service.Short_Title = "Pick") Then
                    If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("EDU.Pick") AndAlso Not Current_Task.Contains("LS.Pick")) Then
                        MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                    Else
                        MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                    End If
                ElseIf (Service.Short_Title = "Bat") Then
                    If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("LS.Bat")) Then
                        MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                    Else
                        MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                    End If
                Else
                    ' Plain substring test, so any task text containing this short title counts as
                    ' selected.
                    If (Current_Task.Contains(Service.Short_Title)) Then
                        MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                    Else
                        MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                    End If
                End If
            Next

            MenuFix.Show(sender, location)
        End Sub

        ''' <summary>
        ''' Builds the same menu over every location of the master account. A service seen at an
        ''' earlier location, matched by UID, is listed only once, at its first position.
        ''' </summary>
        Friend Shared Sub show_Task_Selection(ByVal sender As Object, ByVal location As System.Drawing.Point, ByVal Selected_MA As IDSS.Master_Account.Master_Account__Detail, ByVal Current_Task As String, Optional ByVal Include_Title As Boolean = True)
            Dim MenuFix As New ContextMenu

            If (Include_Title) Then
                MenuFix.MenuItems.Add("Select Task").Enabled = False
                MenuFix.MenuItems.Add("-")
            End If


            Dim sXList As New List(Of Guid)
            For Each sLoc In Selected_MA.get_Locations()
                For Each Service In sLoc.Services
                    If (Not sXList.Contains(Service.UID)) Then
                        sXList.Add(Service.UID)
                        If (Service.Short_Title = "CDU") Then
                            If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("EDU.CDU")) Then
                                MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                            Else
                                MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                            End If
                        ElseIf (Service.Short_Title = "Pick") Then
                            If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("EDU.Pick") AndAlso Not Current_Task.Contains("LS.Pick")) Then
                                MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                            Else
                                MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                            End If
                        ElseIf (Service.Short_Title = "Bat") Then
                            If (Current_Task.Contains(Service.Short_Title) AndAlso Not Current_Task.Contains("LS.Bat")) Then
                                MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                            Else
                                MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                            End If
                        Else
                            If (Current_Task.Contains(Service.Short_Title)) Then
                                MenuFix.MenuItems.Add(Service.Short_Title & " (Selected)").Enabled = False
                            Else
                                MenuFix.MenuItems.Add(Service.Short_Title, AddressOf menuTask__Replace_Task).Tag = Service
                            End If
                        End If
                    End If
                Next
            Next

            MenuFix.Show(sender, location)
        End Sub

        ''' <summary>
        ''' Only clickable rows have this handler, so the event fires only for services not already
        ''' in Current_Task. The Tag is passed through as the event argument.
        ''' </summary>
        Private Shared Sub menuTask__Replace_Task(ByVal sender As MenuItem, ByVal e As EventArgs)
            RaiseEvent Task_Selected(sender.Tag)
        End Sub

    End Class

    ''' <summary>
    ''' Serialized like the SMS records: fields are joined by key_mid and closed by key_end.
    ''' </summary>
    Public Class Service__Detail
        Public ID_OLD As Long
        Public UID As Guid
        Public Title As String
        Public Short_Title As String
        Public Description As String

        Private Const key_mid = "jau_"
        Private Const key_end = "hgf_e"
        Public Function Compile() As String
            Return "" _
                    & ID_OLD & key_mid _
                    & UID.ToString & key_mid _
                    & Title & key_mid _
                    & Short_Title & key_mid _
                    & Description & key_mid _
                    & key_end
        End Function
        ''' <summary>
        ''' Reads fields in the order Compile writes them. ID_OLD and UID go through sLong and sGuid
        ''' rather than implicit conversion.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, key_end)
            ID_OLD = sLong(Cut(sData, key_mid))
            UID = sGuid(Cut(sData, key_mid))
            Title = Cut(sData, key_mid)
            Short_Title = Cut(sData, key_mid)
            Description = Cut(sData, key_mid)
        End Sub
    End Class
End Namespace
