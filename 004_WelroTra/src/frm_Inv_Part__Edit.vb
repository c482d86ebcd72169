''' <summary>
''' Edits one inventory part: the add-part window (frm_Inv_Part) filled with the part, sending each
''' changed field the way the part grid's own change menus do (ucInvList): 4301 title, 4300 field,
''' 4320 supplier, 4324 part type. Refresh_Requested tells the opener to redraw the part.
''' </summary>
Public Class frm_Inv_Part__Edit
    Inherits frm_Inv_Part

    Public Event Refresh_Requested(target_Item As PRIRELOR.Inventory.Inv_Item__Detail)

    Private ReadOnly Item As PRIRELOR.Inventory.Inv_Item__Detail
    Private ReadOnly Pricing_Group_ID As Long
    Private ReadOnly Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail
    Private ReadOnly Part_Groups_List As List(Of PRIRELOR.Inventory.Part_Group__Detail)
    Private ReadOnly Vehicles As List(Of PRIRELOR.Vehicles.Vehicle_Details)

    Public Sub New(ByVal MFG_List As List(Of String), ByVal Part_Type_list As List(Of String), ByVal item As PRIRELOR.Inventory.Inv_Item__Detail,
                   ByVal Selected_Vehicles As List(Of PRIRELOR.Vehicles.Vehicle_Details), ByVal Pricing_Group_ID As Long,
                   ByVal Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail, ByVal Part_Groups As List(Of PRIRELOR.Inventory.Part_Group__Detail))
        MyBase.New(MFG_List, Part_Type_list, Part_Groups, Nothing)
        Me.Item = item
        Me.Pricing_Group_ID = Pricing_Group_ID
        Me.Selected_MA = Selected_MA
        Me.Part_Groups_List = Part_Groups
        Me.Vehicles = Selected_Vehicles
        Text = "Edit Part: " & item.Part_Title
        buttSaveSetStock.Visible = False

        txtTitle.Text = item.Part_Title
        txtSKU.Text = item.SKU
        cmbMFG.Text = item.Supplier
        cmbPartType.Text = item.Part_Type
        txtNotes.Text = item.Notes
        txtCoG.Text = PRIRELOR.Currency.Empty_Or_Money(item.Cost_of_Good)
        txtRetail.Text = PRIRELOR.Currency.Empty_Or_Money(item.Retail_Price)
        txtInvoiceAlias.Text = item.Invoice_Alias
        txtInvoiceDescription.Text = item.Invoice_Description
        ' Part_Group_Data starts as the part's groups, with Nothing turned into "", so the check
        ' before the tracking-group send only fires when the user has changed the groups.
        Part_Group_Data = If(item.Tracking_Groups, "")
        txtPartGroups.Text = item.Tracking_Group_Titles
    End Sub

    ''' <summary>
    ''' Only the new value is sent, under code "4300" with the field name and the part's AutoNum.
    ''' The pricing group is passed as 0 here, unlike the title send.
    ''' </summary>
    Private Sub Send_Field(field As String, old_Value As String, new_Value As String)
        ' A Nothing old value counts as "", so an empty box next to a field that was never set
        ' sends nothing.
        If If(old_Value, "") = new_Value Then Exit Sub
        PRIRELOR.WCF_Engine.Send_Data__Phaseout("4300", field, new_Value, Item.AutoNum, 0, 0, Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, 0)
    End Sub

    Private Sub buttSave_Edit_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        Dim title As String = txtTitle.Text.Trim
        ' A blank title cancels the whole save: nothing is sent, the event is not raised and the
        ' window stays open.
        If String.IsNullOrEmpty(title) Then Exit Sub

        ' A title change goes out under code 4301 and carries the old title, the new title and
        ' Pricing_Group_ID.
        If title <> Item.Part_Title Then
            PRIRELOR.WCF_Engine.Send_Data__Phaseout("4301", Item.Part_Title, title, Item.AutoNum, Pricing_Group_ID, 0, Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, 0)
        End If
        Send_Field("SKU", Item.SKU, txtSKU.Text.Trim)
        ' Money is compared as the text of the stored number against the text of the cleaned box
        ' value, so a send happens only when those two strings differ.
        Send_Field("Retail", Item.Retail_Price.ToString, PRIRELOR.Currency.Cleand(txtRetail.Text.Trim).ToString)
        Send_Field("Cost of Part", Item.Cost_of_Good.ToString, PRIRELOR.Currency.Cleand(txtCoG.Text.Trim).ToString)
        Send_Field("Invoice_Alias", Item.Invoice_Alias, txtInvoiceAlias.Text.Trim)
        Send_Field("Invoice_Description", Item.Invoice_Description, txtInvoiceDescription.Text.Trim)
        Send_Field("Notes", Item.Notes, txtNotes.Text.Trim)

        If cmbMFG.Text.Trim <> If(Item.Supplier, "") Then
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(4320, 0, PRIRELOR.WCF_Engine.Sections.Accounting, 0, {cmbMFG.Text.Trim}, {Item.AutoNum}, Nothing)
        End If
        If cmbPartType.Text.Trim <> If(Item.Part_Type, "") Then
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(4324, 0, PRIRELOR.WCF_Engine.Sections.Accounting, 0, {cmbPartType.Text.Trim}, {Item.AutoNum}, Nothing)
        End If
        ' Tracking_Groups is the only field written back onto Item. update_Tracking_Groups then
        ' rebuilds the titles from Part_Groups_List before the ids and titles are sent together.
        If Part_Group_Data <> If(Item.Tracking_Groups, "") Then
            Item.Tracking_Groups = Part_Group_Data
            Item.update_Tracking_Groups(Part_Groups_List)
            PRIRELOR.WCF_Engine.SendData(4300, PRIRELOR.WCF_Engine.Sections.Accounting, 0, 0,
                                         {"Tracking_Groups", Item.Tracking_Groups, Item.Tracking_Group_Titles}, {Item.AutoNum}, Nothing)
        End If

        ' This is raised after every save that gets past the title check, even when nothing
        ' changed. Apart from the tracking groups, the Item it carries still holds its old values.
        RaiseEvent Refresh_Requested(Item)
        Close()
    End Sub

    ''' <summary>
    ''' Closing here sends nothing and raises no event.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
