''' <summary>
''' Dialog for entering an inventory part: it collects a title, SKU, cost and retail prices, notes
''' and the part groups the part belongs to. Group membership is kept in Part_Group_Data as IDs that
''' each end in "*", such as "3*7*". The constructor seeds this string, and the Part Groups button
''' builds a menu from it with every group checked or unchecked. The menu handlers then edit the
''' string and redisplay the group titles. Either save button closes with OK only when the title is
''' not blank, and Set_Stock tells the caller which button was used.
''' </summary>
Public Class frm_Inv_Part
    Dim New_Item As Boolean
    Dim Selected_Item As PRIRELOR.Inventory.Inv_Item__Detail
    Public Set_Stock As Boolean
    Dim Part_Groups As List(Of PRIRELOR.Inventory.Part_Group__Detail)
    Public Part_Group_Data As String
    ''' <summary>
    ''' Holds the most recently built group menu so it can be disposed when the next one is built or
    ''' when the form is disposed.
    ''' </summary>
    Private Last_Part_Group_Menu As ContextMenu

    Public Sub New(ByVal MFG_List As List(Of String), ByVal Part_Type_list As List(Of String), Part_Groupsx As List(Of PRIRELOR.Inventory.Part_Group__Detail), ByVal Selected_Part_Group As PRIRELOR.Inventory.Part_Group__Detail)
        ' This call is required by the designer.
        InitializeComponent()
        cmbMFG.Items.AddRange(MFG_List.ToArray)
        cmbPartType.Items.AddRange(Part_Type_list.ToArray)
        New_Item = True
        Part_Groups = Part_Groupsx
        ' With no selected group, or the ID -1, membership starts empty and txtPartGroups is left
        ' unchanged.
        If IsNothing(Selected_Part_Group) Then
            Part_Group_Data = ""
            Exit Sub
        Else
            If Selected_Part_Group.ID = -1 Then
                Part_Group_Data = ""
                Exit Sub
            Else
                ' Appending to the empty field yields, for ID 5, the string "5*".
                Part_Group_Data &= Selected_Part_Group.ID & "*"
                Me.txtPartGroups.Text = Selected_Part_Group.Title
            End If
        End If
    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        lblBriefNotes.Text = txtNotes.Text.Length.ToString & " of 100 Characters"
    End Sub

    Private Sub frm_Inv_Part_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' Set_Stock is false for this button and true for buttSaveSetStock, so the caller can tell
        ' the two saves apart.
        Set_Stock = False
        ' A blank or whitespace-only title returns focus to the title box and leaves DialogResult
        ' unset, so the dialog stays open.
        If String.IsNullOrEmpty(txtTitle.Text.Trim) Then
            txtTitle.Focus()
            Beep()
            Exit Sub
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub txtCoG_TextChanged(sender As Object, e As EventArgs) Handles txtCoG.TextChanged
    End Sub

    Private Sub txtCoG_Leave(sender As Object, e As EventArgs) Handles txtCoG.Leave
        ' The price is normalized only when focus leaves, so the text is not reformatted while the
        ' user is typing.
        txtCoG.Text = PRIRELOR.Currency.Empty_Or_Money(PRIRELOR.Currency.Cleand(txtCoG.Text.Trim))
    End Sub

    Private Sub txtRetail_TextChanged(sender As Object, e As EventArgs) Handles txtRetail.TextChanged

    End Sub

    Private Sub txtRetail_Leave(sender As Object, e As EventArgs) Handles txtRetail.Leave
        txtRetail.Text = PRIRELOR.Currency.Empty_Or_Money(PRIRELOR.Currency.Cleand(txtRetail.Text.Trim))
    End Sub

    Private Sub txtSKU_TextChanged(sender As Object, e As EventArgs) Handles txtSKU.TextChanged
    End Sub


    Private Sub txtSKU_Enter(sender As Object, e As EventArgs) Handles txtSKU.Enter
        ' An empty SKU is suggested from the trimmed title and fully selected, so typing replaces
        ' the suggestion.
        If String.IsNullOrEmpty(txtSKU.Text) Then
            If Not String.IsNullOrEmpty(txtTitle.Text) Then
                txtSKU.Text = txtTitle.Text.Trim
                txtSKU.Refresh()
                txtSKU.SelectAll()
            End If
        End If
    End Sub

    Private Sub buttSaveSetStock_Click(sender As Object, e As EventArgs) Handles buttSaveSetStock.Click
        Set_Stock = True
        If String.IsNullOrEmpty(txtTitle.Text.Trim) Then
            txtTitle.Focus()
            Beep()
            Exit Sub
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub txtSKU_MouseUp(sender As Object, e As MouseEventArgs) Handles txtSKU.MouseUp
        ' A mouse click would otherwise place the caret and drop the selection made on Enter.
        If txtSKU.Text = txtTitle.Text Then txtSKU.SelectAll()
    End Sub

    Private Sub buttPartGroups_MouseUp(sender As Object, e As MouseEventArgs) Handles buttPartGroups.MouseUp
        Dim menu As ContextMenu = Last_Part_Group_Menu
        ' Disposing the previous menu keeps menus from piling up across repeated clicks.
        If menu IsNot Nothing Then menu.Dispose()
        Dim Menucontext = New ContextMenu
        Last_Part_Group_Menu = Menucontext
        ' The leading "*" puts a delimiter on both sides of every ID, so "3*17*" becomes "*3*17*"
        ' and a search for "*7*" does not match 17.
        Dim groups = "*" & Part_Group_Data
        For Each item In Part_Groups
            If groups.Contains("*" & item.ID & "*") Then
                ' Checked items remove their group and unchecked items add it, and each item's Tag
                ' carries the group ID.
                With Menucontext.MenuItems.Add(item.Title, New EventHandler(AddressOf menu__Remove_Group))
                    .Checked = True
                    .Tag = item.ID
                End With
            Else
                With Menucontext.MenuItems.Add(item.Title, New EventHandler(AddressOf menu__Add_Group))
                    .Tag = item.ID
                End With
            End If
        Next

        Menucontext.Show(sender, e.Location)
    End Sub
    Private Sub menu__Add_Group(sender As Object, e As EventArgs)
        ' A Tag of 0 or an ID not found in Part_Groups is ignored.
        Dim ID As Integer = sender.Tag
        If ID = 0 Then Exit Sub
        Dim itemx As PRIRELOR.Inventory.Part_Group__Detail = get_Part_Group(ID)
        If IsNothing(itemx) Then Exit Sub
        ' This guard stops an ID that is already present from being appended twice.
        If Not ("*" & Part_Group_Data).Contains("*" & itemx.ID & "*") Then
            Part_Group_Data &= itemx.ID & "*"

            ' A temporary item is used only to turn the ID string into display titles.
            Dim _item As New PRIRELOR.Inventory.Inv_Item__Detail
            _item.Tracking_Groups = Part_Group_Data
            _item.update_Tracking_Groups(Part_Groups)


            Me.txtPartGroups.Text = _item.Tracking_Group_Titles
        End If
    End Sub
    Private Sub menu__Remove_Group(sender As Object, e As EventArgs)
        Dim ID As Integer = sender.Tag
        If ID = 0 Then Exit Sub


        Dim itemx As PRIRELOR.Inventory.Part_Group__Detail = get_Part_Group(ID)
        If IsNothing(itemx) Then Exit Sub


        If ("*" & Part_Group_Data).Contains("*" & itemx.ID & "*") Then
            ' Removes "ID*" from the list.
            Part_Group_Data = ("*" & Part_Group_Data).Replace("*" & itemx.ID.ToString & "*", "*").Substring(1)
            Dim _item As New PRIRELOR.Inventory.Inv_Item__Detail
            _item.Tracking_Groups = Part_Group_Data
            _item.update_Tracking_Groups(Part_Groups)
            Me.txtPartGroups.Text = _item.Tracking_Group_Titles
        End If
    End Sub

    ''' <summary>
    ''' Linear search of Part_Groups that returns Nothing when no group has the given ID.
    ''' </summary>
    Private Function get_Part_Group(id As Integer) As PRIRELOR.Inventory.Part_Group__Detail
        For Each item In Part_Groups
            If item.ID = id Then Return item
        Next
        Return Nothing
    End Function

    Private Sub frm_Inv_Part_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Releases the last group menu, which is otherwise only disposed when a newer one replaces
        ' it.
        If Last_Part_Group_Menu IsNot Nothing Then Last_Part_Group_Menu.Dispose()
    End Sub

    Private Sub txtInvoiceDescription_TextChanged(sender As Object, e As EventArgs) Handles txtInvoiceDescription.TextChanged
        ' The counter only reports the length of the text.
        Label18.Text = txtInvoiceDescription.Text.Length.ToString & " of 500 Characters"
    End Sub
End Class
