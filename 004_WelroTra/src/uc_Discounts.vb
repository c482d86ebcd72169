' Manages the discounts of one selected master account: it lists them in gx, edits the selected
' one, and lists and creates its coupon codes. Every change is a request sent through SendData or
' Send_Data__Phaseout, tagged with my_page_id and Sections.Location_Settings. Replies come back
' through Connection_Response, which hands them to Connection_Response__Action; there the header
' number decides how the reply updates the lists and controls. The host calls Refresh_Screen with
' an account, Screen_Viewed when the control is shown, and Shutdown to detach the response
' handler. Shared state includes Discount_List, Selected_Discount, the targeted location and
' service lists, and Highest_AutoNum.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class uc_Discounts
    Private Const FILE_TAG As String = "uc_Discounts"
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Tags every outgoing request from this instance. Connection_Response drops any reply whose
    ''' Page_ID differs, so other screens' replies are ignored.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID()
    Dim Discount_List As New List(Of Discounts.Discount__Detail)
    Dim Coupon_Code_List As New List(Of Discounts.Coupon_Code__Detail)
    Dim Coupon_Code_ID_List As New List(Of String)
    ''' <summary>
    ''' Largest coupon AutoNum received since the last Reset_Screen. It is sent with the 13300,
    ''' 13310 and 13320 requests, and those replies are appended rather than replacing the list.
    ''' </summary>
    Dim Highest_AutoNum As Long = 0
    Dim Selected_Discount As Discounts.Discount__Detail = Nothing
    ''' <summary>
    ''' Starts True so the first Screen_Viewed loads discounts. Refresh_Screen sets it again when
    ''' the account changes while the control is hidden.
    ''' </summary>
    Dim Refresh_Needed As Boolean = True
    Dim Screen_Setup As Boolean = False
    Dim Screen_InView As Boolean = False
    Dim Services_Listed As New List(Of IDSS.Services.Service__Detail)
    Dim Targeted_Services As New List(Of IDSS.Services.Service__Detail)
    Dim Targeted_Locations As New List(Of IDSS.Location.Location__Detail)
#Region "Screen Start/End"
    Private Sub uc_Discounts_Load(sender As Object, e As EventArgs) Handles Me.Load
        Reset_Screen()
    End Sub
    ''' <summary>
    ''' The first call runs Setup_Screen, so columns exist and the response handler is attached
    ''' before any refresh request is sent. Later calls only reload when a pending account change
    ''' flagged Refresh_Needed.
    ''' </summary>
    Public Sub Screen_Viewed()
        Screen_InView = True
        If Not Screen_Setup Then
            Screen_Setup = True
            Setup_Screen()
        End If
        If Refresh_Needed Then
            Refresh_Discounts()
            Refresh_Needed = False
        End If
    End Sub
    ''' <summary>
    ''' The column keys added here must match the cell keys used in Refresh_Discount__List and
    ''' Refresh_Coupon_Code_List__Add_Item. The hidden AutoNum column is what gx_SelectionChanged
    ''' reads to find the discount.
    ''' </summary>
    Public Sub Setup_Screen()
        Dim argGX__c = gx
        Dim gx_colors As New IDSS.GX.Color_Selector(argGX__c)
        gx = argGX__c
        ' Attached only here, so replies are handled only after the first Screen_Viewed. Shutdown
        ' removes the same handler.
        AddHandler Req.Response, AddressOf Connection_Response
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Discount_Type").Caption = "Type"
        gx.RootTable.Columns.Add("Discount_Amt").Caption = "Amt"
        gx.RootTable.Columns.Add("Duration")
        gx.RootTable.Columns.Add("Target_Services").Caption = "Target Services"
        gx.RootTable.Columns.Add("Target_Locations").Caption = "Target Locations"
        gx.RootTable.Columns.Add("Customer_Lineitem").Caption = "Customer Lineitem"

        gxCodes.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxCodes.RootTable.Columns.Add("AutoNum").Visible = False
        gxCodes.RootTable.Columns.Add("Coupon Code")
        gxCodes.RootTable.Columns.Add("Uses")
    End Sub
    Public Sub Screen_Unviewed()
        Screen_InView = False
    End Sub
    ''' <summary>
    ''' Does nothing when MA has the same AutoNum as the current account. Otherwise it resets the
    ''' targeting and service list, then reloads now if visible or defers the reload to
    ''' Screen_Viewed.
    ''' </summary>
    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        If IsNothing(Selected_MA) OrElse Selected_MA.AutoNum <> MA.AutoNum Then
            Selected_MA = MA
            ' Cleared before Setup_Services so the service list is built from all of the new
            ' account's locations rather than a previous selection.
            Targeted_Locations.Clear()
            Services_Listed.Clear()
            Setup_Services()

            Reset_Screen()
            If Screen_InView Then
                Refresh_Discounts()
                Refresh_Needed = False
            Else
                Refresh_Needed = True
            End If
        End If
    End Sub
    Private Sub Refresh_Coupon_Code_List()
        Dim loops As Integer = 0
        gxCodes.ClearItems()
        For Each cc As Discounts.Coupon_Code__Detail In Coupon_Code_List
            Refresh_Coupon_Code_List__Add_Item(cc)
            loops += 1
            ' Caps the grid at 1000 rows: after the 1000th item, loops becomes 1000 and the loop
            ' exits.
            If loops > 999 Then Exit For
        Next
        gxCodes.AutoSizeColumns()
    End Sub
    Private Sub Refresh_Coupon_Code_List__Add_Item(ByVal g As Discounts.Coupon_Code__Detail)
        Dim r As Janus.Windows.GridEX.GridEXRow = gxCodes.AddItem()
        r.BeginEdit()
        r.Cells("AutoNum").Value = g.AutoNum
        r.Cells("Coupon Code").Value = g.Coupon_Code
        ' Shows getCoupon_Uses rather than the raw Coupon_Uses, where buttCoupon__Save stores -1
        ' for unlimited.
        r.Cells("Uses").Value = g.getCoupon_Uses
        r.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        r.EndEdit()
    End Sub
    Public Sub Shutdown()
        RemoveHandler Req.Response, AddressOf Connection_Response
    End Sub
