' Location settings form logic: it turns granted-access and dispatch context-menu choices into
' change requests sent through WCF_Engine, and writes service-detail edits into Selected_Detail
' before flagging them with Change_Made. Most handlers read shared form state (Selected_Location,
' Selected_Detail, Selected_Service, My_ID) and do nothing when the selection is empty or the
' control is not focused. The focus check keeps changes made by code from counting as user edits.
' Copying the services block must happen before pasting it, because the paste reads the data the
' copy stored. Small nested types hold delimited data and sort pricing list rows.
Imports System.Net.Mail
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Service header currently chosen in the services editor; deleting it removes it from
    ''' Selected_Services and resets this to Nothing.
    ''' </summary>
    Private Selected_Service As PRIRELOR.Location.Service_Header__Detail
    ''' <summary>
    ''' Target of every service-detail editor handler below; each of them exits without changes
    ''' while this is Nothing.
    ''' </summary>
    Private Selected_Detail As mod_Location.TC_Service__Detail
    ''' <summary>
    ''' Services block captured by the services Copy button; the Paste button refuses to run while
    ''' this is empty.
    ''' </summary>
    Private Service_Copy_Data As String

    Friend WithEvents ser_pChart As System.Windows.Forms.Panel
    Friend WithEvents ser_lvServiceDetail As System.Windows.Forms.ListView

