' Edits one pricing profile: on load it unpacks the profile's delimited strings (time-code ranges,
' miscellaneous values, and vehicle groups with their make/model/year rows) into Janus grids and
' text boxes, after Setup_GX has defined the column keys those rows are written into. Time-code
' rows are edited through side editors: the selection handler loads a row into them, and the
' update, add and delete buttons write back to the grid. Saving re-serialises the grids and sends
' a pp__config_save request tagged with my_page_id. Replies arrive through Req.Response, are
' filtered by page ID and handed to the UI thread before Connection__Response__Action acts on
' them. Selected_PP and No_PW_Required, set by the constructors, decide the title, the password
' panel, the default-profile checks and the upgrade menu item.
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.MM
Imports WCF_Engine
Imports WCF_Engine.Enums
Imports WCF_Engine.Interfaces

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtCode.Text = ""
        ' Starts from an empty profile, and the change code is required on save because
        ' No_PW_Required is False.
        Selected_PP = New Pricing_Profile__Detail
        No_PW_Required = False
    End Sub
    Public Sub New(ByRef Selected_Profile As Pricing_Profile__Detail, No_PW As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtCode.Text = ""
        Selected_PP = New Pricing_Profile__Detail
        Selected_PP.Decompile(Selected_Profile.Compile)
        ' When True, the change-code panel is collapsed on load and the save button skips the
        ' change-code check.
        No_PW_Required = No_PW
    End Sub

    Private Sub frm_Pricing_Profile_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Text = Selected_PP.Title
        ' Subscribes to the shared request channel; only responses carrying this form's my_page_id
        ' are acted on.
        AddHandler Req.Response, AddressOf Connection__Response
        If No_PW_Required Then
            SplitContainer4.Panel2Collapsed = True

        End If
        ' Fills an 11-entry palette running from green through to red; slots 0 and 1 share a
        ' colour, and so do slots 9 and 10.
        Colors(0) = Color.LightGreen
        Colors(1) = Color.LightGreen
        Colors(2) = Color.GreenYellow
        Colors(3) = Color.Khaki
        Colors(4) = Color.LemonChiffon
        Colors(5) = Color.Yellow
        Colors(6) = Color.Gold
        Colors(7) = Color.Orange
        Colors(8) = Color.Coral
        Colors(9) = Color.Red
        Colors(10) = Color.Red

        ' Must run before any AddItem below, because rows are filled by column key and the keys
        ' only exist once Setup_GX has built the tables.
        Setup_GX()

        Dim acb As UIComboBoxItem
        Dim m As Make__Detail = Nothing
        For Each m In Mgr.LSMakes
            acb = New UIComboBoxItem
            acb.Text = m.Name
            acb.Value = m.MyID
            cmbMakes.Items.Add(acb)
        Next

        'Timecodes
        Dim s As String = Selected_PP.TC_Range
        Dim rr As GridEXRow
        gxTimeCodes.ClearItems()
        ' TC_Range holds four "<"-terminated fields per time code (title, start date-time, end
        ' date-time, charge), in the layout buttSaveChanges writes. CutIt takes each field off the
        ' front of s, which is what ends the loop. For example, "Day<01/01/2000 8:00 AM<01/01/2000
        ' 5:00 PM<45<" gives one row: Day, 8:00 AM, 5:00 PM, 45.
        While Not s = ""
            rr = gxTimeCodes.AddItem
            rr.BeginEdit()
            rr.Cells("Time Range").Value = CutIt(s, "<")
            ' CDate needs the stored value to parse as a date-time; only the time part is shown in
            ' the grid.
            rr.Cells("Start Time").Value = CDate(CutIt(s, "<")).ToShortTimeString
            rr.Cells("End Time").Value = CDate(CutIt(s, "<")).ToShortTimeString
            rr.Cells("Charge").Value = CutIt(s, "<")
            rr.EndEdit()
        End While

        s = Selected_PP.Misc
        ' Misc is a run of "api6"-terminated values read strictly by position, so this order must
        ' match the order in which sMisc is built on save, field for field, including txtHS_Stand
        ' being read twice.
        txtProg_None.Text = Cut(s, "api6")
        txtProg_Req.Text = Cut(s, "api6")
        txtHS_HS.Text = Cut(s, "api6")
        txtHS_Stand.Text = Cut(s, "api6")
        txtHS_Stand.Text = Cut(s, "api6")
        txtLockedOut.Text = Cut(s, "api6")
        txtRes_Base.Text = Cut(s, "api6")
        txtWorking_Has.Text = Cut(s, "api6")
        txtWorking_Without.Text = Cut(s, "api6")
        txtKeys__Free.Text = Cut(s, "api6")
        txtKeys__CostPer.Text = Cut(s, "api6")

        'Remove these pages
        UiTab1.TabPages.Remove(UiTabPage3)
        UiTab1.TabPages.Remove(UiTabPage5)

        ' SVP holds one entry per vehicle group, each terminated by "}C/Rx". Within an entry, the
        ' header sits before "l7;r" and the vehicle rows follow it.
        s = Selected_PP.SVP
        Dim sVG As String
        Dim sV As String
        While Not s = ""
            sVG = Cut(s, "}C/Rx")
            ' Cut takes the header off sVG, leaving only the vehicle rows in sVG for the inner
            ' loop.
            sV = Cut(sVG, "l7;r")

            rr = gxVehicleGroups.AddItem
            rr.BeginEdit()
            ' Header fields are "Qiiq"-separated and read in a fixed order: ID, Group, Price,
            ' Quotable, Message, Price2, Override.
            rr.Cells("ID").Value = Cut(sV, "Qiiq")
            rr.Cells("Group").Value = Cut(sV, "Qiiq")
            rr.Cells("Price").Value = Cut(sV, "Qiiq")
            rr.Cells("Quotable").Value = sBool(Cut(sV, "Qiiq"))
            rr.Cells("Message").Value = Cut(sV, "Qiiq")
            rr.Cells("Price2").Value = Cut(sV, "Qiiq")
            rr.Cells("Override").Value = sBool(Cut(sV, "Qiiq"))
            rr.EndEdit()

            Dim i As Integer

            ' Each vehicle row is three "Qiiq"-separated fields (make ID, model ID, year range),
            ' added as a child row under the group's header row.
            While sVG <> ""
                Dim rr2 As GridEXRow = gxVehicleGroups.AddItem(rr, gxVehicleGroups.RootTable.ChildTables(0))
                rr2.BeginEdit()
                'Make_ID //Model_ID
                i = sInt(Cut(sVG, "Qiiq"))
                rr2.Cells("Make_ID").Value = i
                ' An ID of 0 or less, or one Mgr cannot resolve, leaves the Make name cell blank
                ' while the ID is still stored.
                If i > 0 Then
                    m = Mgr.get_Make(i, False)
                    If Not IsNothing(m) Then
                        rr2.Cells("Make").Value = m.Name
                    End If
                End If
                Dim mm As Model__Detail
                i = sInt(Cut(sVG, "Qiiq"))
                rr2.Cells("Model_ID").Value = i
                If i > 0 Then
                    mm = Mgr.get_Model(i, False)
                    If Not IsNothing(mm) Then
                        rr2.Cells("Model").Value = mm.Name
                    End If
                End If
                rr2.Cells("Year Range").Value = Cut(sVG, "Qiiq")
                rr2.EndEdit()
            End While
        End While

        gxVehicleGroups.AutoSizeColumns()


        Refresh_Analysis()

        ' ID 1 is the profile that buttSaveChanges treats as the default and restricts to
        ' administrators; the upgrade option is hidden for it.
        If Selected_PP.ID = 1 Then
            UpgradeToV2ToolStripMenuItem.Visible = False
        End If

    End Sub
    Private Sub Connection__Response(ByVal r As Request_Details)
        ' Responses for other pages are ignored, so several forms can share Req.Response without
        ' handling each other's replies.
        If r.Page_ID = my_page_id Then

            Try
                ' Invoke runs the action on the thread that owns the form's controls, as Windows
                ' Forms requires; any exception it throws is discarded.
                Invoke(New Delegate__Response(AddressOf Connection__Response__Action), (New Object() {r}))

            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(ByVal r As Request_Details)
        Select Case r.header
            Case IDSS_Exchange__Headers.pp__get
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile not found", "Import Profile")
                Else
                    Dim PDD As New Pricing_Profile__Detail
                    PDD.Decompile(r.Results.ToString())
                    Import__From_PP(PDD)
                End If
            Case IDSS_Exchange__Headers.pp__config_save
                ' Restores the caption set while saving. On failure, Changes_Made is called again;
                ' on success the save button stays disabled from the save click.
                buttSaveChanges.Text = "Save All Profile Changes"
                If r.Result_to_Boolean = False Then
                    MessageBox.Show("Failed to save")
                    Changes_Made()
                End If
            Case IDSS_Exchange__Headers.pp__update_to_v2
                ' A successful upgrade closes the form. A failure re-enables the menu item so the
                ' upgrade can be tried again.
                If r.Result_to_Boolean = True Then
                    MessageBox.Show("Upgrade Success")
                    Me.Close()
                Else
                    MessageBox.Show("Failed to Upgrade")
                    UpgradeToV2ToolStripMenuItem.Enabled = True
                End If
        End Select
    End Sub

#Region "Profile"
    Private Sub Setup_GX()
        ' Analysis grid grouped by Make, with rows sorted by Make then Model.
        gxAna.RootTable = New GridEXTable
        gxAna.RootTable.Columns.Add("Make")
        gxAna.RootTable.Columns.Add("Model")
        gxAna.RootTable.Columns.Add("Note").Visible = False
        gxAna.RootTable.SortKeys.Add("Make")
        gxAna.RootTable.SortKeys.Add("Model")
        gxAna.RootTable.Groups.Add("Make")

        ' Duplicates grid: same sort as the analysis grid, but Note is visible and a hidden Groups
        ' column is added.
        gxAna_Dups.RootTable = New GridEXTable
        gxAna_Dups.RootTable.Columns.Add("Make")
        gxAna_Dups.RootTable.Columns.Add("Model")
        gxAna_Dups.RootTable.Columns.Add("Note")
        gxAna_Dups.RootTable.Columns.Add("Groups").Visible = False
        gxAna_Dups.RootTable.SortKeys.Add("Make")
        gxAna_Dups.RootTable.SortKeys.Add("Model")

        '*************************** Time Codes ***************************
        gxTimeCodes.RootTable = New GridEXTable

        '*************************** Membership Gift ***************************
        gxMG.RootTable = New GridEXTable
        Dim GC As New GridEXColumn("ID")
        GC.Visible = False
        gxMG.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Enable")
        gxMG.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Title")
        gxMG.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Description")
        gxMG.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Author")
        gxMG.RootTable.Columns.Add(GC)

        '*************************** Vehicle G ***************************
        gxVehicleGroups.RootTable = New GridEXTable
        ' Vehicle groups are shown as a hierarchy: header rows in the root table, and
        ' make/model/year rows in the single child table gX. Load and save both address that table
        ' as ChildTables(0).
        gxVehicleGroups.RootTable.AllowChildTableGroups = InheritableBoolean.True
        gxVehicleGroups.RootTable.HierarchicalMode = HierarchicalMode.UseChildTables
        gxVehicleGroups.Hierarchical = True
        Dim gX As New GridEXTable

        GC = New GridEXColumn("ID")
        GC.Visible = False
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Group")
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Price")
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Price2")
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Quotable", ColumnType.CheckBox)
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Override", ColumnType.CheckBox)
        ' The cell key stays "Override" for load and save; only the header text differs.
        GC.Caption = "Include TC Amt"
        gxVehicleGroups.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Message")
        gxVehicleGroups.RootTable.Columns.Add(GC)

        ' Hidden Make_ID and Model_ID carry the numeric keys that save reads back; the visible
        ' Make and Model hold names looked up on load.
        GC = New GridEXColumn("Make")
        gX.Columns.Add(GC)
        GC = New GridEXColumn("Model")
        gX.Columns.Add(GC)
        GC = New GridEXColumn("Make_ID")
        GC.Visible = False
        gX.Columns.Add(GC)
        GC = New GridEXColumn("Model_ID")
        GC.Visible = False
        gX.Columns.Add(GC)
        GC = New GridEXColumn("Year Range")
        gX.Columns.Add(GC)

        gxVehicleGroups.RootTable.ChildTables.Add(gX)

        '*************************** Vehicles ***************************
        gxVehicles.RootTable = New GridEXTable
        GC = New GridEXColumn("Make")
        gxVehicles.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Model")
        gxVehicles.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Make_ID")
        GC.Visible = False
        gxVehicles.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Model_ID")
        GC.Visible = False
        gxVehicles.RootTable.Columns.Add(GC)
        GC = New GridEXColumn("Year Range")
        gxVehicles.RootTable.Columns.Add(GC)
        ' Vehicles list kept sorted by Make, then Model, then Year Range.
        gxVehicles.AutomaticSort = True
        gxVehicles.RootTable.SortKeys.Add("Make")
        gxVehicles.RootTable.SortKeys.Add("Model")
        gxVehicles.RootTable.SortKeys.Add("Year Range")

        '*************************** Timecodes ***************************
        GC = New GridEXColumn("Time Range")
        ' Column keys here must match the cell names used in Load, the time-code buttons and the
        ' save routine.
        GC.Width = 120
        gxTimeCodes.RootTable.Columns.Add(GC)

        GC = New GridEXColumn("Start Time")
        GC.Width = 100
        gxTimeCodes.RootTable.Columns.Add(GC)

        GC = New GridEXColumn("End Time")
        GC.Width = 100
        gxTimeCodes.RootTable.Columns.Add(GC)

        GC = New GridEXColumn("Charge")
        GC.Width = 80
        gxTimeCodes.RootTable.Columns.Add(GC)

        GC = New GridEXColumn("Programming")
        GC.Width = 200
    End Sub

#End Region

    Private Sub txtD1_TextChanged(sender As Object, e As System.EventArgs)
        ' Has no Handles clause, so it runs only where it is wired up. The Focused test counts
        ' typing by the user as a change, but not text set in code.
        If DirectCast(sender, TextBox).Focused Then Changes_Made()
    End Sub

    Private Sub txtCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtCode.TextChanged
        ' Yellow flags the change code as still empty, since saving refuses to continue without it
        ' unless No_PW_Required is set.
        txtCode.BackColor = IIf(txtCode.Text = "", Color.Yellow, Color.White)
    End Sub

#Region "Timecodes"
    Private Sub tc_buttUpdate_Click(sender As System.Object, e As System.EventArgs) Handles tc_buttUpdate.Click
        For Each rr As GridEXRow In gxTimeCodes.GetRows
            ' lblTimeCode holds the title of the row that was selected, so it is the key that
            ' finds the row even after txtTitle has been edited. Only the first row with that
            ' title is updated.
            If rr.Cells("Time Range").Text = lblTimeCode.Text Then
                ' The label takes the new title so that a second Update finds the renamed row.
                lblTimeCode.Text = txtTitle.Text
                rr.BeginEdit()
                rr.Cells("Time Range").Value = txtTitle.Text
                rr.Cells("Start Time").Value = dtpStart.Value.ToShortTimeString
                rr.Cells("End Time").Value = dtpEnd.Value.ToShortTimeString
                ' Commas and "$" are stripped before Val, and the number is re-formatted as
                ' currency in the current culture. For example, "$1,250.50" becomes 1250.5 and
                ' then "$1,250.50" under a US culture. Val stops at the first non-numeric
                ' character and gives 0 for empty text.
                rr.Cells("Charge").Value = String.Format("{0:c}", Val(txtCharge.Text.Replace(",", "").Replace("$", "")))
                rr.EndEdit()
                Changes_Made()
                Exit For
            End If
        Next
    End Sub
    Private Sub tc_buttAddNew_Click(sender As System.Object, e As System.EventArgs) Handles tc_buttAddNew.Click
        ' Always appends a new row, even when a row with the same title already exists.
        Dim rr As GridEXRow = gxTimeCodes.AddItem
        rr.BeginEdit()
        rr.Cells("Time Range").Value = txtTitle.Text
        rr.Cells("Start Time").Value = dtpStart.Value.ToShortTimeString
        rr.Cells("End Time").Value = dtpEnd.Value.ToShortTimeString
        rr.Cells("Charge").Value = String.Format("{0:c}", Val(txtCharge.Text.Replace(",", "").Replace("$", "")))
        rr.EndEdit()
        Changes_Made()
    End Sub
    Private Sub tc_buttDelete_Click(sender As System.Object, e As System.EventArgs) Handles tc_buttDelete.Click
        ' Only the first selected row is deleted.
        If gxTimeCodes.SelectedItems.Count = 0 Then Exit Sub
        gxTimeCodes.SelectedItems(0).GetRow.Delete()
        Changes_Made()
    End Sub
#End Region

#Region "New stuff"
    Private Sub buttSaveChanges_Click(sender As System.Object, e As System.EventArgs) Handles buttSaveChanges.Click
        ' ID 1 is the default profile, and only administrators may save it.
        If Selected_PP.ID = 1 Then
            If Not My_Settings.is_Admin Then
                MessageBox.Show("Only administrators can change the default profile")
                Exit Sub
            End If
        End If
        If Not No_PW_Required AndAlso txtCode.Text = "" Then
            MessageBox.Show(Me, "You must enter the change code.  If you do not know the Change Code you must ask the person who created this profile", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim s As String = ""
        ' Rebuilds the TC_Range layout that Load parses. Times get the fixed prefix "01/01/2000 "
        ' so that CDate can read them back as date-times.
        For Each rr As GridEXRow In gxTimeCodes.GetRows
            s &= rr.Cells("Time Range").Text & "<"
            s &= "01/01/2000 " & rr.Cells("Start Time").Text & "<"
            s &= "01/01/2000 " & rr.Cells("End Time").Text & "<"
            s &= rr.Cells("Charge").Text.Replace(",", "").Replace("$", "") & "<"
        Next

        Dim sMisc As String = ""
        sMisc &= txtProg_None.Text.Trim & "api6"
        sMisc &= txtProg_Req.Text.Trim & "api6"
        sMisc &= txtHS_HS.Text.Trim & "api6"
        sMisc &= txtHS_Stand.Text.Trim & "api6"
        sMisc &= txtHS_Stand.Text.Trim & "api6"
        sMisc &= txtLockedOut.Text.Trim & "api6"
        sMisc &= txtRes_Base.Text.Trim & "api6"
        sMisc &= txtWorking_Has.Text.Trim & "api6"
        sMisc &= txtWorking_Without.Text.Trim & "api6"
        sMisc &= txtKeys__Free.Text.Trim & "api6"
        sMisc &= txtKeys__CostPer.Text.Trim & "api6"

        Dim VPH As Vehicle_Pricing_Header__Detail
        Dim VPG As Vehicle_Pricing___Detail

        Dim vg As String = ""
        ' Each root row becomes a Vehicle_Pricing_Header__Detail. Its child rows supply the make
        ' ID, model ID and year range entries, and the compiled headers are concatenated into vg.
        For Each rr As GridEXRow In gxVehicleGroups.GetRows
            VPH = New Vehicle_Pricing_Header__Detail
            VPH.ID = rr.Cells("ID").Text
            VPH.Group = rr.Cells("Group").Text
            ' Prices go through Currency.Cleand rather than being taken as the displayed cell
            ' text.
            VPH.Price = Currency.Cleand(rr.Cells("Price").Text)
            VPH.Quotable = rr.Cells("Quotable").Text
            VPH.Message = rr.Cells("Message").Text
            VPH.Price2 = Currency.Cleand(rr.Cells("Price2").Text)
            VPH.Override = rr.Cells("Override").Text
            Dim rr2 As GridEXRow
            For Each rr2 In rr.GetChildRows
                VPG = New Vehicle_Pricing___Detail
                VPG.Make_ID = rr2.Cells("Make_ID").Text
                VPG.Model_ID = rr2.Cells("Model_ID").Text
                VPG.Year_Range = rr2.Cells("Year Range").Text
                VPH.Groups.Add(VPG)
            Next
            vg &= VPH.Compile
        Next

        buttSaveChanges.Text = "Saving Changes, Please Wait.."
        ' The request carries the compiled groups and the profile ID under my_page_id, so its
        ' pp__config_save reply reaches Connection__Response__Action.
        Send_Data__Phaseout(IDSS_Exchange__Headers.pp__config_save, 0, WCF_Engine.Sections.Location_Settings, my_page_id, {vg}, {Selected_PP.ID}, Nothing)

        ' The button stays disabled until the reply arrives: a failure calls Changes_Made, while a
        ' success leaves it disabled.
        buttSaveChanges.Enabled = False
    End Sub
#End Region

    Private Sub gxTimeCodes_CellEdited(sender As System.Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxTimeCodes.CellEdited
    End Sub
    Private Sub gxTimeCodes_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles gxTimeCodes.SelectionChanged
        If gxTimeCodes.SelectedItems.Count = 0 Then Exit Sub
        ' Remembers the selected row's title as the lookup key for tc_buttUpdate_Click, separately
        ' from the editable txtTitle.
        lblTimeCode.Text = gxTimeCodes.SelectedItems(0).GetRow.Cells("Time Range").Text
        txtTitle.Text = gxTimeCodes.SelectedItems(0).GetRow.Cells("Time Range").Text
        If Not gxTimeCodes.SelectedItems(0).GetRow.Cells("Start Time").Text = "" Then
            ' The fixed date prefix mirrors the save format. An empty time cell leaves the picker
            ' at its previous value.
            dtpStart.Value = CDate("01/01/2000 " & gxTimeCodes.SelectedItems(0).GetRow.Cells("Start Time").Text)
        End If
        If Not gxTimeCodes.SelectedItems(0).GetRow.Cells("End Time").Text = "" Then
            dtpEnd.Value = CDate("01/01/2000 " & gxTimeCodes.SelectedItems(0).GetRow.Cells("End Time").Text)
        End If
        ' Shown as a plain number for editing; the update and add buttons re-format it as
        ' currency.
        txtCharge.Text = gxTimeCodes.SelectedItems(0).GetRow.Cells("Charge").Text.Replace(",", "").Replace("$", "")
    End Sub

    Private Sub txtYearStart_Leave(sender As Object, e As System.EventArgs) Handles txtYearStart.Leave, txtYearEnd.Leave
        ' Both year boxes share this handler. sender is late-bound, so Text is read from whichever
        ' box lost focus.
        LORRILIA.Misc.Car_Year(sender.Text)
    End Sub
    Private Sub txtYearStart_TextChanged(sender As Object, e As System.EventArgs) Handles txtYearStart.TextChanged
        ' The label acts as a placeholder shown only while the box is empty; clicking it moves
        ' focus to the box.
        lblYearStart.Visible = txtYearStart.Text = ""
    End Sub
    Private Sub txtYearEnd_TextChanged(sender As Object, e As System.EventArgs) Handles txtYearEnd.TextChanged
        lblYearEnd.Visible = txtYearEnd.Text = ""
    End Sub
    Private Sub lblYearStart_Click(sender As Object, e As System.EventArgs) Handles lblYearStart.Click
        txtYearStart.Focus()
    End Sub
    Private Sub lblYearEnd_Click(sender As Object, e As System.EventArgs) Handles lblYearEnd.Click
        txtYearEnd.Focus()
    End Sub

End Class
End Namespace
