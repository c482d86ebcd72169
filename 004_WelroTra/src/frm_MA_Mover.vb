''' <summary>
''' Moves one location from a source master account to a target master account, then hands the
''' source account's vehicles, pricing books, invoice books, personnel and the location's digital
''' accounts over to the target. The user picks the source, then a location from that source's list,
''' then the target, and the Go button confirms and starts a chain of steps. Vehicles and digital
''' accounts go out one request at a time, each response sending the next. Personnel go out all at
''' once and are ticked off as responses arrive. Requests are tagged with My_Page_ID, and replies
''' come back through a shared response event that is marshalled onto the form's thread, where a
''' Select on the header code continues the chain.
''' </summary>
Public Class frm_MA_Mover
    ''' <summary>
    ''' Set by the source combo. Its AutoNum selects which vehicles, books and personnel move, and
    ''' its Loc_List is rebuilt without the moved location.
    ''' </summary>
    Dim transfer__SourceMA As IDSS.Master_Account.Master_Account__Detail = Nothing
    Dim transfer__TargetMA As IDSS.Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' Set by the location combo. Go does nothing unless this and both master accounts are
    ''' non-Nothing.
    ''' </summary>
    Dim transfer__Loc As IDSS.Location.Location__Detail = Nothing

    ''' <summary>
    ''' Sent with every request from this form. Connection__Data_Arrived only handles responses
    ''' whose Page_ID matches it.
    ''' </summary>
    Dim My_Page_ID As Long = IDSS.Misc.Get_Special_ID
    ''' <summary>
    ''' Digital accounts still to send. Only one is dequeued per successful 6710 response, so these
    ''' updates run strictly one after another.
    ''' </summary>
    Dim Digital_Accounts_To_Update As New Queue(Of IDSS.Digital.Account__Detail)
    ''' <summary>
    ''' Copied from the checkboxes when Go is clicked, so changing a checkbox during a transfer has
    ''' no effect on it.
    ''' </summary>
    Dim Prompt_For__Vehicles As Boolean
    Dim Prompt_For__Invoice_Books As Boolean

    ''' <summary>
    ''' Personnel whose 5140 update has not yet succeeded. A failed update leaves its entry here, so
    ''' the count reaches zero only when every person succeeded.
    ''' </summary>
    Dim pLst_To_Move As New List(Of IDSS.Personnel.Personnel__Detail)

#Region "Load"
    Private Sub frm_MA_Mover_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removed again in FormClosing, so the shared event does not keep calling a closed form.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
        cmbMA_Source.DataSource = IDSS.Master_Account.MA_Mgr.get_MA_Title_List
        cmbTargetMA.DataSource = IDSS.Master_Account.MA_Mgr.get_MA_Title_List
        lv.Items.Add(Now.ToShortTimeString).SubItems.Add("Ready")
    End Sub
#End Region