#Region "gxGranted Access"
    ''' <summary>
    ''' Only the first selected grid row is used: its AutoNum finds the center flagging, and the
    ''' section held in the menu item's Tag is switched on in a new detail that is sent as a
    ''' location change.
    ''' </summary>
    Private Sub access_Dispatch__Menu_Assign(sender As Object, e As EventArgs)
        If gxAccess_Dispatch.SelectedItems.Count = 0 Then Exit Sub
        Dim aNum = CLng(gxAccess_Dispatch.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        Dim CF = get_DispatchCenter_Flagging(aNum)
        If IsNothing(CF) Then Exit Sub

        Dim n As New DispatchCenter.Center_Flag__Detail
        ' Rebuilding from the compiled string gives a separate object, so CF itself is not edited
        ' before the server accepts the change.
        n.DeCompile(CF.Compile)
        ' sender.Tag is late-bound and must hold an Access_Sections value, or the CType conversion
        ' throws.
        n.access_Set(CType(sender.Tag, DispatchCenter.Center_Flag__Detail.Access_Sections), True)
        WCF_Engine.SendData(WCF_Engine.CSD_Value.Handle_Request__Location__Change, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {n.Compile}, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Same path as the Assign handler, but the section from the Tag is switched off (False)
    ''' instead of on.
    ''' </summary>
    Private Sub access_Dispatch__Menu_Strip(sender As Object, e As EventArgs)
        If gxAccess_Dispatch.SelectedItems.Count = 0 Then Exit Sub
        Dim aNum = CLng(gxAccess_Dispatch.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        Dim CF = get_DispatchCenter_Flagging(aNum)
        If IsNothing(CF) Then Exit Sub

        Dim n As New DispatchCenter.Center_Flag__Detail
        n.DeCompile(CF.Compile)
        n.access_Set(CType(sender.Tag, DispatchCenter.Center_Flag__Detail.Access_Sections), False)
        WCF_Engine.SendData(WCF_Engine.CSD_Value.Handle_Request__Location__Change, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {n.Compile}, Nothing, Nothing)
    End Sub
    Private Sub access_Dispatch__Menu_Delete(sender As Object, e As EventArgs)

        ' The removal key comes straight from the menu item's Tag, so this handler does not read
        ' the grid selection at all.
        WCF_Engine.SendData(WCF_Engine.CSD_Value.Handle_Request__Location__Dispatch_Remove, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {CStr(sender.Tag)}, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' A new context menu is built on every mouse-up; the first entry shows the selected user
    ''' disabled as a caption, and "-" entries become separators.
    ''' </summary>
    Private Sub gxGranted_Access_MouseUp(sender As Object, e As MouseEventArgs) Handles gxGranted_Access.MouseUp
        If gxGranted_Access.SelectedItems.Count = 0 Then Exit Sub
        Dim selRow = gxGranted_Access.SelectedItems(0).GetRow

        Dim cMenu As New ContextMenu
        cMenu.MenuItems.Add(CStr(selRow.Cells("User").Value)).Enabled = False
        cMenu.MenuItems.Add("-")

        ' These Tag values (0 and 20) are the access levels that
        ' Access_Granted__Menu_Change_Access reads back with CInt(sender.Tag) and sends as text.
        cMenu.MenuItems.Add("Remove Access", AddressOf Access_Granted__Menu_Change_Access).Tag = 0
        cMenu.MenuItems.Add("Basic Dispatcher", AddressOf Access_Granted__Menu_Change_Access).Tag = 20
        cMenu.MenuItems.Add("-")
        cMenu.MenuItems.Add("Remove Access and UnFlag", AddressOf Access_Granted__Menu__Remove_Access_UnFlag)
        cMenu.Show(CType(sender, Control), e.Location)
    End Sub

#Region "Personnel"
    ''' <summary>
    ''' Sends request 7120 once per selected row, carrying the person ID, location ID string, user
    ''' name, full location name and the access level from the clicked menu item.
    ''' </summary>
    Private Sub Access_Granted__Menu_Change_Access(sender As Object, e As EventArgs)
        If gxGranted_Access.SelectedItems.Count = 0 Then Exit Sub

        Dim selRow = gxGranted_Access.SelectedItems(0).GetRow
        For Each grdRow As GridEXSelectedItem In gxGranted_Access.SelectedItems
            selRow = grdRow.GetRow

            Dim sPerID = CStr(selRow.Cells("Per ID").Value)
            ' An empty Per ID ends the whole handler, so no request is sent for that row or for
            ' any selected row after it.
            If String.IsNullOrEmpty(sPerID) Then Exit Sub

            Dim sUser = CStr(selRow.Cells("User").Value)
            Dim iAccess = CInt(sender.Tag)
            WCF_Engine.Send_Data__Phaseout(7120, Selected_Location.Loc_ID, WCF_Engine.Sections.Personnel, My_ID, {sPerID, Selected_Location.ID_String, sUser, Selected_Location.Loc_Name__Full, iAccess.ToString}, Nothing, Nothing)
        Next
    End Sub
    ''' <summary>
    ''' Same per-row loop as Change_Access, but it sends request 7112 and carries no access level.
    ''' </summary>
    Private Sub Access_Granted__Menu__Remove_Access_UnFlag(sender As MenuItem, e As EventArgs)
        If gxGranted_Access.SelectedItems.Count = 0 Then Exit Sub

        Dim selRow = gxGranted_Access.SelectedItems(0).GetRow
        For Each grdRow As GridEXSelectedItem In gxGranted_Access.SelectedItems
            selRow = grdRow.GetRow

            Dim sPerID = CStr(selRow.Cells("Per ID").Value)
            If String.IsNullOrEmpty(sPerID) Then Exit Sub

            Dim sUser = CStr(selRow.Cells("User").Value)
            WCF_Engine.Send_Data__Phaseout(7112, Selected_Location.Loc_ID, WCF_Engine.Sections.Personnel, My_ID, {sPerID, Selected_Location.ID_String, sUser, Selected_Location.Loc_Name__Full}, Nothing, Nothing)
        Next
    End Sub
    Private Sub Access_Granted__Menu__Remove_Access(sender As MenuItem, e As EventArgs)

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Opens the setup window without blocking, so this form stays usable while it is open.
    ''' </summary>
    Private Sub ButtLanmenix_Setup_Click(sender As Object, e As EventArgs) Handles buttLanmenix_Setup.Click
        Dim nSetup As New frm_LanmenixSetup(Selected_Location, My_ID)
        nSetup.Show()
        nSetup.BringToFront()
    End Sub
    Private Sub ButtAccess_Dispatch__Add_Click(sender As Object, e As EventArgs) Handles buttAccess_Dispatch__Add.Click

    End Sub
    Private Sub Ser_cbNeverTax_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' One handler serves all three tax radio buttons; the Focused check ignores the CheckedChanged
    ''' events that fire when a detail is loaded by code.
    ''' </summary>
    Private Sub Ser_rbTax_Always_CheckedChanged(sender As Object, e As EventArgs) Handles ser_rbTax_NeverTax.CheckedChanged,
                                                                                          ser_rbTax_Always.CheckedChanged,
                                                                                          ser_rbTax_Standard.CheckedChanged
        If Not DirectCast(sender, RadioButton).Focused OrElse IsNothing(Selected_Detail) Then Exit Sub
        ' Choosing Standard leaves both flags False, Always sets only Always_Tax, and Never sets
        ' only Never_Tax.
        Selected_Detail.Always_Tax = ser_rbTax_Always.Checked
        Selected_Detail.Never_Tax = ser_rbTax_NeverTax.Checked

        Change_Made()
    End Sub
    Private Sub Ser_buttDeleteService_Click(sender As Object, e As EventArgs) Handles ser_buttDeleteService.Click
        ' Nothing happens unless the selected service is still in the list, which also covers the
        ' case where no service is selected.
        If Not Selected_Services.Contains(Selected_Service) Then Exit Sub
        Selected_Services.Remove(Selected_Service)
        Selected_Service = Nothing

        ser_Enable(False)

        ser_Refresh__Services()
        ser_lvServiceDetail.Items.Clear()
        ser_pChart.Refresh()
        ser_Refresh_TimeGapCheck()
        ser_lvServiceDetail.Items.Clear()
        ser_Refresh__Service_Details()
        ser_Clear_Screen()
        Change_Made()
    End Sub
    Private Sub Ser_buttCopyEntry_Click(sender As Object, e As EventArgs) Handles ser_buttCopyEntry.Click
        Service_Detail__Copy()
    End Sub
    Private Sub Ser_buttPasteEntry_Click(sender As Object, e As EventArgs) Handles ser_buttPasteEntry.Click
        Service_Detail__Paste()
    End Sub

    Private Sub CmbAccess_User_Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccess_User_Filter.SelectedIndexChanged
        If cmbAccess_User_Filter.Focused Then Access_Granted__Personnel__Refresh_Filter()
    End Sub
    Private Sub cbGranted_Access__Hide_Local_Click(sender As Object, e As EventArgs) Handles cbGranted_Access__Hide_Local.Click
        Access_Granted__Personnel__Refresh_Filter()
    End Sub

    ''' <summary>
    ''' The white background is restored once the user types, marking the field as edited.
    ''' </summary>
    Private Sub TxtDigital_Contact_Number_TextChanged(sender As Object, e As EventArgs) Handles txtDigital_Contact_Number.TextChanged
        If txtDigital_Contact_Number.Focused Then
            Change_Made()
            txtDigital_Contact_Number.BackColor = System.Drawing.Color.White
        End If

    End Sub
    Private Sub ButtLanmenix_Admin_Update_Click(sender As Object, e As EventArgs) Handles buttLanmenix_Admin_Update.Click
        Dim TB = Logger.Title_This("Lanmenix Account ID")
        ' The typed account ID and a title from Logger.Title_This go in the data array, and the
        ' location ID is also sent in the second array.
        WCF_Engine.SendData(WCF_Engine.CSD_Value.LanmenixIDAdminUpdate, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {txtLanmenixID.Text, TB}, {Selected_Location.Loc_ID}, Nothing)
    End Sub

    Private Sub ser_cbLanmenix_AutoAssign_Click(sender As Object, e As EventArgs) Handles ser_cbLanmenix_AutoAssign.Click
        If IsNothing(Selected_Detail) Then Exit Sub
        ' The click handler flips Checked itself and then copies the new state into the detail;
        ' the CheckedChanged handler then enables or disables the delay box.
        ser_cbLanmenix_AutoAssign.Checked = Not ser_cbLanmenix_AutoAssign.Checked
        Selected_Detail.Lanmenix_AutoAssign__Enabled = ser_cbLanmenix_AutoAssign.Checked

        Change_Made()
    End Sub
    Private Sub ser_cbLanmenix_AutoAssign_CheckedChanged(sender As Object, e As EventArgs) Handles ser_cbLanmenix_AutoAssign.CheckedChanged
        ser_txtLanmenix_AutoAssign.Enabled = ser_cbLanmenix_AutoAssign.Checked
    End Sub
    Private Sub ser_txtLanmenix_AutoAssign_TextChanged(sender As Object, e As EventArgs) Handles ser_txtLanmenix_AutoAssign.TextChanged
        If Not ser_txtLanmenix_AutoAssign.Focused OrElse IsNothing(Selected_Detail) Then Exit Sub

        ' The delay is stored as the integer sInt produces from the box text.
        Selected_Detail.Lanmenix_AutoAssign__Delay = sInt(ser_txtLanmenix_AutoAssign.Text)
        Change_Made()
    End Sub
    ''' <summary>
    ''' Three checkboxes share this handler, and only a mouse release marks the form changed, so
    ''' setting them in code does not.
    ''' </summary>
    Private Sub cbTreat_Roadside_As_Locksmith_MouseUp(sender As Object, e As MouseEventArgs) Handles cbTreat_Roadside_As_Locksmith.MouseUp, cbServicesRendered.MouseUp, cbIncludeTaxes_When_Quoted.MouseUp
        Change_Made()
    End Sub
    Private Sub buttCustomerConnect_Edit_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub tpGPS_Click(sender As Object, e As EventArgs) Handles tpGPS.Click
    End Sub

    Private Sub buttServices__Copy_Click(sender As Object, e As EventArgs) Handles buttServices__Copy.Click
        ' The button caption names the source location, so the user can see which data is waiting
        ' to be pasted.
        Service_Copy_Data = Selected_Location.Services_Block
        buttServices__Copy.Text = Selected_Location.Loc_Name & "'s Data Copied"
        buttServices__Paste.Enabled = True
    End Sub
    ''' <summary>
    ''' The paste is applied to a copy rebuilt from Selected_Location's v5 form, and Get_Changes
    ''' compares that copy with the current location; the full compiled copy and the change data are
    ''' then sent as an all-settings request.
    ''' </summary>
    Private Sub buttServices__Paste_Click(sender As Object, e As EventArgs) Handles buttServices__Paste.Click
        If String.IsNullOrEmpty(Service_Copy_Data) Then
            MessageBox.Show("No Data to Copy")
            Exit Sub
        End If

        Dim tLoc As New PRIRELOR.Location.Location__Detail
        tLoc.Decompile_v5(Selected_Location.Compile_v5)
        tLoc.Services_Block = Service_Copy_Data
        ' Update_Services is called after replacing Services_Block, so the copy's services reflect
        ' the pasted block before it is compared and compiled.
        tLoc.Update_Services()

        Dim cData = PRIRELOR.Location.Locations.Get_Changes(tLoc, Selected_Location)

        WCF_Engine.Send_Data__Phaseout(WCF_Engine.CSD_Value.Handle_Request__Location__All_Settings, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID,
                         {tLoc.Compile_v5, cData}, Nothing, {My_Settings.MeMe.UID})
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' The location ID is encrypted with Simple_Encryption and added as the loc query value,
        ' then opened in the default browser.
        Dim sKey = Encryption.Simple_Encryption.Encrypt(CStr(Selected_Location.Loc_ID))
        Dim sLink = "https://connect.idssonline.com/vcard.ashx?loc=" & sKey
        System.Diagnostics.Process.Start(sLink)

    End Sub
    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        ' Builds the same encrypted link as the Open item, but puts it on the clipboard and shows
        ' it to the user.
        Dim sKey = Encryption.Simple_Encryption.Encrypt(CStr(Selected_Location.Loc_ID))
        Dim sLink = "https://connect.idssonline.com/vcard.ashx?loc=" & sKey
        Clipboard.SetText(sLink)
        Beep()
        MessageBox.Show("The following has been set to you clipboard." & vbCrLf & vbCrLf & sLink)
    End Sub

    Private Sub ser_txtMessageToCustomer_TextChanged(sender As Object, e As EventArgs) Handles ser_txtMessageToCustomer.TextChanged
        If Not DirectCast(sender, TextBox).Focused OrElse IsNothing(Selected_Detail) Then Exit Sub
        ' The message is passed through Clean_Key and trimmed before it is stored on the detail.
        Selected_Detail.Message_To_Customer = Clean_Key(ser_txtMessageToCustomer.Text).Trim
        Change_Made()
    End Sub
    Private Sub shopper_cbLocksmithOnly_CheckedChanged(sender As Object, e As EventArgs) Handles shopper_cbLocksmithOnly.CheckedChanged
        If shopper_cbLocksmithOnly.Focused Then Change_Made()
    End Sub

    Private Sub cbTreat_Roadside_As_Locksmith_CheckedChanged(sender As Object, e As EventArgs) Handles cbTreat_Roadside_As_Locksmith.CheckedChanged

    End Sub

    Private Sub txtConvenienceFee_TextChanged(sender As Object, e As EventArgs) Handles txtConvenienceFee.TextChanged
        If txtConvenienceFee.Focused Then Change_Made()
    End Sub

    Private Sub buttShowExample_ConvFee_CC_Click(sender As Object, e As EventArgs) Handles buttShowExample_ConvFee_CC.Click
        ' Opens a fixed example invoice page in the default browser; the cash button below does
        ' the same with a different example.
        Dim sLink = "https://cloud1.idssonline.com/invoicetd.aspx?uid=25475d3a-2637-481e-b1bc-8494b00794d1&mid=TOOOOOOOX"
        System.Diagnostics.Process.Start(sLink)
    End Sub
    Private Sub buttShowExample_ConvFee_Cash_Click(sender As Object, e As EventArgs) Handles buttShowExample_ConvFee_Cash.Click
        Dim sLink = "https://cloud1.idssonline.com/invoicetd.aspx?uid=5c337fbc-9b10-4937-86cf-3d0427c5c3ae&mid=TOOOOOOOX"
        System.Diagnostics.Process.Start(sLink)
    End Sub

    ''' <summary>
    ''' A tax title paired with its decimal rate.
    ''' </summary>
    Private Class Tax_Entry
        Public Title As String
        Public Rate As Decimal
    End Class
    Public Class Social_URLs
        Public Angies_List As String
        Public City_Search As String
        Public Facebook As String
        Public Google As String
        Public LinkedIn As String
        Public Superpages As String
        Public Twitter As String
        Public YellowPages As String
        Public Yelp As String
        Public YouTube As String
