Imports WelroTra.PRIRELOR.Inventory

Namespace PRIRELOR
Public Class Vehicles

    ''' <summary>
    ''' Source tag passed to Logger.Record for every log entry from this file.
    ''' </summary>
    Private Const FILE_TAG As String = "Vehicles"

    ''' <summary>
    ''' Shared by all callers. The Shared methods below lock on this list while reading or
    ''' rebuilding it, but Vehicle_Details members and direct users of the field take no lock.
    ''' </summary>
    Public Shared Vehicle_List As New List(Of Vehicle_Details)

    Public Class Vehicle_Details
        Public AutoNum As Long
        Public Title As String
        Public MA_ID As Long
        Public Locations As String
        Public Initials As String
        Public GPS_Device_ID As String
        Public Vehicle_Image As String
        Public Loc_List As New List(Of Long)
        Public Item_Stock As New List(Of Stock_Item)


        Public Function Compile() As String
            Dim _Retval As String = ""

            _Retval &= CStr(AutoNum) & key_mid &
                Title & key_mid &
                MA_ID & key_mid &
                Locations & key_mid &
                Initials & key_mid &
                GPS_Device_ID & key_mid &
                Vehicle_Image & key_mid &
                key_end
            Return _Retval
        End Function
        ''' <summary>
        ''' The record up to key_end is cut from the ByRef sBlock, then each field is cut in turn
        ''' from that piece. The loop in Boot relies on this to step through text holding many
        ''' records.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)

            Dim sTemp As String = Cut(sBlock, key_end)

            Me.AutoNum = (Cut(sTemp, key_mid))
            Me.Title = Cut(sTemp, key_mid)
            Me.MA_ID = Cut(sTemp, key_mid)
            Me.Locations = Cut(sTemp, key_mid)
            Me.Initials = Cut(sTemp, key_mid)
            Me.GPS_Device_ID = Cut(sTemp, key_mid)
            Me.Vehicle_Image = Cut(sTemp, key_mid)

            ' Locations is a *-separated list of IDs, and entries that yield 0 are skipped.
            ' Example: "12*0*7*" gives a Loc_List of 12 and 7.
            Dim sTemp_loc As String = Me.Locations
            Me.Loc_List.Clear()
            Do Until String.IsNullOrEmpty(sTemp_loc)
                Dim acc As Long = Cut(sTemp_loc, "*").sLong
                If acc <> 0 Then Me.Loc_List.Add(acc)
            Loop
        End Sub
        Friend Sub DeCompile__Parts(owner_parts As String)
            Me.Item_Stock.Clear()
            Do Until String.IsNullOrEmpty(owner_parts)
                Dim si As New Stock_Item
                si.DeCompile(owner_parts)
                Me.Item_Stock.Add(si)
            Loop
        End Sub
        ''' <summary>
        ''' Returns the first item whose Part_Title matches exactly, or Nothing.
        ''' </summary>
        Friend Function get_Stock_Item(partTitle As String) As Stock_Item
            For Each item In Item_Stock
                If item.Part_Title = partTitle Then
                    Return item
                End If
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Appends without checking for an existing title. With a duplicate title, get_Stock_Item
        ''' and update_Stock only ever see the earlier item.
        ''' </summary>
        Friend Function create_Stock_Item(part_Title As String, Stock_Count As Decimal, Optional part_Location As String = "") As Stock_Item
            Dim new_item As New Stock_Item
            new_item.Part_Location = part_Location
            new_item.Part_Title = part_Title
            new_item.Stock_Count = Stock_Count
            Me.Item_Stock.Add(new_item)
            Return new_item
        End Function
        ''' <summary>
        ''' An empty Vehicle_Image falls back to a default file name. A file already in Images_Temp
        ''' is shown at once; otherwise it is downloaded on a new thread and the picture is set
        ''' later on the form's thread.
        ''' </summary>
        Friend Sub setImage(pb As PictureBox, frm As Form)

            'Local
            Dim sImg As String
            If String.IsNullOrEmpty(Vehicle_Image) Then
                sImg = "noimg_veh2.png"
            Else
                sImg = Vehicle_Image
            End If

            ' Names that would resolve outside Images_Temp stop here, so neither the file read nor
            ' the download below uses them.
            If Not Is_Within_Images_Temp(sImg) Then Exit Sub

            If IO.File.Exists(Paths.Images_Temp & sImg) Then
                pb.BackgroundImage = Bitmap.FromFile(Paths.Images_Temp & sImg)
                Exit Sub
            End If

            'Not Local
            local_PB = pb
            ' These fields carry the targets to the worker thread. Each call overwrites them, so
            ' the finish step uses whatever the latest call stored.
            local_Frm = frm
            local_Image_Name = sImg


            Dim thd As New Threading.Thread(AddressOf Download_Image__Thread)
            thd.Start("https://images.example/img-open/" & sImg)

        End Sub


        ''' <summary>
        ''' Resolves the folder and the target to full paths and accepts the name only if the target
        ''' lies strictly inside the folder. Example: with Images_Temp as C:\T\, "a.png" gives
        ''' C:\T\a.png (True) and "..\a.png" gives C:\a.png (False). Any path error counts as False.
        ''' </summary>
        Private Shared Function Is_Within_Images_Temp(imageName As String) As Boolean
            Try
                ' Appending "x" and taking the directory gives the folder without a trailing
                ' separator. The next line then adds exactly one separator back.
                Dim baseDir As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(Paths.Images_Temp & "x"))
                If Not baseDir.EndsWith(IO.Path.DirectorySeparatorChar) Then baseDir &= IO.Path.DirectorySeparatorChar
                Dim target As String = IO.Path.GetFullPath(Paths.Images_Temp & imageName)
                ' The length test rejects a name that resolves to the folder itself.
                Return target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) AndAlso target.Length > baseDir.Length
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Saves the downloaded image into Images_Temp under local_Image_Name, then uses Invoke to
        ''' reach the form's thread, because the PictureBox may only be touched there. Any error,
        ''' including HTTP failures, is logged and the picture stays unchanged.
        ''' </summary>
        Private Sub Download_Image__Thread(url As String)
            Try

                Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(url)
                Dim response As System.Net.HttpWebResponse = request.GetResponse()
                Try
                    Dim img As Image = Image.FromStream(response.GetResponseStream())

                    img.Save(Paths.Images_Temp & Me.local_Image_Name)
                    img.Dispose()
                Finally
                    response.Close()
                End Try

                ' With no form there is no thread to marshal to, so the file is saved but not
                ' shown.
                If IsNothing(Me.local_Frm) Then Exit Sub
                Me.local_Frm.Invoke(New MethodInvoker(AddressOf Download_Image__Finished))
                Exit Sub

            Catch ex As Exception
                Logger.Record(ex, "Download_Image__Thread", FILE_TAG, True)
            End Try
        End Sub
        ''' <summary>
        ''' Runs on the form's thread and loads the saved file into the PictureBox that setImage
        ''' stored.
        ''' </summary>
        Private Sub Download_Image__Finished()
            Try
                local_PB.BackgroundImage = Bitmap.FromFile(Paths.Images_Temp & local_Image_Name)
            Catch ex As Exception
                Logger.Record(ex, "Download_Image__Finished", FILE_TAG, True)
            End Try
        End Sub
        Friend Function Compile__Parts() As String
            Dim _Retval As String = ""
            For Each item In Me.Item_Stock
                _Retval &= item.Compile
            Next
            Return _Retval
        End Function
        ''' <summary>
        ''' Copies only Stock_Count onto the first item with the same title. An unknown title is
        ''' ignored rather than added.
        ''' </summary>
        Friend Sub update_Stock(si As Stock_Item)
            For Each item In Me.Item_Stock
                If si.Part_Title = item.Part_Title Then
                    item.Stock_Count = si.Stock_Count
                    Exit Sub
                End If
            Next
        End Sub
        ''' <summary>
        ''' Uses the stored Initials when set; otherwise builds a capitalised name from Title,
        ''' keeping only letters and digits. Example: "red van 2" gives "RedVan2". Whitespace makes
        ''' the next kept character upper-case and is dropped, while other symbols are dropped with
        ''' no such effect.
        ''' </summary>
        Friend Function getInitials() As String
            If String.IsNullOrEmpty(Initials) Then
                Dim _retval As String = ""
                Dim capital As Boolean = True
                For Each c In Title
                    If (Char.IsDigit(c) Or Char.IsLetter(c)) Then
                        If capital Then
                            _retval &= c.ToString.ToUpper
                            capital = False
                        Else
                            _retval &= c
                        End If
                    ElseIf Char.IsWhiteSpace(c) Then
                        capital = True
                    End If
                Next
                Return _retval
            Else
                Return Me.Initials
            End If
        End Function

        Private Const key_mid As String = "r^cp"
        Private Const key_end As String = "uyg_b"


        Private local_PB As PictureBox
        Private local_Frm As Form = Nothing
        Private local_Image_Name As String = ""

    End Class

#Region "Openning Technique"

    ''' <summary>
    ''' The single shared Opening Technique form, which Open_OT recreates when it is missing or
    ''' disposed.
    ''' </summary>
    Friend Shared OT_Page As frm_Openning__Technique = Nothing
    Friend Shared OT_List As New List(Of OT__Detail)
    Public Class OT__Detail
        Public ANum As Long
        Public Make As Integer
        Public Model As Integer
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Can_Not_Open As Boolean
        Public Opening As String

        Public Sub Decompile(ByRef sBatch As String)

            Dim sTemp As String = Cut(sBatch, Me.endKey)

            Make = Cut(sTemp, Me.midKey)
            Model = Cut(sTemp, Me.midKey)
            ' Years go through Val, so a non-numeric year becomes 0 instead of raising. Make,
            ' Model and Can_Not_Open rely on implicit conversion and can throw.
            Year_Start = Val(Cut(sTemp, Me.midKey))
            Year_End = Val(Cut(sTemp, Me.midKey))
            Can_Not_Open = Cut(sTemp, Me.midKey)
            Opening = Cut(sTemp, Me.midKey)
            ANum = Cut(sTemp, Me.midKey).sLong

        End Sub
        Public Function Compile() As String
            Dim _Retval As String = ""

            _Retval &= Make & midKey &
                Model & midKey &
                Year_Start & midKey &
                Year_End & midKey &
                Can_Not_Open & midKey &
                Me.Opening & midKey &
                Me.ANum.ToString & midKey &
                endKey

            Return _Retval

        End Function
        Private Const midKey As String = "j$sc"
        Private Const endKey As String = "nt}hd"

    End Class

    ''' <summary>
    ''' Reuses the one form, restores it if it is minimized, and brings it forward instead of
    ''' opening a second window.
    ''' </summary>
    Friend Shared Sub Open_OT()
        If IsNothing(OT_Page) Then
            OT_Page = New frm_Openning__Technique
        ElseIf OT_Page.IsDisposed Then
            OT_Page = New frm_Openning__Technique
        End If
        If OT_Page.WindowState = FormWindowState.Minimized Then
            OT_Page.WindowState = FormWindowState.Normal
        End If
        OT_Page.Show()
        OT_Page.BringToFront()
    End Sub

#End Region

    ''' <summary>
    ''' A vehicle with the same AutoNum is refreshed in place by re-reading the new record's
    ''' compiled text, so references held elsewhere see the change and keep their Item_Stock.
    ''' Otherwise the new record is appended.
    ''' </summary>
    Friend Shared Sub update_Vehicle(data As String)
        SyncLock Vehicle_List
            Dim newVehicle As New Vehicle_Details
            newVehicle.DeCompile(data)
            For Each veh In Vehicle_List
                If veh.AutoNum = newVehicle.AutoNum Then
                    veh.DeCompile(newVehicle.Compile)
                    Exit Sub
                End If
            Next
            Vehicle_List.Add(newVehicle)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Returns the list's own object, so changes made by the caller are seen by every other user.
    ''' Returns Nothing when no AutoNum matches.
    ''' </summary>
    Friend Shared Function get_Vehicle(vID As Long) As Vehicle_Details
        SyncLock Vehicle_List
            For Each veh In Vehicle_List
                If veh.AutoNum = vID Then Return veh
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' Returns an empty string when the ID is unknown.
    ''' </summary>
    Friend Shared Function get_Vehicle_Name(vID As Long) As String
        SyncLock Vehicle_List
            For Each veh In Vehicle_List
                If veh.AutoNum = vID Then Return veh.Title
            Next
            Return ""
        End SyncLock
    End Function


    ''' <summary>
    ''' Asks the server for the vehicles of all master accounts and rebuilds Vehicle_List from the
    ''' reply. The lock is held for the whole network call, so get_Vehicle and the other locked
    ''' methods wait until it ends.
    ''' </summary>
    Public Shared Sub Boot()
        SyncLock Vehicle_List
            Try
                ' Each ID is followed by *, so accounts 3 and 8 give "3*8*".
                Dim Acc_IDs As String = ""
                For Each acc As Master_Account.Master_Account__Detail In Master_Account.MA_Mgr.Master_Accounts
                    Acc_IDs &= acc.AutoNum & "*"
                Next
                Dim sVehicles As String = Send_Data__Direct__PHASOUT(500, Acc_IDs, "", 0, 0, 0, 0, Sections.Location_Settings)
                ' The list is cleared only after the reply arrives, so a request that throws
                ' leaves the previous vehicles in place.
                Vehicle_List.Clear()
                Do Until String.IsNullOrEmpty(sVehicles)
                    Dim veh As New Vehicle_Details
                    veh.DeCompile(sVehicles)
                    Vehicle_List.Add(veh)
                Loop
                Logger.Record((Vehicle_List.Count).ToString & " Vehicles Loaded", "Conn Response", FILE_TAG, True, "")
            Catch ex As Exception
                Logger.Record(ex, "Boot", FILE_TAG, True)
            End Try
        End SyncLock
    End Sub

End Class
End Namespace