#End Region
    ''' <summary>
    ''' Builds Services_Listed as the union of service headers across the account's locations, or
    ''' only across Targeted_Locations when any are chosen. Duplicate UIDs from several locations
    ''' are kept once.
    ''' </summary>
    Private Sub Setup_Services()
        Services_Listed.Clear()
        Dim Added As New List(Of Guid)

        Dim Locs As New List(Of IDSS.Location.Location__Detail)
        If Targeted_Locations.Count = 0 Then
            Locs.AddRange(Selected_MA.get_Locations)
        Else
            Locs.AddRange(Targeted_Locations)
        End If
        For Each l In Locs
            Dim hs As String = l.Services_Block
            Do Until String.IsNullOrEmpty(hs)
                Dim h As New IDSS.Location.Service_Header__Detail
                h.Decompile(hs)
                If Not Added.Contains(h.UID) Then
                    Added.Add(h.UID)
                    Dim S As New IDSS.Services.Service__Detail
                    S.UID = h.UID
                    S.Title = h.Title
                    S.Short_Title = h.Short_Title
                    Services_Listed.Add(S)
                End If
            Loop
        Next
    End Sub
    Private Sub Refresh_Discounts()
        If IsNothing(Selected_MA) Then Exit Sub
        Discount_List.Clear()
        gx.ClearItems()
        Send_Data__Phaseout(13200, 0, Sections.Location_Settings, my_page_id, Nothing,
                  New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub
    Private Sub Refresh_Discount__Decompile(ByVal data As String)
        Do Until String.IsNullOrEmpty(data)
            Dim d As New Discounts.Discount__Detail
            d.DeCompile(data)
            Discount_List.Add(d)
        Loop
        Refresh_Discount__List()
    End Sub
    ''' <summary>
    ''' Rebuilds every row from Discount_List without contacting the server. The target columns are
    ''' rendered against Services_Listed and the account's current locations.
    ''' </summary>
    Private Sub Refresh_Discount__List()
        gx.ClearItems()
        Dim ma_locs As List(Of IDSS.Location.Location__Detail) = Selected_MA.get_Locations
        For Each d In Discount_List
            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem()
            r.BeginEdit()
            r.Cells("AutoNum").Value = d.AutoNum
            r.Cells("Title").Value = d.Title
            r.Cells("Discount_Type").Value = d.getDiscount_Type
            r.Cells("Discount_Amt").Value = d.Discount_Amt
            r.Cells("Duration").Value = d.getDuration
            r.Cells("Target_Services").Value = d.getTarget_Services(Services_Listed)
            r.Cells("Target_Locations").Value = d.getTarget_Locations(ma_locs)
            r.Cells("Customer_Lineitem").Value = d.Customer_Lineitem
            r.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
            r.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub
#Region "Requester Handlers"
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As Request_Details)
    ''' <summary>
    ''' Filters by page id and section before calling Invoke. Invoke runs the action synchronously
    ''' on the thread that owns the control, so grids and text boxes are changed only there.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub
            If r.Section = Sections.Location_Settings Then
                Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), New Object() {r})
            End If
        Catch ex As Exception
            Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection_Response__Action(ByVal r As Request_Details)
        Try
            If r.Section <> Sections.Location_Settings Then Exit Sub
            Select Case r.header
                Case 13200
                    Refresh_Discount__Decompile(r.Results)

                ' On success the new AutoNum comes from Result_to_Long. The screen is reset and
                ' reloaded, and the new discount is shown for editing. On failure p is re-enabled
                ' so the user can retry.
                Case 13210
                    If r.Result_to_Long > 0 Then
                        Dim d As New Discounts.Discount__Detail
                        d.DeCompile(r.s(0).ToString)
                        d.AutoNum = r.Result_to_Long
                        Discount_List.Add(d)
                        Reset_Screen()
                        Refresh_Discounts()
                        Selected_Discount = d
                        Show_Selected()
                    Else
                        p.Enabled = True
                        Logger.Record("New Entry Failed", "C Response Action", FILE_TAG, False, "New Entry")
                    End If

                Case 13220
                    If r.Result_to_Boolean Then
                        Selected_Discount.DeCompile(r.s(0).ToString)
                        Reset_Screen()
                        Refresh_Discounts()
                    Else
                        p.Enabled = True
                        Logger.Record("Update Entry Failed", "C Response Action", FILE_TAG, False, "Update Entry")
                    End If

                ' Single and set code creation share this handling. An empty result is an error,
                ' the literal text DUP means the code already exists, and anything else is
                ' appended as new codes.
                Case 13300, 13320
                    If r.Result_Is_Empty Then
                        MessageBox.Show("Error creating code")
                    Else
                        If r.Results = "DUP" Then
                            MessageBox.Show("Code already in use")
                        Else
                            Decompile_Coupon_Codes(r.Results)
                        End If
                    End If

                ' On success the discount is removed locally and the grid rebuilt without another
                ' fetch. p is re-enabled whether or not the delete worked.
                Case 13230
                    If r.Result_to_Boolean Then
                        Discount_List.Remove(Selected_Discount)
                        Refresh_Discount__List()
                        Reset_Screen()

                    Else
                        MessageBox.Show("Failed to delete ")
                    End If
                    p.Enabled = True

                ' Re-enables gx, which Show_Selected disabled while the codes for the selected
                ' discount were loading.
                Case 13310
                    Decompile_Coupon_Codes(r.Results)
                    gx.Enabled = True
            End Select
        Catch ex As Exception
            Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Appends to the grid and lists without clearing them. For codes with AutoNum 5 then 9,
    ''' Highest_AutoNum ends at 9, and that 9 is sent with the next code request.
    ''' </summary>
    Private Sub Decompile_Coupon_Codes(ByVal data As String)
        Do Until String.IsNullOrEmpty(data)
            Dim C As New Discounts.Coupon_Code__Detail
            C.DeCompile(data)
            If C.AutoNum > Highest_AutoNum Then Highest_AutoNum = C.AutoNum
            Coupon_Code_ID_List.Add(C.Coupon_Code)
            Coupon_Code_List.Add(C)
            Refresh_Coupon_Code_List__Add_Item(C)
        Loop
    End Sub
