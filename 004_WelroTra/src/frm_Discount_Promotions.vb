' Lists, creates and edits discount promotions on a form with three grids: the promotions, the
' services, and the locations a promotion is limited to. On opening, the form builds the grids. A
' worker thread then fetches the discounts and their coupon codes into the Loaded records and the
' Discounts_Promotion array, and Invoke redraws the list on the form's thread. Picking a row
' copies that entry into the text boxes and grid checks. Insert and Update read them back through
' Get_Screen, turn them into a discount record with To_Discount, send it, save any new code, and
' reload the same way. Inside an entry, services and locations are kept as names or ID strings,
' each followed by the oo45Pf separator.
Imports Janus.Windows.GridEX

Public Class frm_Discount_Promotions
    ''' <summary>
    ''' Number (AutoNum) of the promotion picked in the list or just inserted; 0 means none, which
    ''' Update and Show_Details treat as nothing to do.
    ''' </summary>
    Dim Selected_ID As Long = 0
    ''' <summary>
    ''' Slot 0 is an empty placeholder: Load_Finished puts a blank entry first, and the loops over
    ''' this array run from 1 to the upper bound.
    ''' </summary>
    Dim Discounts_Promotion() As strucDiscount_Promotions = New strucDiscount_Promotions(0) {}
    ''' <summary>The Discounts tab's records the list was made from.</summary>
    Dim Loaded As New List(Of IDSS.Discounts.Discount__Detail)
    ''' <summary>
    ''' Runs on a worker thread, so the requests happen off the form's thread; only the grid refill
    ''' is sent back with Invoke.
    ''' </summary>
    Private Sub Load__Discounts_Promotions()
        Load_Thread()
        Invoke(New MethodInvoker(AddressOf Refresh_List))

    End Sub
    Private Sub frm_Discount_Promotions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_settings

        gxLoc.RootTable = New GridEXTable()
        gxService.RootTable = New GridEXTable()
        gxDP.RootTable = New GridEXTable()
        Dim c As GridEXColumn
        c = New GridEXColumn("Title")
        c.Width = 120
        gxDP.RootTable.Columns.Add(c)

        c = New GridEXColumn("Discount Code")
        c.Width = 80
        gxDP.RootTable.Columns.Add(c)

        c = New GridEXColumn("Adjusted Amount")
        c.Width = 80
        gxDP.RootTable.Columns.Add(c)

        c = New GridEXColumn("Description")
        c.Width = 200
        gxDP.RootTable.Columns.Add(c)
        ' The hidden columns carry raw fields next to the shown ones; selection reads AutoNum from
        ' here, and the rest of the details come from the array.
        c = New GridEXColumn("Adjust_Amount")
        c.Visible = False
        gxDP.RootTable.Columns.Add(c)
        c = New GridEXColumn("Adjust_Percent")
        c.Visible = False
        gxDP.RootTable.Columns.Add(c)
        c = New GridEXColumn("Location_Restriction")
        c.Visible = False
        gxDP.RootTable.Columns.Add(c)
        c = New GridEXColumn("AutoNum")
        c.Visible = False
        gxDP.RootTable.Columns.Add(c)
        c = New GridEXColumn("Services")
        c.Visible = False
        gxDP.RootTable.Columns.Add(c)

        gxDP.RootTable.SortKeys.Add("Title")

        ' ActAsSelector ties this checkbox to the row's check state, which Get_Screen reads
        ' through GetCheckedRows and Show_Details sets.
        c = New GridEXColumn("CB", ColumnType.CheckBox)
        c.Width = 20
        c.ActAsSelector = True
        gxLoc.RootTable.Columns.Add(c)

        c = New GridEXColumn("Location")
        c.Width = 90
        gxLoc.RootTable.Columns.Add(c)
        ' ID holds the location's ID_String, the token stored in an entry's Location_Restriction.
        c = New GridEXColumn("ID")
        c.Visible = False
        gxLoc.RootTable.Columns.Add(c)
        c = New GridEXColumn("LocID")
        c.Visible = False
        gxLoc.RootTable.Columns.Add(c)

        c = New GridEXColumn("CB", ColumnType.CheckBox)
        c.Width = 20
        c.ActAsSelector = True
        gxService.RootTable.Columns.Add(c)

        c = New GridEXColumn("Service")
        c.Width = 90
        gxService.RootTable.Columns.Add(c)

        Text = "Loading..."


        ' These names must equal a service's Short_Title with dots made spaces, because
        ' To_Discount matches services by that text; a checked name with no match is dropped on
        ' save.
        gxServices_AddRow("CDU")
        gxServices_AddRow("Jump")
        gxServices_AddRow("Tire")
        gxServices_AddRow("Air")
        gxServices_AddRow("Gas")
        gxServices_AddRow("Bat")
        gxServices_AddRow("Pick")
        gxServices_AddRow("Res LS")
        gxServices_AddRow("Bus LS")
        gxServices_AddRow("Auto LS")

        For Each l As WelroTra.PRIRELOR.Location.Location__Detail In IDSS.Location.Locations.Loc_List()
            Dim r As GridEXRow = gxLoc.AddItem
            r.BeginEdit()
            r.Cells("Location").Value = l.Loc_Name__Full
            r.Cells("ID").Value = l.ID_String
            r.Cells("LocID").Value = l.Loc_ID
            r.EndEdit()
        Next

        ' The fetch runs on its own thread so the form can paint; the title stays "Loading..."
        ' until Refresh_List sets it.
        Dim t As New Threading.Thread(AddressOf Load__Discounts_Promotions)
        t.Start()
        SplitContainer1.Refresh()
    End Sub

    Private Sub Refresh_List()
        Text = "Discount Promotions"

        ' Rebuilds every row from the array, so the grid always shows the last load.
        gxDP.ClearItems()
        Dim i As Integer
        For i = 1 To Discounts_Promotion.GetUpperBound(0)
            Refresh_List__Insert(Discounts_Promotion(i))
        Next

    End Sub
    Private Sub Refresh_List__Insert(ByRef o As strucDiscount_Promotions)
        Dim r As GridEXRow = gxDP.AddItem
        r.BeginEdit()
        r.Cells("Title").Value = o.Title
        r.Cells("Discount Code").Value = o.Code_ID
        ' Shows the dollar amount when it is above zero, otherwise the percent; for example,
        ' Adjust_Amount 0 and Adjust_Percent 15 show "15%".
        r.Cells("Adjusted Amount").Value = IIf(o.Adjust_Amount > 0, o.Adjust_Amount, o.Adjust_Percent & "%")

        ' Line breaks become spaces so the description fits one grid line; the array keeps the
        ' original text for Show_Details.
        r.Cells("Description").Value = o.Description.Replace(vbNewLine, " ")


        r.Cells("Adjust_Amount").Value = o.Adjust_Amount
        r.Cells("Adjust_Percent").Value = o.Adjust_Percent
        r.Cells("Location_Restriction").Value = o.Location_Restriction
        r.Cells("AutoNum").Value = o.AutoNum
        r.Cells("Services").Value = o.Services

        r.EndEdit()
    End Sub
    Private Sub gxServices_AddRow(sService As String)
        Dim r As GridEXRow = gxService.AddItem
        r.BeginEdit()
        r.Cells("Service").Value = sService
        r.EndEdit()
    End Sub
    ''' <summary>
    ''' The signed-in user's master account's discounts (13200), the records its Discounts tab
    ''' keeps, each with its first coupon code (13310).
    ''' </summary>
    Private Sub Load_Thread()
        Load_Finished(IDSS.WCF_Engine.Send_Data__Direct(13200, 0, IDSS.WCF_Engine.Sections.Location_Settings, Nothing, {My_Settings.MeMe.MA_ID}))
    End Sub

    Private Sub Load_Finished(s As String)
        ' Starts with the blank slot-0 entry that the array's loops skip.
        Dim lst As New List(Of strucDiscount_Promotions) From {New strucDiscount_Promotions}
        Loaded.Clear()
        Do Until String.IsNullOrEmpty(s)
            Dim d As New IDSS.Discounts.Discount__Detail
            d.DeCompile(s)
            Loaded.Add(d)
            ' Appending "" turns a missing line item into an empty string, so the later Replace
            ' and Contains calls have text to work on.
            Dim oDP As New strucDiscount_Promotions With {.AutoNum = d.AutoNum, .Title = d.Title, .Description = d.Customer_Lineitem & "", .Services = "", .Location_Restriction = ""}
            ' Percent discounts fill Adjust_Percent and others fill Adjust_Amount, leaving the
            ' other at 0, which is what the display and To_Discount test.
            If d.Discount_Type = IDSS.Discounts.Discount__Detail.Discount_Types.Percent Then oDP.Adjust_Percent = Val(d.Discount_Amt) Else oDP.Adjust_Amount = Val(d.Discount_Amt)
            Dim c As New IDSS.Discounts.Coupon_Code__Detail
            ' Makes one extra request per discount; with no codes, c stays empty and Code_ID
            ' becomes "".
            Dim codes = IDSS.WCF_Engine.Send_Data__Direct(13310, 0, IDSS.WCF_Engine.Sections.Location_Settings, Nothing, {0, d.AutoNum})
            If codes <> "" Then c.DeCompile(codes)
            oDP.Code_ID = c.Coupon_Code & ""
            ' The tab keeps service UIDs and Loc_IDs ("id*"); this screen shows service short titles
            ' ("Res.LS" as "Res LS") and location ID_Strings.
            Dim services As New List(Of IDSS.Services.Service__Detail)
            IDSS.Services.Mgr.get_Service_List(services)
            For Each sv In services
                If (d.Target_Services & "").Contains(sv.UID.ToString & "*") Then oDP.Services &= sv.Short_Title.Replace(".", " ") & "oo45Pf"
            Next
            For Each l In IDSS.Location.Locations.Loc_List
                ' The "*" prefix lets the first ID match and keeps whole IDs apart:
                ' Target_Locations "3*12*" becomes "*3*12*", which holds "*3*" and "*12*" but not
                ' "*2*".
                If ("*" & d.Target_Locations).Contains("*" & l.Loc_ID & "*") Then oDP.Location_Restriction &= l.ID_String & "oo45Pf"
            Next
            lst.Add(oDP)
        Loop
        ' The array is replaced whole, after Loaded has been rebuilt.
        Discounts_Promotion = lst.ToArray
    End Sub

    ''' <summary>
    ''' The screen's entry as the Discounts tab's record: the loaded one of that number with the
    ''' screen's values, or a new active one of the user's master account.
    ''' </summary>
    Private Function To_Discount(oDP As strucDiscount_Promotions) As IDSS.Discounts.Discount__Detail
        ' An AutoNum of 0 never matches, so Insert always gets a fresh record.
        Dim d = Loaded.Find(Function(x) x.AutoNum = oDP.AutoNum AndAlso oDP.AutoNum <> 0)
        If IsNothing(d) Then d = New IDSS.Discounts.Discount__Detail With {.MA_ID = My_Settings.MeMe.MA_ID, .Active = True, .isForever = True, .DT_Start = Now, .DT_Expire = Now}
        d.Title = oDP.Title
        d.Customer_Lineitem = oDP.Description
        ' Any percent above zero wins; otherwise the dollar amount is used, which may be 0.
        d.Discount_Type = If(oDP.Adjust_Percent > 0, IDSS.Discounts.Discount__Detail.Discount_Types.Percent, IDSS.Discounts.Discount__Detail.Discount_Types.Dollar)
        d.Discount_Amt = If(oDP.Adjust_Percent > 0, oDP.Adjust_Percent, oDP.Adjust_Amount).ToString
        Dim services As New List(Of IDSS.Services.Service__Detail)
        IDSS.Services.Mgr.get_Service_List(services)
        d.Target_Services = ""
        For Each sv In services
            If oDP.Services.Contains(sv.Short_Title.Replace(".", " ") & "oo45Pf") Then d.Target_Services &= sv.UID.ToString & "*"
        Next
        d.Target_Locations = ""
        For Each l In IDSS.Location.Locations.Loc_List
            ' The leading separator makes the first ID a whole token too: "12oo45Pf3oo45Pf"
            ' becomes "oo45Pf12oo45Pf3oo45Pf", where ID "2" (looked up as "oo45Pf2oo45Pf") is not
            ' found.
            If ("oo45Pf" & oDP.Location_Restriction).Contains("oo45Pf" & l.ID_String & "oo45Pf") Then d.Target_Locations &= l.Loc_ID & "*"
        Next
        Return d
    End Function

    ''' <summary>A code typed for a discount is added as its coupon code (13300) unless it has it already.</summary>
    Private Sub Save_Code(oDP As strucDiscount_Promotions, discount_ID As Long)
        If oDP.Code_ID = "" Then Exit Sub
        ' Skips the request when this discount was loaded with the same code, so an Update that
        ' leaves the code unchanged sends nothing.
        For i = 1 To Discounts_Promotion.GetUpperBound(0)
            If Discounts_Promotion(i).AutoNum = discount_ID AndAlso Discounts_Promotion(i).Code_ID = oDP.Code_ID Then Exit Sub
        Next
        Dim c As New IDSS.Discounts.Coupon_Code__Detail With {.Coupon_Code = oDP.Code_ID, .Coupon_Uses = -1, .Discount_ID = discount_ID}
        ' A "DUP" reply only shows the message; the discount itself was already saved by the
        ' caller.
        If IDSS.WCF_Engine.Send_Data__Direct(13300, 0, IDSS.WCF_Engine.Sections.Location_Settings, {c.Compile}, {0, My_Settings.MeMe.MA_ID}) = "DUP" Then MessageBox.Show("That discount code is already used")
    End Sub

    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged

        ' Val reads the leading number: "10%" gives 10, and text without a number gives 0.
        Dim d As Double = Val(txtAmount.Text.Replace("%", ""))
        If d = 0 Then
            lblExample.Text = "Enter a whole amount or percent"
            Exit Sub
        End If

        ' Worked on a $44.95 sample: "10%" gives 44.95 − 4.495 = 40.455 and "5" gives 39.95, each
        ' shown as currency.
        If txtAmount.Text.Contains("%") Then
            d = 44.95 - (44.95 * d * 0.01)
        Else
            d = 44.95 - d
        End If

        lblExample.Text = "Example, $44.95 will be discounted to " + d.ToString("c")
    End Sub

    Private Sub buttInsert_Click(sender As Object, e As EventArgs) Handles buttInsert.Click
        Dim oDP = Get_Screen(0)
        ' The reply is read as the new discount's number; 0 or below is taken as failure.
        Dim num = sLong(IDSS.WCF_Engine.Send_Data__Direct(13210, 0, IDSS.WCF_Engine.Sections.Location_Settings, {To_Discount(oDP).Compile}))
        If num <= 0 Then
            MessageBox.Show("Failed to add this promotion")
            Exit Sub
        End If
        Save_Code(oDP, num)
        ' Keeping the new number lets Update edit this promotion straight away.
        Selected_ID = num
        ' Reloaded on a thread of its own, as on opening: the save's sync waits on this screen's thread.
        Dim t As New Threading.Thread(AddressOf Load__Discounts_Promotions)
        t.Start()
    End Sub

    Private Sub buttUpdate_Click(sender As Object, e As EventArgs) Handles buttUpdate.Click
        ' With no promotion picked there is nothing to update.
        If Selected_ID = 0 Then Exit Sub
        Dim oDP = Get_Screen(Selected_ID)
        If Not sBool(IDSS.WCF_Engine.Send_Data__Direct(13220, 0, IDSS.WCF_Engine.Sections.Location_Settings, {To_Discount(oDP).Compile})) Then
            MessageBox.Show("Failed to update this promotion")
            Exit Sub
        End If
        Save_Code(oDP, Selected_ID)
        Dim t As New Threading.Thread(AddressOf Load__Discounts_Promotions)
        t.Start()
    End Sub
    Private Function Get_Screen(ByVal lID As Long) As strucDiscount_Promotions
        Dim oDP As New strucDiscount_Promotions
        ' Empty text clears both amounts; text with "%" fills the percent and any other text fills
        ' the dollar amount, so at most one is set.
        If txtAmount.Text = "" Then
            oDP.Adjust_Amount = 0
            oDP.Adjust_Percent = 0
        ElseIf txtAmount.Text.Contains("%") Then
            oDP.Adjust_Percent = Val(Clean_Money(txtAmount.Text.Replace("%", "")))
        Else
            oDP.Adjust_Amount = Val(Clean_Money(txtAmount.Text))
        End If

        oDP.Code_ID = txtDiscountCode.Text.Trim
        oDP.Description = txtDescription.Text.Trim
        oDP.Services = ""
        For Each r As GridEXRow In gxService.GetCheckedRows
            ' Each checked name is followed by the separator, in grid order; for example, Gas and
            ' Res LS give "Gasoo45PfRes LSoo45Pf".
            oDP.Services += r.Cells("Service").Text & "oo45Pf"
        Next
        oDP.Location_Restriction = ""
        For Each r As GridEXRow In gxLoc.GetCheckedRows
            oDP.Location_Restriction += r.Cells("ID").Text & "oo45Pf"
        Next
        oDP.Title = txtTitle.Text.Trim
        ' An ID of 0 marks a new entry, so To_Discount builds a fresh record.
        oDP.AutoNum = lID
        Return oDP


    End Function
    Private Sub gxDP_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxDP.FormattingRow

    End Sub

    Private Sub gxDP_SelectionChanged(sender As Object, e As EventArgs) Handles gxDP.SelectionChanged
        If gxDP.SelectedItems.Count = 0 Then Exit Sub
        ' The hidden AutoNum cell links the row to its array entry.
        Selected_ID = sLong(gxDP.SelectedItems(0).GetRow.Cells("AutoNum").Text)
        Show_Details()
        buttUpdate.Enabled = True
    End Sub

    Private Sub Show_Details()
        If Selected_ID = 0 Then Exit Sub

        Dim i As Integer
        ' Leaves i past the upper bound when no entry has that number, which the next check
        ' catches.
        For i = 1 To Discounts_Promotion.GetUpperBound(0)
            If Discounts_Promotion(i).AutoNum = Selected_ID Then Exit For
        Next

        If i > Discounts_Promotion.GetUpperBound(0) Then Exit Sub


        With Discounts_Promotion(i)
            If .Adjust_Percent > 0 Then
                txtAmount.Text = .Adjust_Percent & "%"
            Else
                txtAmount.Text = .Adjust_Amount
            End If

            txtDiscountCode.Text = .Code_ID
            txtDescription.Text = .Description

            txtTitle.Text = .Title

            Dim row As GridEXRow
            For Each row In gxService.GetRows
                row.BeginEdit()
                ' Matching the name plus the separator keeps one service name from matching inside
                ' another that ends with it.
                If .Services.Contains(row.Cells("Service").Text & "oo45Pf") Then
                    row.Cells.Row.CheckState = RowCheckState.Checked
                Else
                    row.Cells.Row.CheckState = RowCheckState.Unchecked
                End If
                row.EndEdit()

            Next
            For Each row In gxLoc.GetRows
                row.BeginEdit()
                If ("oo45Pf" & .Location_Restriction).Contains("oo45Pf" & row.Cells("ID").Text & "oo45Pf") Then
                    row.Cells.Row.CheckState = RowCheckState.Checked
                Else
                    row.Cells.Row.CheckState = RowCheckState.Unchecked
                End If
                row.EndEdit()

            Next

        End With
    End Sub

End Class