#Region "Asynchonous Data Response"
    ''' <summary>
    ''' Invoke runs the handling on the form's thread, which is needed because it updates the list
    ''' view and may show MessageBox prompts.
    ''' </summary>
    Private Sub Connection__Data_Arrived(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = My_Page_ID Then
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Data_Arrivedb__Action), New Object() {r})
        End If
    End Sub

    Private Sub Connection__Data_Arrivedb__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' The header echoes the code of the request being answered, which selects the next step of
        ' the chain.
        Select Case r.header
            ' Master account updates are only logged. Nothing in the chain waits on them.
            Case 210 'MA
                Dim ma As New IDSS.Master_Account.Master_Account__Detail
                ma.DeCompile(r.s1.ToString)
                If r.Result_to_Boolean() Then
                    Add_Note(String.Format("MA {0} Updated", ma.Title))
                Else
                    Add_Note(String.Format("MA {0} Failed to Update", ma.Title))
                End If
            ' r.l holds the vehicle IDs still waiting, sent with the request, so rebuilding the
            ' queue carries the chain on. For example, with queued IDs 11, 12 and 13: 11 is sent
            ' along with {12,13}, its reply sends 12 along with {13}, and the reply to that sends
            ' 13 with an empty list. The reply to the last one finds nothing and starts the
            ' location step. The result is not examined, so the next vehicle follows either way.
            Case 700 'vehicle
                Dim q As New Queue(Of Long)
                For Each vid As Long In r.l
                    q.Enqueue(vid)
                Next
                ' s(1) is the vehicle title, the second string sent with the 700 request.
                Add_Note(String.Format("Vehicle {0} moved", r.s(1)))
                Transfer_MA__Vehicles(q)
            Case 1700 'pricing books
                Dim pBook As New IDSS.Pricing.Pricing_Group__Detail
                pBook.DeCompile(r.Results.ToString)
                ' Pricing and invoice book replies count as successes when the long result is
                ' above zero. They are only logged.
                If r.Result_to_Long > 0 Then
                    Add_Note(String.Format("Pricing Book {0} Updated", pBook.Title))
                Else
                    Add_Note(String.Format("Pricing Book {0} Failed to Update", pBook.Title))
                End If

            Case 2700  'invoice Books
                Dim eiBook As New IDSS.EI.Invoice_Books.EI_Books__Detail
                eiBook.DeCompile(r.Results.ToString)
                If r.Result_to_Long > 0 Then
                    Add_Note(String.Format("Invoice Book {0} Updated", eiBook.Title))
                Else
                    Add_Note(String.Format("Invoice Book {0} Failed to Update", eiBook.Title))
                End If
            Case 5140
                If r.Result_to_Boolean Then
                    ' s(0) is the person's ID and s(2) the full name, echoed from the strings sent
                    ' in Transfer_MA__Update_Personnel.
                    Add_Note(String.Format("User {0} - {1} Updated", r.s(2), r.s(0)))

                    'remove from array
                    For Each p As IDSS.Personnel.Personnel__Detail In pLst_To_Move
                        If p.ID = r.s(0) Then
                            ' Exit For straight after Remove is needed, because continuing a For
                            ' Each over a List after changing it throws InvalidOperationException.
                            pLst_To_Move.Remove(p)
                            Exit For
                        End If
                    Next
                    ' Only the response that empties the list starts the digital-account step.
                    If pLst_To_Move.Count = 0 Then
                        Add_Note("Personnel Done")
                        Step5__Go()
                    End If
                Else
                    Add_Note(String.Format("User {0} - {1} Failed to Update", r.s(2), r.s(0)))
                End If
            Case 6710   'digital
                ' After a success the next queued account is sent, and an empty queue ends the
                ' run. A failure logs and sends nothing more.
                If r.Result_to_Boolean Then
                    Add_Note(String.Format("Update digital account: {0}", r.s(2)))
                    If Digital_Accounts_To_Update.Count = 0 Then
                        Step6__GO()
                    Else
                        Dim d As IDSS.Digital.Account__Detail = Digital_Accounts_To_Update.Dequeue
                        ' Same request as in Step5__Go: "8", the target's AutoNum and the account
                        ' name, with the account's UID in the Guid array.
                        IDSS.WCF_Engine.SendData(6710,
                                      IDSS.WCF_Engine.Sections.Location_Settings,
                                      transfer__Loc.Loc_ID,
                                      My_Page_ID,
                                      New String() {"8", transfer__TargetMA.AutoNum, d.Account},
                                      New Long() {},
                                      New Guid() {d.Account_UID})
                    End If
                Else
                    Add_Note(String.Format("Failed to update digital account: {0}", r.s(2)))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Refills the queue from the moved location's digital accounts and sends only the first one.
    ''' The 6710 case sends the rest. If there are none, it goes straight to the final step.
    ''' </summary>
    Private Sub Step5__Go()
        'digital accounts
        Digital_Accounts_To_Update.Clear()
        For Each d As IDSS.Digital.Account__Detail In IDSS.Digital.RSO.get_Digital_Accounts(transfer__Loc.Loc_ID)
            Digital_Accounts_To_Update.Enqueue(d)
        Next
        If Digital_Accounts_To_Update.Count = 0 Then
            Step6__GO()
        Else
            Dim d As IDSS.Digital.Account__Detail = Digital_Accounts_To_Update.Dequeue
            IDSS.WCF_Engine.SendData(6710,
                                IDSS.WCF_Engine.Sections.Location_Settings,
                                transfer__Loc.Loc_ID,
                                My_Page_ID,
                                New String() {"8", transfer__TargetMA.AutoNum, d.Account},
                                New Long() {},
                                New Guid() {d.Account_UID})
        End If
    End Sub
    ''' <summary>
    ''' Last link of the chain. It only logs.
    ''' </summary>
    Private Sub Step6__GO()
        Add_Note("Digital Accounts Finished")
        Add_Note("Finished")
    End Sub

#End Region

#Region "Selections"
    ''' <summary>
    ''' Reloads the location combo from the chosen source, so a location has to be picked after the
    ''' source. If Get_MA returns Nothing, the field becomes Nothing and Go will do nothing.
    ''' </summary>
    Private Sub cmbMA_Source_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMA_Source.SelectedIndexChanged
        transfer__SourceMA = IDSS.Master_Account.MA_Mgr.Get_MA(cmbMA_Source.Text)
        If Not IsNothing(transfer__SourceMA) Then
            cmbLocation.DataSource = transfer__SourceMA.Location_Titles
        End If
    End Sub
    Private Sub cmbTargetMA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTargetMA.SelectedIndexChanged
        transfer__TargetMA = IDSS.Master_Account.MA_Mgr.Get_MA(cmbTargetMA.Text)
    End Sub
#End Region

#Region "Add Note"
    Private Sub Add_Note(ByVal Note As String)
        ' Always goes through Invoke, so it can be called from either thread. Add_Note_Local
        ' inserts at index 0, so the newest note is shown first.
        Me.Invoke(New PassStringDelegate(AddressOf Add_Note_Local), Note)
    End Sub
    Private Sub Add_Note_Local(ByVal Note As String)
        lv.Items.Insert(0, Now.ToShortTimeString).SubItems.Add(Note)
    End Sub
#End Region

#Region "Move MA"
    ''' <summary>
    ''' If any of the three selections is missing, the click does nothing and shows no message.
    ''' </summary>
    Private Sub buttGO_Click(sender As Object, e As EventArgs) Handles buttGO.Click
        Prompt_For__Vehicles = cbPromptVehicle.Checked
        Prompt_For__Invoice_Books = cbAskAboutInvoiceBooks.Checked
        If Not IsNothing(transfer__Loc) Then
            If Not IsNothing(transfer__SourceMA) Then
                If Not IsNothing(transfer__TargetMA) Then
                    Transfer_MA__Thread()
                End If
            End If
        End If
    End Sub
    Private Sub Transfer_MA__Thread()
        ' Only Yes proceeds. No and Cancel both end the transfer before anything is sent.
        If MessageBox.Show("Location " & transfer__Loc.Loc_Name__Full & vbCrLf & vbCrLf _
                            & "From: " & transfer__SourceMA.Title & vbCrLf _
                            & "To: " & transfer__TargetMA.Title,
                           "Transfer",
                           MessageBoxButtons.YesNoCancel,
                           MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        Add_Note(String.Format("Confirmed Location ({0}) From: {1} To: {2}", transfer__Loc.Loc_Name__Full, transfer__SourceMA.Title, transfer__TargetMA.Title))

        ' The outer loop only checks whether any source-account vehicle serves the location. The
        ' inner loop then queues all such vehicles once, and Exit Sub hands control to the vehicle
        ' chain, which starts the location step when it finishes.
        For Each v As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
            If v.MA_ID = transfer__SourceMA.AutoNum Then
                If v.Loc_List.Contains(transfer__Loc.Loc_ID) Then
                    Dim vehicles_IDs As New Queue(Of Long)
                    For Each v2 As IDSS.Vehicles.Vehicle_Details In IDSS.Vehicles.Vehicle_List
                        If v2.MA_ID = transfer__SourceMA.AutoNum Then
                            If v2.Loc_List.Contains(transfer__Loc.Loc_ID) Then
                                vehicles_IDs.Enqueue(v2.AutoNum)
                            End If
                        End If
                    Next
                    Transfer_MA__Vehicles(vehicles_IDs)
                    Exit Sub
                End If
            End If
        Next
        Add_Note("No Vehicles needed to move")
        ' With no vehicles to move, the chain skips straight to the location step.
        Transfer_MA__Location__Start()
    End Sub
    Private Sub Transfer_MA__Vehicles(ByVal vIDs As Queue(Of Long))
entry:
        ' Resetting v here matters. A declined vehicle jumps back to entry, and without Nothing
        ' the loop below would stop at once and prompt for the same vehicle again.
        Dim v As IDSS.Vehicles.Vehicle_Details = Nothing

        ' Dequeues until Get_Vehicle returns a vehicle, so IDs it cannot resolve are skipped
        ' without a request.
        Do Until vIDs.Count = 0 Or Not IsNothing(v)
            v = IDSS.Vehicles.Get_Vehicle(vIDs.Dequeue)
        Loop

        ' Reached when the queue ran out without a vehicle, either at the start or after the last
        ' one was declined.
        If IsNothing(v) Then
            Add_Note("Vehicles Complete")
            Transfer_MA__Location__Start()
            Exit Sub
        End If


        If Prompt_For__Vehicles Then
            If MessageBox.Show("Transfer " & v.Title _
                     & "?",
                    "Transfer", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                ' A declined vehicle is left unchanged and the next queued ID is tried.
                GoTo entry
            End If
        End If

        ' The target account is set on the vehicle object itself before it is compiled and sent.
        v.MA_ID = transfer__TargetMA.AutoNum

        ' The remaining IDs ride along in the long array and come back in r.l, which lets the 700
        ' case continue with the next vehicle.
        IDSS.WCF_Engine.Send_Data__Phaseout(700,
                            0,
                            IDSS.WCF_Engine.Sections.Location_Settings,
                            My_Page_ID,
                            New String() {v.Compile, v.Title},
                            vIDs.ToArray,
                            Nothing)
    End Sub
    Private Sub Transfer_MA__Location__Start()
        ' Sends the location and target account IDs as a pair, then rewrites both master account
        ' records below. None of these sends waits for a reply before the pricing step starts.
        IDSS.WCF_Engine.SendData(
                  4990,
                  IDSS.WCF_Engine.Sections.Location_Settings,
                  0,
                  My_Page_ID,
                  Nothing,
                  New Long() {transfer__Loc.Loc_ID, transfer__TargetMA.AutoNum},
                  Nothing
                  )

        'original
        Dim locIDs As String
        Dim loclist As New List(Of Long)
        Dim ma As New IDSS.Master_Account.Master_Account__Detail
        ' Builds the updated source record from the source's compiled form.
        ma.DeCompile(transfer__SourceMA.Compile)

        locIDs = ""
        ' Keeps every location except the moved one, both as a star-separated string and as a
        ' list. For example, Loc_List {4,7,9} with location 7 gives "4*9*" and {4,9}.
        For Each l As Long In transfer__SourceMA.Loc_List
            If l <> transfer__Loc.Loc_ID Then
                locIDs &= l.ToString & "*"
                loclist.Add(l)
            End If
        Next
        ma.Loc_IDs = locIDs

        ma.Loc_List.Clear()
        ma.Loc_List.AddRange(loclist.ToArray)

        IDSS.WCF_Engine.Send_Data__Phaseout(210, ma.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Location_Settings, 0)

        'new one
        Dim nma As New IDSS.Master_Account.Master_Account__Detail
        nma.DeCompile(transfer__TargetMA.Compile)
        ' The moved location comes first, and the target's own locations follow with duplicates
        ' dropped. For example, location 7 and target {3,7,5} give "7*3*5*".
        locIDs = transfer__Loc.Loc_ID.ToString & "*"
        loclist.Clear()
        loclist.Add(transfer__Loc.Loc_ID)
        For Each l As Long In transfer__TargetMA.Loc_List
            If Not loclist.Contains(l) Then
                locIDs &= l.ToString & "*"
                loclist.Add(l)
            End If
        Next

        nma.Loc_List.Clear()
        nma.Loc_List.AddRange(loclist.ToArray)
        nma.Loc_IDs = locIDs

        IDSS.WCF_Engine.Send_Data__Phaseout(210, nma.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Location_Settings, 0)
        Transfer_MA__Pricing_Books__Start()
    End Sub
    Private Sub Transfer_MA__Pricing_Books__Start()
        ' Every pricing book of the source account is reassigned and sent without waiting for
        ' replies. The invoice step then starts straight away.
        For Each pBook As IDSS.Pricing.Pricing_Group__Detail In IDSS.Pricing.Pricing_Groups
            If pBook.MA_ID = transfer__SourceMA.AutoNum Then
                For Each P2 As IDSS.Pricing.Pricing_Group__Detail In IDSS.Pricing.Pricing_Groups
                    If P2.MA_ID = transfer__TargetMA.AutoNum Then
                        ' A title clash with a target book, ignoring case, appends " from " and
                        ' the source title, capped at 50 characters and trimmed. For example,
                        ' "Standard" from a source titled "North" becomes "Standard from North".
                        If P2.Title.ToUpper = pBook.Title.ToUpper Then
                            pBook.Title &= " from " & transfer__SourceMA.Title
                            If pBook.Title.Length > 50 Then
                                pBook.Title = pBook.Title.Substring(0, 50).Trim
                            End If
                            Exit For
                        End If
                    End If
                Next
                pBook.MA_ID = transfer__TargetMA.AutoNum
                IDSS.WCF_Engine.SendData(1700,
                                    IDSS.WCF_Engine.Sections.Location_Settings,
                                    0,
                                    My_Page_ID,
                                    New String() {pBook.Compile},
                                    Nothing,
                                    Nothing)
            End If
        Next
        Transfer_MA__Invoice_Books__Start()
    End Sub
    Private Sub Transfer_MA__Invoice_Books__Start()
        ' Same reassignment and renaming as the pricing books. With prompting on, only Yes moves a
        ' book: No and Cancel skip just that book, and the loop goes on.
        For Each inv As IDSS.EI.Invoice_Books.EI_Books__Detail In IDSS.EI.Invoice_Books.Invoice_Book_List
            If inv.MA_ID = transfer__SourceMA.AutoNum Then
                If Prompt_For__Invoice_Books Then
                    If MessageBox.Show("Move " & inv.Title & "?", "Move Invoice Books", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                        For Each p2 As IDSS.EI.Invoice_Books.EI_Books__Detail In IDSS.EI.Invoice_Books.Invoice_Book_List
                            If p2.MA_ID = transfer__TargetMA.AutoNum Then
                                If p2.Title.ToUpper = inv.Title.ToUpper Then
                                    inv.Title &= " from " & transfer__SourceMA.Title
                                    If inv.Title.Length > 50 Then
                                        inv.Title = inv.Title.Substring(0, 50).Trim
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                        inv.MA_ID = transfer__TargetMA.AutoNum
                        IDSS.WCF_Engine.SendData(2700,
                                           IDSS.WCF_Engine.Sections.Location_Settings,
                                           0,
                                           My_Page_ID,
                                           New String() {inv.Compile},
                                           Nothing,
                                           Nothing)
                    End If
                Else

                    For Each p2 As IDSS.EI.Invoice_Books.EI_Books__Detail In IDSS.EI.Invoice_Books.Invoice_Book_List
                        If p2.MA_ID = transfer__TargetMA.AutoNum Then
                            If p2.Title.ToUpper = inv.Title.ToUpper Then
                                inv.Title &= " from " & transfer__SourceMA.Title
                                If inv.Title.Length > 50 Then
                                    inv.Title = inv.Title.Substring(0, 50).Trim
                                End If
                                Exit For
                            End If
                        End If
                    Next
                    inv.MA_ID = transfer__TargetMA.AutoNum
                    IDSS.WCF_Engine.SendData(2700,
                                       IDSS.WCF_Engine.Sections.Location_Settings,
                                       0,
                                       My_Page_ID,
                                       New String() {inv.Compile},
                                       Nothing,
                                       Nothing)
                End If
            End If
        Next

        ' Reached after every invoice book has been considered, whatever the prompt answers were.
        Transfer_MA__Update_Personnel()
    End Sub
    Private Sub Transfer_MA__Update_Personnel()
        ' Sends one 5140 per person without waiting. Replies remove entries from pLst_To_Move, and
        ' the last success starts Step5__Go.
        pLst_To_Move.Clear()
        pLst_To_Move.AddRange(IDSS.Personnel.Mgr.get_Personnel(transfer__SourceMA.AutoNum, False, 0).ToArray)
        If pLst_To_Move.Count = 0 Then
            Add_Note("No Personnel to Move")
            Step5__Go()
        Else
            Add_Note(String.Format("Starting on Personnel, {0}", pLst_To_Move.Count))
            For Each p As IDSS.Personnel.Personnel__Detail In pLst_To_Move
                ' Strings carry the ID, location and full name, of which s(0) and s(2) are read
                ' back in the reply. Longs carry the target AutoNum, Master_Location_New and
                ' Emp_ID.
                IDSS.WCF_Engine.SendData(5140,
                                   IDSS.WCF_Engine.Sections.Personnel,
                                   0,
                                   My_Page_ID,
                                   New String() {p.ID, p.Location, p.Name_Full},
                                   New Long() {transfer__TargetMA.AutoNum, p.Master_Location_New, p.Emp_ID},
                                   Nothing)
            Next
        End If
    End Sub
#End Region

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Go is enabled and labelled only when the chosen text resolves to a location.
        transfer__Loc = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
        If Not IsNothing(transfer__Loc) Then
            buttGO.Text = "Move " & transfer__Loc.Loc_Name__Full
            buttGO.Enabled = True
        Else
            buttGO.Enabled = False
        End If
    End Sub

    Private Sub frm_MA_Mover_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged

    End Sub
End Class