#End Region
    ''' <summary>
    ''' Linear search by AutoNum; returns Nothing when no discount matches.
    ''' </summary>
    Private Function get_Discount(ByVal anum As Long) As Discounts.Discount__Detail
        For Each d In Discount_List
            If d.AutoNum = anum Then Return d
        Next
        Return Nothing
    End Function
    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' Looks up the discount by the hidden AutoNum cell, not by row position, so grid sorting
        ' does not change which discount is picked.
        Selected_Discount = get_Discount(CLng(gx.SelectedItems(0).GetRow.Cells("AutoNum").Value))
        Animation_Start(gx.SelectedItems(0).GetRow)
        Show_Selected()
    End Sub
    Private Sub Animation_Start(ByRef r As Janus.Windows.GridEX.GridEXRow)
    End Sub
#Region "Save Entry"
    Private Sub ButtSave_Click(sender As Object, e As EventArgs) Handles ButtSave.Click
        Dim d As New Discounts.Discount__Detail
        d.DeCompile(Selected_Discount.Compile)
        Get_Screen(d)
        Send_Data__Phaseout(13220, 0, Sections.Location_Settings, my_page_id, New String() {d.Compile},
                  Nothing, Nothing)
        p.Enabled = False
    End Sub
    ''' <summary>
    ''' Also empties the coupon lists and zeroes Highest_AutoNum, so the next code request starts
    ''' from zero. Targeted_Locations and Targeted_Services are left as they are.
    ''' </summary>
    Private Sub Reset_Screen()
        txtCustomer_Lineitem.Text = ""
        cbActive.Checked = False
        txtTitle.Text = ""
        rbDT__Forever.Checked = True
        rbDT__Expires.Checked = False
        gx.SelectedItems.Clear()
        gx.Enabled = True
        gxCodes.ClearItems()
        Coupon_Code_List.Clear()
        Coupon_Code_ID_List.Clear()
        Highest_AutoNum = 0
        buttTargetLocations.Text = "All MA Locations"
        refresh_DateDiff()
    End Sub
    ''' <summary>
    ''' Reset_Screen runs first, so the following 13310 request is sent with Highest_AutoNum 0 and
    ''' the selected discount's codes load from an empty list.
    ''' </summary>
    Private Sub Show_Selected()
        p.Enabled = True
        Reset_Screen()

        With Selected_Discount
            cbActive.Checked = .Active
            txtTitle.Text = .Title
            txtAmount.Text = IDSS.Currency.Empty_Or_Money_Or_Percent(.Discount_Amt)
            dtpExpire.Value = .DT_Expire
            dtpStart.Value = .DT_Start
            If .isForever Then
                rbDT__Forever.Checked = True
                rbDT__Expires.Checked = False
            Else
                rbDT__Forever.Checked = False
                rbDT__Expires.Checked = True
            End If
            txtCustomer_Lineitem.Text = .Customer_Lineitem
            Targeted_Locations.Clear()
            If Not String.IsNullOrEmpty(.Target_Locations) Then
                For Each l In Selected_MA.get_Locations
                    ' Wrapping in stars makes the match exact. For Target_Locations "12*7*", the
                    ' test string is "*12*7*": Loc_ID 7 matches "*7*", while Loc_ID 2 finds no
                    ' "*2*".
                    If ("*" & .Target_Locations).Contains("*" & l.Loc_ID & "*") Then
                        Targeted_Locations.Add(l)
                    End If
                Next
                If Targeted_Locations.Count = 1 Then
                    buttTargetLocations.Text = Targeted_Locations(0).Loc_Name__Full
                Else
                    buttTargetLocations.Text = "Specific Locations"
                End If
            End If
            ' Sets the final button text from the count, replacing the text set just above; zero
            ' matches gives "All MA Locations".
            Call refresh__buttLocations__Label()

            Targeted_Services.Clear()
            If Not String.IsNullOrEmpty(.Target_Services) Then
                Dim data As String = .Target_Services
                Do Until String.IsNullOrEmpty(data)
                    ' Each pass takes the next star-separated GUID. A GUID not in Services_Listed
                    ' is skipped, so services outside the current locations drop out of the
                    ' selection.
                    Dim g As Guid = sGuid(Cut(data, "*"))
                    For Each ts In Services_Listed
                        If ts.UID = g Then
                            Targeted_Services.Add(ts)
                            Exit For
                        End If
                    Next
                Loop
            End If
            Call refresh__buttTargetServices_label()
        End With
        ' gx stays disabled until the 13310 reply arrives, so another discount cannot be selected
        ' while its codes are loading.
        gx.Enabled = False
        SendData(13310, Sections.Location_Settings, 0, my_page_id, Nothing,
                  New Long() {Highest_AutoNum, Selected_Discount.AutoNum}, Nothing)
    End Sub
    Private Sub refresh__buttLocations__Label()
        If Targeted_Locations.Count = 0 Then
            buttTargetLocations.Text = "All MA Locations"
        ElseIf Targeted_Locations.Count = 1 Then
            buttTargetLocations.Text = Targeted_Locations(0).Loc_Name__Full
        Else
            buttTargetLocations.Text = "Specific Locations"
        End If
    End Sub
    ''' <summary>
    ''' Writes the controls into v. When the location count equals the account's total,
    ''' Target_Locations stays empty; with 3 locations and 2 chosen (IDs 12 and 7), it becomes
    ''' "12*7*".
    ''' </summary>
    Private Sub Get_Screen(ByRef v As Discounts.Discount__Detail)
        v.Active = cbActive.Checked
        v.Title = txtTitle.Text.Trim
        v.Customer_Lineitem = txtCustomer_Lineitem.Text.Trim
        v.Discount_Amt = txtAmount.Text.Trim
        v.Target_Locations = ""
        If Targeted_Locations.Count <> Selected_MA.get_Location_Count Then
            For Each l In Targeted_Locations
                v.Target_Locations &= l.Loc_ID & "*"
            Next
        End If

        v.Target_Services = ""
        ' An empty Target_Services string is what the label code treats as All Services; otherwise
        ' each GUID is followed by a star.
        If Targeted_Services.Count <> 0 Then
            For Each s In Targeted_Services
                v.Target_Services &= s.UID.ToString & "*"
            Next
        End If

        ' When Forever is chosen the dates are not overwritten, so the copy keeps whatever start
        ' and expiry it already had.
        If rbDT__Forever.Checked Then
            v.isForever = True
        Else
            v.isForever = False
            v.DT_Start = dtpStart.Value
            v.DT_Expire = dtpExpire.Value
        End If
    End Sub
