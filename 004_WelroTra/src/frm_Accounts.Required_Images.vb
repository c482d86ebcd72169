' Keeps an account's list of required images in Selected_Required_Images and edits it through the
' gxImgs grid and its context menus; it also opens a given account by location and sets a master
' account's EComm ID. Every edit changes the in-memory image objects, then rebuilds the whole grid
' with required_images__Refresh_Gx and calls Changes_Made. Context menu items carry the image's
' Guid in their Tag. Category items instead carry the category number and depend on Selected_ID,
' which gxImgs_MouseUp sets before showing the menu.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX


Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs an account selected; the new ID is written to Selected_Master_Account and saved at
    ''' once with Save_Settings_EComm.
    ''' </summary>
    Private Sub buttSet_Click(sender As System.Object, e As System.EventArgs) Handles buttSet.Click

        If IsNothing(Selected_Account) Then Exit Sub

        Dim new_ID As String = ""

        If True Then
            new_ID = InputBox("Please jump through 10 hoops").Trim
        End If

        ' Input is trimmed first, so a cancelled, empty or all-space entry leaves the current ID
        ' unchanged.
        If String.IsNullOrEmpty(new_ID) = False Then
            Selected_Master_Account.EComm__IDKey = new_ID
            Selected_Master_Account.Save_Settings_EComm()
            MessageBox.Show("New ID has been set")
        End If


    End Sub

    ''' <summary>
    ''' Resolves the master account, location and account in that order; if any lookup gives Nothing
    ''' the method exits without touching the current selection.
    ''' </summary>
    Friend Sub Open_Account(targetAccount As String, targetLoc As Int64)
        Dim MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(targetLoc)
        If IsNothing(MA) Then Exit Sub

        Dim Loc = IDSS.Location.Locations.Get_Location(targetLoc)
        If IsNothing(Loc) Then Exit Sub

        Dim Acct = IDSS.Accounts.Get_Account(targetLoc, targetAccount)
        If IsNothing(Acct) Then Exit Sub


        'Re-Select Saved Options:
        Loc_to_Select = Loc.Loc_ID
        ' Both location fields are written before MA_Selected runs below.
        Selected_Location = Nothing

        'Select MA:
        cmbMA.Text = MA.Title
        MA_Selected()
        ' Lets pending window messages be processed before the rows of gxAccounts are scanned.
        My.Application.DoEvents()

        'Select Account
        Dim selected As Boolean = False

        ' Rows are matched on their UID cell, cast to Guid, against the account's UID; only the
        ' first match is selected and the loop stops there.
        For Each selRow As Janus.Windows.GridEX.GridEXRow In gxAccounts.GetRows
            If CType(selRow.Cells("UID").Value, Guid) = Acct.UID Then
                gxAccounts.SelectedItems.Clear()
                Selected_Account = Nothing

                gxAccounts.SelectedItems.Add(selRow.Position)
                gxAccounts.MoveTo(selRow)

                selected = True
                Exit For
            End If
        Next

        ' When no grid row matches, the account is still shown by setting Selected_Account
        ' directly and calling Show_Account.
        If selected = False Then
            Selected_Account = Acct
            Show_Account()
        End If

    End Sub


    ''' <summary>
    ''' Each "new image" menu item passes a fixed category number from 2 to 9; these must match the
    ''' Tag values on the category submenu in gxImgs_MouseUp.
    ''' </summary>
    Private Sub BeforeServiceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BeforeServiceToolStripMenuItem.Click
        menu__New_Requested_Img(2)
    End Sub
    Private Sub AfterServiceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AfterServiceToolStripMenuItem.Click
        menu__New_Requested_Img(3)
    End Sub
    Private Sub ImageOfDocumentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImageOfDocumentToolStripMenuItem.Click
        menu__New_Requested_Img(4)
    End Sub
    Private Sub LinkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LinkToolStripMenuItem.Click
        menu__New_Requested_Img(5)
    End Sub
    Private Sub IDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IDToolStripMenuItem.Click
        menu__New_Requested_Img(6)
    End Sub
    Private Sub VINToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VINToolStripMenuItem.Click
        menu__New_Requested_Img(7)
    End Sub
    Private Sub WorkCompleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WorkCompleteToolStripMenuItem.Click
        menu__New_Requested_Img(8)
    End Sub
    Private Sub ExistingDamageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExistingDamageToolStripMenuItem.Click
        menu__New_Requested_Img(9)
    End Sub
    ''' <summary>
    ''' Prompts for a description and appends a new image of the given category, for example VIN
    ''' passes 7.
    ''' </summary>
    Private Sub menu__New_Requested_Img(ByVal img_Cat As Integer)
        Dim new_hndl As String = InputBox("Please enter the description for this image. " & vbNewLine & vbNewLine _
                                          & "ex: 'Vehicle Front Left', 'Finished Work', or 'Form: TPS Report'", "New Requested Image").Trim

        ' Cancel or a blank entry adds nothing.
        If String.IsNullOrEmpty(new_hndl) Then Exit Sub

        Dim newimg As New IDSS.Accountsx.Required_Image__Detail
        newimg.Description = new_hndl
        ' A fresh Guid is the key that getReq_Img and the context menu Tags use to find this image
        ' later.
        newimg.ID = Guid.NewGuid
        newimg.Image_Category = img_Cat


        Selected_Required_Images.Add(newimg)

        required_images__Refresh_Gx()
        Changes_Made()

    End Sub
    ''' <summary>
    ''' Clears and refills the grid from the list every time, so row order follows list order and no
    ''' row survives from a removed image.
    ''' </summary>
    Private Sub required_images__Refresh_Gx()
        gxImgs.ClearItems()
        For Each img As IDSS.Accountsx.Required_Image__Detail In Selected_Required_Images
            Dim newRow As Janus.Windows.GridEX.GridEXRow = gxImgs.AddItem()
            newRow.BeginEdit()
            newRow.Cells("Description").Value = img.Description
            ' The boolean is shown as the text "Required" or "Optional".
            newRow.Cells("Required").Value = IIf(img.isRequired, "Required", "Optional")
            newRow.Cells("Specific Services").Value = img.getSpecific_Tasks
            ' The Guid kept here is read back in gxImgs_MouseUp to find the image.
            newRow.Cells("ID").Value = img.ID
            newRow.Cells("Image Category").Value = img.getImage_Category
            newRow.EndEdit()

        Next

        gxImgs.AutoSizeColumns()

    End Sub
    Private Sub gxImgs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxImgs.FormattingRow

    End Sub
    ''' <summary>
    ''' Linear search that returns the first image with the Guid, or Nothing when it is no longer in
    ''' the list.
    ''' </summary>
    Private Function getReq_Img(id As Guid) As IDSS.Accountsx.Required_Image__Detail
        For Each img As IDSS.Accountsx.Required_Image__Detail In Selected_Required_Images
            If img.ID = id Then Return img
        Next
        Return Nothing
    End Function

    Private Sub gxImgs_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxImgs.MouseUp
        ' Only the first selected row is used, so with several rows selected the menu edits just
        ' that one.
        If gxImgs.SelectedItems.Count = 0 Then Exit Sub

        Dim img_id As Guid = gxImgs.SelectedItems(0).GetRow().Cells("ID").Value
        ' Saved for menu__Req_Img__Img_Cat, whose menu items carry a category number rather than
        ' the Guid.
        Selected_ID = img_id

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub

        Dim menu2 As New System.Windows.Forms.ContextMenu

        menu2.MenuItems.Add("Description", New System.EventHandler(AddressOf menu__Req_Img__Description)).Tag = img_id

        Dim menu_Req As New System.Windows.Forms.MenuItem("Required")
        Dim menu_req__Yes As System.Windows.Forms.MenuItem = menu_Req.MenuItems.Add("Yes", New System.EventHandler(AddressOf menu__Req_Img__Required))
        ' Yes and No are checked from the same flag, so exactly one of them shows a check.
        menu_req__Yes.Checked = img.isRequired
        menu_req__Yes.Tag = img_id
        Dim menu_req__No As System.Windows.Forms.MenuItem = menu_Req.MenuItems.Add("No", New System.EventHandler(AddressOf menu__Req_Img__NotRequired))
        menu_req__No.Checked = Not img.isRequired
        menu_req__No.Tag = img_id
        menu2.MenuItems.Add(menu_Req)

        menu2.MenuItems.Add("Specific Services", New System.EventHandler(AddressOf menu__Req_Img__Tasks)).Tag = img_id

        Dim menu_Img_Cat As New System.Windows.Forms.MenuItem("Image Category")

        ' Each category item's Tag is its category number; the item equal to the image's current
        ' category is checked, for example an image in category 4 checks "Image of Document".
        Dim menu_Img_Cat__BeforeService As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("Before Service", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__BeforeService.Tag = 2
        menu_Img_Cat__BeforeService.Checked = (img.Image_Category = 2)

        Dim menu_Img_Cat__AfterService As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("After Service", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__AfterService.Tag = 3
        menu_Img_Cat__AfterService.Checked = (img.Image_Category = 3)

        Dim menu_Img_Cat__ImageOfDocument As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("Image of Document", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__ImageOfDocument.Tag = 4
        menu_Img_Cat__ImageOfDocument.Checked = (img.Image_Category = 4)

        Dim menu_Img_Cat__Link As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("Link", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__Link.Tag = 5
        menu_Img_Cat__Link.Checked = (img.Image_Category = 5)

        Dim menu_Img_Cat__ID As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("ID", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__ID.Tag = 6
        menu_Img_Cat__ID.Checked = (img.Image_Category = 6)

        Dim menu_Img_Cat__VIN As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("VIN", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__VIN.Tag = 7
        menu_Img_Cat__VIN.Checked = (img.Image_Category = 7)

        Dim menu_Img_Cat__WorkComplete As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("Work Complete", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__WorkComplete.Tag = 8
        menu_Img_Cat__WorkComplete.Checked = (img.Image_Category = 8)

        Dim menu_Img_Cat__ExistingDamage As System.Windows.Forms.MenuItem = menu_Img_Cat.MenuItems.Add("Existing Damage", New System.EventHandler(AddressOf menu__Req_Img__Img_Cat))
        menu_Img_Cat__ExistingDamage.Tag = 9
        menu_Img_Cat__ExistingDamage.Checked = (img.Image_Category = 9)

        menu2.MenuItems.Add(menu_Img_Cat)

        menu2.MenuItems.Add("-")
        menu2.MenuItems.Add("Delete", New System.EventHandler(AddressOf menu__Req_Img__Delete)).Tag = img_id

        ' Opens the menu at the mouse position, relative to the grid that raised the event.
        menu2.Show(CType(sender, System.Windows.Forms.Control), e.Location)
    End Sub
    ''' <summary>
    ''' Removes the image from the list immediately, with no confirmation.
    ''' </summary>
    Private Sub menu__Req_Img__Delete(sender As System.Object, e As System.EventArgs)
        Dim img_id As Guid = sender.Tag

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub

        Selected_Required_Images.Remove(img)

        required_images__Refresh_Gx()
        Changes_Made()
    End Sub
    ''' <summary>
    ''' The selector opens with the full Services_Listed and the image's current targeted services.
    ''' </summary>
    Private Sub menu__Req_Img__Tasks(sender As System.Object, e As System.EventArgs)
        Dim img_id As Guid = sender.Tag

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub


        'Check Services


        Dim svcs As New frm_Service_Selector(Services_Listed, img.Targeted_Services)


        ' Only OK applies the chosen services; any other result leaves the image unchanged.
        If svcs.ShowDialog() = Windows.Forms.DialogResult.OK Then
            img.update_Targeted_Services(svcs.Selected_Services.ToArray)
            required_images__Refresh_Gx()
            Changes_Made()
        End If

    End Sub
    Private Sub menu__Req_Img__Required(sender As System.Object, e As System.EventArgs)
        Dim img_id As Guid = sender.Tag

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub

        img.isRequired = True
        required_images__Refresh_Gx()
        Changes_Made()
    End Sub
    Private Sub menu__Req_Img__Img_Cat(sender As System.Object, e As System.EventArgs)


        ' Selected_ID is a Guid, so comparing it to Nothing tests for Guid.Empty, meaning no row
        ' has been clicked yet.
        If Selected_ID = Nothing Then Exit Sub
        ' The Tag here is the category number, for example 9 for Existing Damage, not an image
        ' Guid.
        Dim img_cat As Integer = sender.Tag

        Dim img = getReq_Img(Selected_ID)
        If IsNothing(img) Then Exit Sub

        img.Image_Category = img_cat
        required_images__Refresh_Gx()
        Changes_Made()
    End Sub
    Private Sub menu__Req_Img__NotRequired(sender As System.Object, e As System.EventArgs)
        Dim img_id As Guid = sender.Tag

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub

        img.isRequired = False
        required_images__Refresh_Gx()
        Changes_Made()
    End Sub
    Private Sub menu__Req_Img__Description(sender As System.Object, e As System.EventArgs)
        Dim img_id As Guid = sender.Tag

        Dim img = getReq_Img(img_id)
        If IsNothing(img) Then Exit Sub

        ' The current description is the default answer, so pressing OK without typing keeps it.
        Dim new_hndl As String = InputBox("Please enter the description for this image. " & vbNewLine & vbNewLine _
                                          & "ex: 'Vehicle Front Left', 'Before Service', 'After Service', or 'Form: TPS Report'",
                                          "Change Description",
                                          img.Description).Trim

        ' A blank or cancelled entry keeps the old description and does not mark the form changed.
        If String.IsNullOrEmpty(new_hndl) = False Then
            img.Description = new_hndl
            required_images__Refresh_Gx()
            Changes_Made()
        End If

    End Sub


End Class
