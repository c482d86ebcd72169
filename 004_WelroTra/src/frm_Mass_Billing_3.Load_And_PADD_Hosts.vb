Imports Janus.Windows.GridEX
Partial Public Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

    Dim iProgress As Integer = 0

    ''' <summary>
    ''' Tags every request this form sends, so that replies raised for other pages on the shared
    ''' engine event can be told apart and ignored.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Dim My_Accounts As New List(Of IDSS.Billing.Billing_Account__Detail)
    Dim My_Profile_List As New List(Of IDSS.Billing.Profile__Detail)

    Dim Loc_Totals As New List(Of Loc_Detail)

    Dim Running__Special As Boolean = False
    Dim Running__Type As Integer = 0
    Dim Center_ID As Long = 0

    Private Billing_Types As New List(Of String)

    Private Locs_To_Check As New Queue(Of Long)
    Private MAs_To_Pull As New Queue(Of Long)
    Private PADD_Hosts As New List(Of IDSS.PADD.PADD_Host__Detail)
    Private topull_PADD As New Queue(Of IDSS.PADD.PADD_Host__Detail)

    ''' <summary>
    ''' Each of these four arrays has one slot per index of the global location array, from 0
    ''' through its upper bound.
    ''' </summary>
    Public loc_CD() As Integer = New Integer(mod_Location.Locs.Location.GetUpperBound(0)) {}
    Public loc_CF() As Integer = New Integer(mod_Location.Locs.Location.GetUpperBound(0)) {}
    Public loc_DF() As Integer = New Integer(mod_Location.Locs.Location.GetUpperBound(0)) {}
    Public loc_SF() As Integer = New Integer(mod_Location.Locs.Location.GetUpperBound(0)) {}

    Private Self_Disp_Totals As New List(Of Self_Details)

    Dim oWeb As Boolean = False
    Dim Locations_To_Pull As New Queue(Of String)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IDSS.Core.setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' The Load handler hides three tab pages and subscribes to replies before it sends any
    ''' request, so that no early reply can be missed.
    ''' </summary>
    Private Sub frm_Mass_Billing_3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        TabControl1.TabPages.Remove(tpAccountSettings)
        TabControl1.TabPages.Remove(tpProfiles)
        TabControl1.TabPages.Remove(tpAssignments)

        Center_ID = 9992058

        lblStatus.Text = "Loading. . ."
        pbProgress.Maximum = 100
        pbProgress.Minimum = 0
        pbProgress.Value = 0

        lblNewPeriod.Visible = False

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        Setup_Screen()


        ' Set to 2 just before the two Accounting requests below are sent.
        Sections_Complete = 2
        IDSS.WCF_Engine.Send_Data__Phaseout(9000, Nothing, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {Center_ID}, Nothing)
        IDSS.WCF_Engine.Send_Data__Phaseout(9010, Nothing, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {Center_ID}, Nothing)

        ' Selects the previous month, written as number and name. In March this gives "2)
        ' February", and in January AddMonths rolls back the year and gives "12) December".
        cmbMonth.Text = Now.AddMonths(-1).Month & ") " & MonthName(Now.AddMonths(-1).Month, False)

        Collect_Dates()

        With gxNotes

            ' Builds the notes grid in code. AutoNum holds each note's key but is hidden, and the
            ' descending sort puts the newest note first.
            .RootTable = New GridEXTable

            With .RootTable
                .Columns.Add("Created On")
                .Columns.Add("Created By")
                .Columns.Add("Notes")
                .Columns.Add("AutoNum").Visible = False

                .SortKeys.Add("Created On", Janus.Windows.GridEX.SortOrder.Descending)
            End With

        End With

        'Pull notes into mem
        IDSS.WCF_Engine.SendData(9500, IDSS.WCF_Engine.Sections.Advanced, 0, my_page_id, Nothing, Nothing, Nothing)
        'Pull PADD hosts into mem
        IDSS.WCF_Engine.SendData(15000, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, Nothing, Nothing)

    End Sub

    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            ' The engine raises this event for every page that is listening, so any reply without
            ' this form's ID is dropped.
            If r.Page_ID <> my_page_id Then Exit Sub

            ' Replies can arrive off the UI thread, so Invoke moves the handling onto the form's
            ' thread before any control is touched. If the form's handle is gone, Invoke throws
            ' and the Catch reports the error to the user.
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)

        Catch ex As Exception
            MessageBox.Show("Failed to process reply: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Routes each reply first by section and then by header code. A header number can mean
    ''' different things in different sections, for example 9000 under Accounting versus 9000 under
    ''' RServer.
    ''' </summary>
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        If r.Section = IDSS.WCF_Engine.Sections.Accounting Then
            Select Case r.header
                Case 9000
                    Unload__Accounts(r.Results)
                Case 9010
                    Unload__Profiles(r.Results)
                Case 9020
                    Unload__Loc_800s(r.Results)
                Case 9030
                    Add_Profile_Result(r)
                Case 9040
                    If r.Result_to_Boolean = False Then
                        MessageBox.Show("Failed to update Accounts")
                        Exit Sub
                    End If
                    ' Finds the account named in r.s(1) and updates it in place from the
                    ' serialized data in r.s(0). Both views are then redrawn.
                    Dim bill As IDSS.Billing.Billing_Account__Detail = Me.get_Account_Setting(r.s(1))
                    bill.DeCompile(r.s(0).ToString)

                    Refresh_Accounts()
                    Refresh_Simple()

                    'Used to populate the billing types
                    If Not String.IsNullOrEmpty(bill.Billing_Pref) Then
                        If Not Me.Billing_Types.Contains(bill.Billing_Pref) Then
                            Me.Billing_Types.Add(bill.Billing_Pref)
                            Me.Billing_Types.Sort()
                        End If
                    End If
                Case 9050
                    Remove_Account__Result(r.Result_to_Boolean)
                Case 9060
                    Profile_Delete(r.Result_to_Boolean)
                Case 9070
                    Profile_Update(r)
                Case 9080
                    Account_Add__Result(r)
            End Select
        ElseIf r.Section = IDSS.WCF_Engine.Sections.Advanced Then
            Select Case r.header
                Case 6000
                    ' r.s(0) tells the two kinds of location check apart. "2" reports the result
                    ' in a message box. "1" lists the location in lvNoLocs only when the count it
                    ' returns is above zero.
                    If r.s(0) = "2" Then
                        If String.IsNullOrEmpty(r.Results) Then
                            MessageBox.Show("Failed to Check Location")
                        ElseIf r.Result_to_Long > 0 Then
                            MessageBox.Show("This Location is Active")
                        Else
                            MessageBox.Show("This Location is not Active")
                        End If
                    ElseIf r.s(0) = "1" Then
                        If r.Result_to_Long > 0 Then
                            Dim l As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(r.l(0))

                            lvNoLocs.Items.Add(l.Loc_Name__Full).SubItems.Add(IDSS.Master_Account.MA_Mgr.Get_MA__Title__By_MA_ID(l.MA_ID))

                        End If
                    End If
                Case 8000
                    Pull_Report__Arrived(r.Results, False)
                Case 8010
                    Pull_Report__Arrived(r.Results, True)
                Case 8020
                    Pull_Report__MA_Arrived(r.Results, r.l(0))
                Case 8040
                    ' The reply only identifies the host. The stored host with the same MA_Host_ID
                    ' is the object that receives the total, and then the next master account is
                    ' requested, so these replies arrive one after another.
                    Dim p As New IDSS.PADD.PADD_Host__Detail
                    p.Decompile(r.s(2).ToString)
                    p = get_PADD_Host(p.MA_Host_ID)
                    p.Total = CInt(r.Results)

                    Pull_Report__Next_MA()
                Case 9500
                    Decompile_Notes(r.Results)
                Case 9510
                    If r.Result_to_Long = 0 Then
                        MessageBox.Show("Failed to Add Note")
                        Exit Sub
                    End If
                    Dim n As New IDSS.Billing.Billing_Notes__Detail
                    n.Decompile(r.s(0).ToString)
                    n.AutoNum = r.Result_to_Long()

                    Decompile_Notes(n.Compile)
            End Select
        ElseIf r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
            Select Case r.header
                Case 15000
                    Decompiling_PADD_Hosts(r.Results)
                Case 50100
                    If r.Result_to_Boolean = False Then
                        MessageBox.Show("Failed to update status")
                        Exit Sub
                    End If


                    ' Updates the status on every location in the shared list whose ID matches, so
                    ' that Refresh_Simple draws the new status.
                    For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                        If l.Loc_ID = r.Loc_ID Then
                            l.Status = r.s(0)
                        End If
                    Next

                    Refresh_Simple()
            End Select
        ElseIf r.Section = IDSS.WCF_Engine.Sections.RServer Then
            ' Every RServer reply that is handled here goes to Pull_Report__Arrived with the flag
            ' set to True.
            Select Case r.header
                Case 9000
                    Pull_Report__Arrived(r.Results, True)
                Case 9010
                    Pull_Report__Arrived(r.Results, True)
                Case 9030
                Case 9040
                    Pull_Report__Arrived(r.Results, True)
            End Select
        End If
    End Sub

    Private Sub Decompile_Notes(data As String)
        Dim n As IDSS.Billing.Billing_Notes__Detail
        Dim r As Janus.Windows.GridEX.GridEXRow

        While Not String.IsNullOrEmpty(data)
            n = New IDSS.Billing.Billing_Notes__Detail
            n.Decompile(data)

            r = gxNotes.AddItem

            r.BeginEdit()
            ' Creation times are converted with ToLocalTime before they are shown.
            r.Cells("Created On").Value = n.DT_Created.ToLocalTime
            r.Cells("Created By").Value = n.Created_By
            r.Cells("Notes").Value = n.Notes
            r.Cells("AutoNum").Value = n.AutoNum
            r.EndEdit()
        End While

        ' Column widths are fitted once, after all rows have been added.
        gxNotes.AutoSizeColumns()
    End Sub

    Private Sub Decompiling_PADD_Hosts(data As String)
        While Not String.IsNullOrEmpty(data)
            Dim p As New IDSS.PADD.PADD_Host__Detail
            p.Decompile(data)
            PADD_Hosts.Add(p)
        End While
    End Sub

End Class