#End Region
#Region "Codes"
    Private Sub buttAddCode_Click(sender As Object, e As EventArgs) Handles buttAddCode.Click
    End Sub
    Private Sub ButtSave_MouseUp(sender As Object, e As MouseEventArgs) Handles ButtSave.MouseUp

    End Sub
    Private Sub menu_coupon__Create_Single(ByVal sender As Object, ByVal e As System.EventArgs)
        txtCouponCode.Text = ""
        txtCouponUseLimit.Text = "1"
        pSingleCode.Visible = True
    End Sub
    Private Sub buttCoupon__Cancel_Click(sender As Object, e As EventArgs) Handles buttCoupon__Cancel.Click
        pSingleCode.Visible = False
    End Sub
    Private Sub buttCoupon__Save_Click(sender As Object, e As EventArgs) Handles buttCoupon__Save.Click
        Dim c As New Discounts.Coupon_Code__Detail
        c.Coupon_Code = txtCouponCode.Text.Trim
        If cbCouponUnlimited.Checked Then
            c.Coupon_Uses = -1
        Else
            c.Coupon_Uses = sInt(txtCouponUseLimit.Text.Trim)
        End If
        c.Discount_ID = Selected_Discount.AutoNum
        ' The long array carries Highest_AutoNum and then the account AutoNum. The reply is
        ' handled by the 13300 case, which appends the new code or reports a duplicate.
        SendData(13300, Sections.Location_Settings, 0, my_page_id, New String() {c.Compile},
                 New Long() {Highest_AutoNum, Selected_MA.AutoNum}, Nothing)
        pSingleCode.Visible = False
    End Sub
