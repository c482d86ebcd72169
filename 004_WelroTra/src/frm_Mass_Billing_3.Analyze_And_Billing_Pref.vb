' Adds to the mass-billing form the actions run on rows selected in the gxSimple grid. Location
' analysis is a queue walk: the start method fills Locs_To_Check with Loc IDs, sets pbProgress and
' sends the first request, and each call to the next method dequeues one ID, moves the bar and
' sends one more request. Account edits share one pattern: look up the account by the row's
' Account ID, build a new detail object from its compiled form, change one field and send code
' 9040 with the compiled text and the ID. With several rows selected the user is prompted once and
' each account is sent once. With one row the prompt shows the current value. Other handlers set a
' location's status, switch the view label and add a billing note.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-location tallies: amounts, seconds, call count, roll-to target, and counts by kind (EDU,
    ''' self dispatch, input, SMS).
    ''' </summary>
    Private Class Loc_Detail
        Public Amounts() As Long
        Public Seconds As Integer
        Public Loc_ID As Long
        Public Call_Count As Long
        Public Roll_To As String
        Public Sec_Total As Long

        Public EDU_Count As Integer
        Public Self_Dispatch_Count As Integer
        Public Input_Count As Integer
        Public SMS_Count As Integer
    End Class
    ''' <summary>
    ''' Pairs a center and a location with a Long total.
    ''' </summary>
    Private Class Self_Details
        Public Center As String
        Public Total As Long
        Public Location As String
    End Class

    Private Sub Analyze_Locations__Start()
        ' With nothing selected, the queue and progress bar are left as they were.
        If gxSimple.SelectedItems.Count = 0 Then Exit Sub

        ' Clearing first drops IDs left from an earlier run, so the bar's maximum counts only this
        ' selection.
        Locs_To_Check.Clear()
        For Each it As GridEXSelectedItem In gxSimple.SelectedItems
            Locs_To_Check.Enqueue(it.GetRow.Cells("Loc ID").Value)
        Next

        ' do it
        pbProgress.Value = 0
        ' Maximum is the queue length before any dequeue, e.g. 5 selected rows gives 5.
        pbProgress.Maximum = Locs_To_Check.Count
        ' Only the first location is sent here; the rest wait in the queue, one per later call of
        ' this method.
        Analyze_Locations__Next()
    End Sub

    Private Sub Analyze_Locations__Next()
        ' An empty queue ends the run without sending anything.
        If Locs_To_Check.Count = 0 Then Exit Sub

        ' Dequeue shrinks the queue, which is what the progress line below counts.
        Dim lLoc As Long = Locs_To_Check.Dequeue

        ' progress
        pbProgress.Value = pbProgress.Maximum - Locs_To_Check.Count

        ' send
        WCF_Engine.Send_Data__Phaseout(6000, lLoc, WCF_Engine.Sections.Advanced, my_page_id, {"1"}, {lLoc}, Nothing)

    End Sub
    ''' <summary>
    ''' Per-location billing totals: Double amounts for charged, discounted and self, matching Long
    ''' counts, moves between those classes, and counts by call outcome.
    ''' </summary>
    Private Structure strucBillingLocs
        Dim dCharge As Double
        Dim dDiscounted As Double
        Dim dSelf As Double
        Dim sNotes As String
        Dim lCharged As Long
        Dim lDiscounted As Long
        Dim lSelf As Long
        Dim lFree As Long
        Dim Discounted_To_Free As Long
        Dim Charged_To_Free As Long
        Dim Charged_To_Discounted As Long
        Dim LocName As String
        Dim lS_Complete As Long
        Dim lS_Cancel As Long
        Dim lS_GOA As Long
        Dim lS_Quote As Long
        Dim lS_Other As Long
        Dim lS_LS_Cat As Long
        Dim lEDU As Long
        Dim lMsg As Long
        Dim lETA As Long
        Dim lCancellation As Long
    End Structure
    ''' <summary>
    ''' Sets Self_Dispatch_Rate. A blank answer, once trimmed, stops the edit and nothing is sent.
    ''' </summary>
    Private Sub menu__Rates(sender As Object, e As EventArgs)
        Dim sRate As String
        Dim c_Rate As Decimal = 0
        If gxSimple.SelectedItems.Count > 1 Then
            ' Holds account IDs already sent, so rows that share an account send one update, e.g.
            ' three rows on two accounts give two sends.
            Dim Done_Acc As New List(Of String)

            ' With several rows the prompt has no default, since the rows may hold different
            ' rates.
            sRate = InputBox("Enter Rates", "Rates").Trim
            If Not String.IsNullOrEmpty(sRate) Then
                c_Rate = Currency.Cleand(sRate)

                Dim s_Account As Billing.Billing_Account__Detail
                Dim sn_Accounnt As Billing.Billing_Account__Detail
                For Each it As GridEXSelectedItem In gxSimple.SelectedItems
                    s_Account = get_Account_Setting(it.GetRow.Cells("Account ID").Value)
                    If IsNothing(s_Account) = False Then
                        If Done_Acc.Contains(s_Account.ID) = False Then
                            Done_Acc.Add(s_Account.ID)
                            sn_Accounnt = New Billing.Billing_Account__Detail
                            ' The new object is filled from the compiled form of the looked-up
                            ' account, and only the rate is changed on it.
                            sn_Accounnt.DeCompile(s_Account.Compile)
                            sn_Accounnt.Self_Dispatch_Rate = c_Rate
                            ' Code 9040 in the Accounting section takes the compiled account and
                            ' its ID; every account edit in this file ends this way.
                            WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                        End If
                    End If
                Next
            End If

        Else
            Dim s_Account As Billing.Billing_Account__Detail = get_Account_Setting(gxSimple.SelectedItems(0).GetRow.Cells("Account ID").Value)
            If IsNothing(s_Account) = False Then

                ' Single row: the prompt starts with the current rate in currency format ("c").
                sRate = InputBox("Enter Rates", "Rates", s_Account.Self_Dispatch_Rate.ToString("c")).Trim
                If Not String.IsNullOrEmpty(sRate) Then
                    c_Rate = Currency.Cleand(sRate)

                    Dim sn_Accounnt As New Billing.Billing_Account__Detail
                    sn_Accounnt.DeCompile(s_Account.Compile)
                    sn_Accounnt.Self_Dispatch_Rate = c_Rate
                    WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike the rate handler, the answer is not checked for blank, so an empty answer is sent as
    ''' an empty Billing_Pref.
    ''' </summary>
    Private Sub menu__Billing_Pref__Custom(sender As MenuItem, e As EventArgs)
        Dim sPref As String = ""

        If gxSimple.SelectedItems.Count > 1 Then
            Dim Done_Acc As New List(Of String)

            sPref = InputBox("Enter Billing Pref", "Billing Pref").Trim

            Dim s_Account As Billing.Billing_Account__Detail
            Dim sn_Accounnt As Billing.Billing_Account__Detail
            For Each it As GridEXSelectedItem In gxSimple.SelectedItems
                s_Account = get_Account_Setting(it.GetRow.Cells("Account ID").Value)
                If IsNothing(s_Account) = False Then
                    ' The same dedupe as the rate handler: each account ID is sent at most once
                    ' per click.
                    If Done_Acc.Contains(s_Account.ID) = False Then
                        Done_Acc.Add(s_Account.ID)
                        sn_Accounnt = New Billing.Billing_Account__Detail
                        sn_Accounnt.DeCompile(s_Account.Compile)
                        sn_Accounnt.Billing_Pref = sPref
                        WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                    End If
                End If
            Next
        Else
            Dim s_Account As Billing.Billing_Account__Detail = get_Account_Setting(gxSimple.SelectedItems(0).GetRow.Cells("Account ID").Value)
            If IsNothing(s_Account) = False Then
                ' The prompt starts with the account's current preference.
                sPref = InputBox("Enter Billing Pref", "Billing Pref", s_Account.Billing_Pref).Trim
                Dim sn_Accounnt As New Billing.Billing_Account__Detail
                sn_Accounnt.DeCompile(s_Account.Compile)
                sn_Accounnt.Billing_Pref = sPref
                WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
            End If
        End If


    End Sub
    ''' <summary>
    ''' The preference is the clicked menu item's text, so there is no prompt.
    ''' </summary>
    Private Sub menu__Billing_Pref(sender As MenuItem, e As EventArgs)
        Dim sPref As String = sender.Text

        If gxSimple.SelectedItems.Count > 1 Then
            Dim Done_Acc As New List(Of String)

            Dim s_Account As Billing.Billing_Account__Detail
            Dim sn_Accounnt As Billing.Billing_Account__Detail
            For Each it As GridEXSelectedItem In gxSimple.SelectedItems
                s_Account = get_Account_Setting(it.GetRow.Cells("Account ID").Value)
                If IsNothing(s_Account) = False Then
                    If Done_Acc.Contains(s_Account.ID) = False Then
                        Done_Acc.Add(s_Account.ID)
                        sn_Accounnt = New Billing.Billing_Account__Detail
                        sn_Accounnt.DeCompile(s_Account.Compile)
                        sn_Accounnt.Billing_Pref = sPref
                        WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                    End If
                End If
            Next
        Else
            Dim s_Account As Billing.Billing_Account__Detail = get_Account_Setting(gxSimple.SelectedItems(0).GetRow.Cells("Account ID").Value)
            If IsNothing(s_Account) = False Then
                Dim sn_Accounnt As New Billing.Billing_Account__Detail
                sn_Accounnt.DeCompile(s_Account.Compile)
                sn_Accounnt.Billing_Pref = sPref
                WCF_Engine.Send_Data__Phaseout(9040, 0, WCF_Engine.Sections.Accounting, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works per location, not per account: each selected row is sent, with no dedupe.
    ''' </summary>
    Private Sub menu__Billing_Pref_Loc(sender As MenuItem, e As EventArgs)
        Dim sPref As String = sender.Text

        Dim s As String
        For Each it As GridEXSelectedItem In gxSimple.SelectedItems
            s = it.GetRow.Cells("Loc ID").Value

            ' Looks up the account by the Loc ID string and the Location cell, and the call's name
            ' says it also creates one. The preference is set straight on the returned object, not
            ' on a rebuilt copy.
            Dim s_Account = get_Account_Setting__and_Create(s, it.GetRow.Cells("Location").Value)
            s_Account.Billing_Pref = sPref
            ' SendData takes the section before the 0, the reverse of the order used with
            ' Send_Data__Phaseout.
            WCF_Engine.SendData(9040, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {s_Account.Compile, s_Account.ID}, Nothing, Nothing)
        Next
    End Sub

    Private Sub menu__Contact_Email(sender As Object, e As EventArgs)
        ' Code 1 selects the email field in menu__Set_Contact.
        menu__Set_Contact(1)
    End Sub

    Private Sub menu__Contact_Number(sender As Object, e As EventArgs)
        ' Code 3 selects the number field.
        menu__Set_Contact(3)
    End Sub

    Private Sub menu__Contact_Name(sender As Object, e As EventArgs)
        ' Code 2 selects the name field.
        menu__Set_Contact(2)
    End Sub

    ''' <summary>
    ''' i picks the field: 1 email, 2 name, 3 number. The same code drives both the prompt and the
    ''' field set, so they always match.
    ''' </summary>
    Private Sub menu__Set_Contact(i As Integer)
        Dim s_contact As String = ""

        If gxSimple.SelectedItems.Count > 1 Then
            Dim Done_Acc As New List(Of String)

            ' Several rows: one prompt with no default, and its answer goes to every distinct
            ' account.
            Select Case i
                Case 1
                    s_contact = InputBox("Enter Contact Email", "Contact Email").Trim
                Case 2
                    s_contact = InputBox("Enter Contact Name", "Contact Name").Trim
                Case 3
                    s_contact = InputBox("Enter Contact Number", "Contact Number").Trim
            End Select

            Dim s_Account As Billing.Billing_Account__Detail
            Dim sn_Accounnt As Billing.Billing_Account__Detail
            For Each it As GridEXSelectedItem In gxSimple.SelectedItems
                s_Account = get_Account_Setting(it.GetRow.Cells("Account ID").Value)
                If IsNothing(s_Account) = False Then
                    If Done_Acc.Contains(s_Account.ID) = False Then
                        Done_Acc.Add(s_Account.ID)
                        sn_Accounnt = New Billing.Billing_Account__Detail
                        sn_Accounnt.DeCompile(s_Account.Compile)

                        ' Each account is rebuilt from its compiled form, and only the chosen
                        ' contact field changes.
                        Select Case i
                            Case 1
                                sn_Accounnt.Contact_Email = s_contact
                            Case 2
                                sn_Accounnt.Contact_Name = s_contact
                            Case 3
                                sn_Accounnt.Contat_Number = s_contact
                        End Select
                        WCF_Engine.SendData(9040, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                    End If
                End If
            Next
        Else
            Dim s_Account As Billing.Billing_Account__Detail = get_Account_Setting(gxSimple.SelectedItems(0).GetRow.Cells("Account ID").Value)
            If IsNothing(s_Account) = False Then

                ' One row: the prompt starts with that account's current value for the chosen
                ' field.
                Select Case i
                    Case 1
                        s_contact = InputBox("Enter Contact Email", "Contact Email", s_Account.Contact_Email).Trim
                    Case 2
                        s_contact = InputBox("Enter Contact Name", "Contact Name", s_Account.Contact_Name).Trim
                    Case 3
                        s_contact = InputBox("Enter Contact Number", "Contact Number", s_Account.Contat_Number).Trim
                End Select

                Dim sn_Accounnt As New Billing.Billing_Account__Detail
                sn_Accounnt.DeCompile(s_Account.Compile)
                Select Case i
                    Case 1
                        sn_Accounnt.Contact_Email = s_contact
                    Case 2
                        sn_Accounnt.Contact_Name = s_contact
                    Case 3
                        sn_Accounnt.Contat_Number = s_contact
                End Select
                WCF_Engine.SendData(9040, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the account's Notes whole with the trimmed answer; a blank answer is sent as empty
    ''' notes.
    ''' </summary>
    Private Sub menu__Notes(sender As Object, e As EventArgs)
        Dim s_notes As String = ""

        If gxSimple.SelectedItems.Count > 1 Then
            Dim Done_Acc As New List(Of String)

            s_notes = InputBox("Enter notes", "Notes").Trim

            Dim s_Account As Billing.Billing_Account__Detail
            Dim sn_Accounnt As Billing.Billing_Account__Detail
            For Each it As GridEXSelectedItem In gxSimple.SelectedItems
                s_Account = get_Account_Setting(it.GetRow.Cells("Account ID").Value)
                If IsNothing(s_Account) = False Then
                    ' Dedupe by account ID, as in the other bulk edits.
                    If Done_Acc.Contains(s_Account.ID) = False Then
                        Done_Acc.Add(s_Account.ID)
                        sn_Accounnt = New Billing.Billing_Account__Detail
                        sn_Accounnt.DeCompile(s_Account.Compile)
                        sn_Accounnt.Notes = s_notes
                        WCF_Engine.SendData(9040, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
                    End If
                End If
            Next
        Else
            Dim s_Account As Billing.Billing_Account__Detail = get_Account_Setting(gxSimple.SelectedItems(0).GetRow.Cells("Account ID").Value)
            If IsNothing(s_Account) = False Then


                ' The prompt starts with the current notes so they can be edited rather than
                ' retyped.
                s_notes = InputBox("Enter notes", "Notes", s_Account.Notes).Trim

                Dim sn_Accounnt As New Billing.Billing_Account__Detail
                sn_Accounnt.DeCompile(s_Account.Compile)
                sn_Accounnt.Notes = s_notes
                WCF_Engine.SendData(9040, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {sn_Accounnt.Compile, s_Account.ID}, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The status is the clicked menu item's text, applied to each selected row's location.
    ''' </summary>
    Private Sub menu__Update_Status(sender As MenuItem, e As EventArgs)
        Dim sStatus As String = sender.Text

        Dim Loc_ID As Long
        For Each it As GridEXSelectedItem In gxSimple.SelectedItems
            ' sLong turns the cell value into a Long for the lookup.
            Loc_ID = sLong(it.GetRow.Cells("Loc ID").Value)
            ' Only locations that Get_Location finds are sent; other rows are skipped.
            If IsNothing(IDSS.Location.Locations.Get_Location(Loc_ID)) = False Then
                ' Code 50100 in Location_Settings takes the status and a log title built for
                ' "Status".
                WCF_Engine.Send_Data__Phaseout(50100, Loc_ID, WCF_Engine.Sections.Location_Settings, my_page_id, {sStatus, Loggingx.Logger.Title_This("Status")}, Nothing, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Switches the button label between the two view texts, then reloads the grid.
    ''' </summary>
    Private Sub tsbuttView_Junk_Click(sender As Object, e As EventArgs) Handles tsbuttView_Junk.Click
        If tsbuttView_Junk.Text = "View:  All Locations" Then
            tsbuttView_Junk.Text = "View:  Active"
        Else
            tsbuttView_Junk.Text = "View:  All Locations"
        End If

        Refresh_Simple()
    End Sub

    Private Sub AddNoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNoteToolStripMenuItem.Click

        ' A blank or whitespace-only note is dropped and nothing is sent.
        Dim s As String = InputBox("Enter Note", "").Trim
        If String.IsNullOrEmpty(s) = False Then

            Dim bill_note As New Billing.Billing_Notes__Detail
            bill_note.Notes = s
            ' Created time is stored in UTC, with the current user's display name as the creator.
            bill_note.DT_Created = Now.ToUniversalTime
            bill_note.Created_By = My_Settings.MeMe.Display_Name
            ' Code 9510 carries only the compiled note; no account or location ID is sent with it.
            WCF_Engine.SendData(9510, WCF_Engine.Sections.Advanced, 0, Me.my_page_id, {bill_note.Compile}, Nothing, Nothing)

        End If

    End Sub
End Class