#Region "Custom URLS"
        ''' <summary>
        ''' The outer delimiter isolates the block, then ten fields are read in the fixed order
        ''' shown, so the order must match whatever wrote the block.
        ''' </summary>
        Public Sub Decompile(ByRef data As String)
            Dim sData = Cut(data, "i~zau")

            Angies_List = Cut(sData, "n~cx")
            City_Search = Cut(sData, "n~cx")
            Facebook = Cut(sData, "n~cx")
            Google = Cut(sData, "n~cx")
            LinkedIn = Cut(sData, "n~cx")
            Superpages = Cut(sData, "n~cx")
            Twitter = Cut(sData, "n~cx")
            YellowPages = Cut(sData, "n~cx")
            Yelp = Cut(sData, "n~cx")
            YouTube = Cut(sData, "n~cx")
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Sorts ListView items on one subitem column: columns 1 and 2 are compared as dates, and all
    ''' other columns as text.
    ''' </summary>
    Private Class pricing_SORTER : Implements IComparer
        Private iTarget As Integer

        Private oDir_ As Boolean
        Public Sub New(ByVal iSubItem As Integer, Optional ByVal oDir As Boolean = False)
            ' oDir defaults to False, which gives descending order; True gives ascending.
            iTarget = iSubItem : oDir_ = oDir
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim lhs, rhs As Object

            If iTarget = 1 Or iTarget = 2 Then
                ' CDate throws if a cell in columns 1 or 2 does not hold a parsable date.
                lhs = CDate(DirectCast(x, ListViewItem).SubItems(iTarget).Text)
                rhs = CDate(DirectCast(y, ListViewItem).SubItems(iTarget).Text)
            Else
                lhs = DirectCast(x, ListViewItem).SubItems(iTarget).Text
                rhs = DirectCast(y, ListViewItem).SubItems(iTarget).Text
            End If
            ' With oDir True, dates of the 1st and the 5th return -1, so the earlier date sorts
            ' first; with False the same pair returns 1, putting the later date first.
            If oDir_ Then
                If lhs > rhs Then Return 1
                If lhs = rhs Then Return 0
                Return -1
            Else
                If lhs < rhs Then Return 1
                If lhs = rhs Then Return 0
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Zip code record that is stored as text fields, each followed by key_mid, with key_end
    ''' closing the record.
    ''' </summary>
    Public Class ZipCodes
        Private Const key_mid As String = Chr(111) & Chr(124) & Chr(122) & Chr(97)
        Private Const key_end As String = Chr(109) & Chr(120) & Chr(96) & Chr(125) & Chr(120)

        Public Zipcode As String
        Public Total_Pop As Long
        Public Location As Long
        Public Notes As String
        ''' <summary>
        ''' The fields are always written as Zipcode, Total_Pop, Location, Notes; for example, a
        ''' population of 1200 is written as the text 1200 followed by key_mid.
        ''' </summary>
        Public Function Compile() As String
            Dim Reply As String = ""

            Reply &= Zipcode & key_mid
            Reply &= Total_Pop & key_mid
            Reply &= Location & key_mid
            Reply &= Notes & key_mid

            Return Reply & key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData = Cut(sBlock, key_end)

            Zipcode = Cut(sData, key_mid)
            ' CLng throws if the population or location field is not numeric, for example when it
            ' is empty.
            Total_Pop = CLng(Cut(sData, key_mid))
            Location = CLng(Cut(sData, key_mid))
            Notes = Cut(sData, key_mid)
        End Sub
    End Class
    ''' <summary>
    ''' Row data for one person in the granted-access grid, including the access level and center as
    ''' text.
    ''' </summary>
    Private Class Granted_Access__Personnel_Detail
        Public User As String
        Public Per_ID As String
        Public Title As String
        Public Access_Level As String
        Public Center As String
        Public Master_Location_New As Long
    End Class

    Private Delegate Sub Connection__ResponseD(r As WCF_Engine.Request_Details)
    Public Delegate Sub Override_UpdatedEventHandler()
    Private Delegate Sub Refresh__gx__Update_LocDel(loc As PRIRELOR.Location.Location__Detail)
    Private Delegate Sub ZipCodes__Finished__Del(data As String)
End Class