#End Region

    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click
        Dim d As New Discounts.Discount__Detail
        d.Title = "New Discount"
        d.isForever = True
        ' Expiry is the last instant of the day before the same day-of-month seven months ahead.
        ' AddMonths clamps to the month's end when that day does not exist.
        d.DT_Expire = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998).AddMonths(7).AddDays(-1)
        d.DT_Start = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)
        d.MA_ID = Selected_MA.AutoNum
        d.Active = False
        ' The new discount starts inactive and with no AutoNum; the 13210 reply supplies the
        ' number and opens it for editing.
        SendData(13210, Sections.Location_Settings, 0, my_page_id, New String() {d.Compile}, Nothing, Nothing)
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so pDates is enabled only while Expires is checked.
    ''' </summary>
    Private Sub rbDT__Forever_CheckedChanged(sender As Object, e As EventArgs) Handles rbDT__Forever.CheckedChanged, rbDT__Expires.CheckedChanged
        pDates.Enabled = rbDT__Expires.Checked
    End Sub

    ''' <summary>
    ''' Builds a fresh context menu on each mouse-up and shows it at the click point on the button.
    ''' </summary>
    Private Sub buttAddCode_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddCode.MouseUp
        Dim cm As New Windows.Forms.ContextMenu
        With cm.MenuItems
            .Add("Single Coupon Code", New EventHandler(AddressOf menu_coupon__Create_Single))
            .Add("Set of Coupon Codes", New EventHandler(AddressOf menu_coupon__Create_Set))
        End With
        cm.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub menu_coupon__Create_Set(sender As Object, e As EventArgs)
        pSetofCodes.Visible = True
    End Sub

    ''' <summary>
    ''' Joins Short_Title values with commas and drops the trailing one, so "Wash" and "Dry" become
    ''' "Wash,Dry".
    ''' </summary>
    Private Sub refresh__buttTargetServices_label()
        If Targeted_Services.Count = 0 Then
            buttTargetServices.Text = "All Services"
            Exit Sub
        End If
        Dim str As String = ""
        For Each s In Targeted_Services
            str &= s.Short_Title & ","
        Next
        If str.Length = 0 Then
            buttTargetServices.Text = "All Services"
            Exit Sub
        Else
            str = str.Substring(0, str.Length - 1).Trim
            buttTargetServices.Text = str
        End If
    End Sub
    Private Sub buttTargetServices_Click(sender As Object, e As EventArgs) Handles buttTargetServices.Click
        ' The selector starts from the current Targeted_Services. The list is replaced only when
        ' the dialog returns OK.
        Dim frm As New frm_Service_Selector(Services_Listed, Targeted_Services)
        If frm.ShowDialog() = DialogResult.OK Then
            Targeted_Services.Clear()
            Targeted_Services.AddRange(frm.Selected_Services.ToArray)
            Call refresh__buttTargetServices_label()
        End If
    End Sub

    Private Sub buttTargetLocations_Click(sender As Object, e As EventArgs) Handles buttTargetLocations.Click
        Dim frm As New frm_Location_Selection(Selected_MA.AutoNum, Targeted_Locations)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Targeted_Locations.Clear()
            ' Location numbers that Get_Location cannot resolve are skipped. Setup_Services then
            ' rebuilds the service list for the new selection.
            For Each lanum In frm.Selected_Locations
                Dim l = IDSS.Location.Locations.Get_Location(lanum)
                If Not IsNothing(l) Then
                    Targeted_Locations.Add(l)
                End If
            Next
            Call refresh__buttLocations__Label()
            Setup_Services()
        End If
    End Sub
    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged
        refresh__txtAmount__Text()
    End Sub
    Private Sub txtAmount_Leave(sender As Object, e As EventArgs) Handles txtAmount.Leave
        txtAmount.Text = IDSS.Currency.Empty_Or_Money_Or_Percent(txtAmount.Text)
        refresh__txtAmount__Text()
    End Sub
    ''' <summary>
    ''' A "%" in the text highlights the percent label. Otherwise a positive cleaned amount
    ''' highlights the dollar label, and zero or less highlights neither.
    ''' </summary>
    Private Sub refresh__txtAmount__Text()
        If txtAmount.Text.Contains("%") Then
            lblAmt_Dollar.Font = Label1.Font
            lblAmt_Percent.Font = lblBold.Font
            lblAmt_Dollar.ForeColor = Label1.ForeColor
            lblAmt_Percent.ForeColor = Color.Green
        Else
            Dim d As Decimal = Currency.Cleand(txtAmount.Text)
            If d > 0 Then
                lblAmt_Dollar.Font = lblBold.Font
                lblAmt_Percent.Font = Label1.Font
                lblAmt_Dollar.ForeColor = Color.Green
                lblAmt_Percent.ForeColor = Label1.ForeColor
            Else
                lblAmt_Dollar.Font = Label1.Font
                lblAmt_Percent.Font = Label1.Font
                lblAmt_Dollar.ForeColor = Label1.ForeColor
                lblAmt_Percent.ForeColor = Label1.ForeColor
            End If
        End If
    End Sub
    Private Sub lblAmt_Percent_Click(sender As Object, e As EventArgs) Handles lblAmt_Percent.Click
        If Not String.IsNullOrEmpty(txtAmount.Text) Then
            ' Rewrites the amount as its cleaned number followed by "%", then refreshes the label
            ' emphasis.
            txtAmount.Text = Currency.Cleand(txtAmount.Text) & "%"
        End If
        refresh__txtAmount__Text()
    End Sub
    Private Sub lblAmt_Dollar_Click(sender As Object, e As EventArgs) Handles lblAmt_Dollar.Click
        If Not String.IsNullOrEmpty(txtAmount.Text) Then
            ' Strips the percent sign before formatting, so the amount becomes a money value.
            txtAmount.Text = txtAmount.Text.Replace("%", "")
            txtAmount.Text = Currency.Empty_Or_Money_Or_Percent(txtAmount.Text)
        End If
        refresh__txtAmount__Text()
    End Sub
    Private Sub buttSetofCode__Cancel_Click(sender As Object, e As EventArgs) Handles buttSetofCode__Cancel.Click
        pSetofCodes.Visible = False
    End Sub
    Private Sub buttSetofCode__Save_Click(sender As Object, e As EventArgs) Handles buttSetofCode__Save.Click
        Dim uselimit As Integer
        ' -1 marks unlimited uses, as in buttCoupon__Save_Click.
        If cbSet_Unlimited.Checked Then uselimit = -1 Else uselimit = sInt(txtSet_UseLimit.Text)
        ' Unlike the single-code request, the long array is ordered discount AutoNum,
        ' Highest_AutoNum, account AutoNum. The reply is handled by the 13320 case.
        SendData(13320, Sections.Location_Settings, 0, my_page_id,
                 New String() {sInt(txtSet_Qty.Text), uselimit},
                 New Long() {Selected_Discount.AutoNum, Highest_AutoNum, Selected_MA.AutoNum}, Nothing)
        pSetofCodes.Visible = False
    End Sub
    Private Sub cbUnlimited_CheckedChanged(sender As Object, e As EventArgs) Handles cbCouponUnlimited.CheckedChanged
        txtCouponUseLimit.Enabled = Not cbCouponUnlimited.Checked
    End Sub
    Private Sub cbSet_Unlimited_CheckedChanged(sender As Object, e As EventArgs) Handles cbSet_Unlimited.CheckedChanged
        txtSet_UseLimit.Enabled = Not cbSet_Unlimited.Checked
    End Sub
    Private Sub dtpStart_ValueChanged(sender As Object, e As EventArgs) Handles dtpStart.ValueChanged
        refresh_DateDiff()
    End Sub
    Private Sub dtpExpire_ValueChanged(sender As Object, e As EventArgs) Handles dtpExpire.ValueChanged
        refresh_DateDiff()
    End Sub
    ''' <summary>
    ''' Called from Reset_Screen and from both pickers' change events, so the label follows every
    ''' date change.
    ''' </summary>
    Private Sub refresh_DateDiff()
        lblDateDiff.Text = Date_TS.get_Shortest_Incrament(dtpExpire.Value, dtpStart.Value)
    End Sub
    Private Sub TestToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        gx.GetRow(1).RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.Red}
    End Sub
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        ' p stays disabled until the 13230 reply re-enables it.
        Send_Data__Phaseout(13230, 0, Sections.Location_Settings, my_page_id, Nothing, New Long() {Selected_Discount.AutoNum}, Nothing)
        p.Enabled = False
    End Sub
End Class
