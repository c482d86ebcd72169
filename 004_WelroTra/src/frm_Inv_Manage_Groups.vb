''' <summary>
''' Lets the user add, rename, delete and configure the part groups of one master account, whose
''' groups are stored together as a single concatenated string of compiled entries in
''' Inv_Tracking_Groups. On load that string is decoded into Group_Entries and shown in the grid.
''' Every change is sent to the server through WCF_Engine.SendData under codes 5500 (add), 5510
''' (delete) or 5520 (update), tagged with this form's page ID. The reply arrives on the shared
''' Response event, is marshalled to the UI thread, and only then are the string, the list and the
''' grid brought into line. Items_Changed is raised after delete and update replies so the owner can
''' reload that account.
''' </summary>
Public Class frm_Inv_Manage_Groups
    ''' <summary>
    ''' Sent with every request and compared against each reply's Page_ID, so that this form acts
    ''' only on its own replies among all Response events.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID

    ''' <summary>
    ''' The account whose groups are edited; its Inv_Tracking_Groups string is sent as the base for
    ''' every request and replaced or appended to from the replies.
    ''' </summary>
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    ''' <summary>
    ''' Decoded groups shown in the grid; it must stay in step with Selected_MA.Inv_Tracking_Groups,
    ''' since every request re-compiles its entries into the full group string.
    ''' </summary>
    Private Group_Entries As New List(Of IDSS.Inventory.Part_Group__Detail)

    ''' <summary>
    ''' Group under the cursor when the context menu was last built; all menu handlers read or
    ''' change it.
    ''' </summary>
    Private menu__Selected_Item As IDSS.Inventory.Part_Group__Detail = Nothing

    Private Services_Listed As New List(Of IDSS.Services.Service__Detail)

    Public Event Items_Changed(ByVal MA_ID As Long)

    Public Sub New(ByVal Target_MA As IDSS.Master_Account.Master_Account__Detail)
        Me.InitializeComponent()
        Me.Selected_MA = Target_MA
    End Sub

    Private Sub frm_Inv_Manage_Groups_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Setup_Services()

        Dim data As String = Selected_MA.Inv_Tracking_Groups

        While Not String.IsNullOrEmpty(data)
            Dim e_Entry As New IDSS.Inventory.Part_Group__Detail
            e_Entry.DeCompile(data)
            Me.Group_Entries.Add(e_Entry)
        End While

        Me.gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        ' The hidden ID column is the only link from a grid row back to its group, read in
        ' gx_MouseUp.
        Me.gx.RootTable.Columns.Add("ID").Visible = False
        Me.gx.RootTable.Columns.Add("Title")

        Me.gx.RootTable.Columns.Add("Specific_Tasks").Caption = "Specific Service(s)"
        Me.gx.RootTable.Columns.Add("ReOrder_Amount").Caption = "Auto Re-Order Stock Amount"
        Me.gx.RootTable.Columns.Add("Digital_Invoice_Change_Restriction").Caption = "Digital Invoice Changes"
        Me.gx.RootTable.ColumnSetHeaderLines = 2

        Me.gx.RootTable.SortKeys.Add("Title")

        Me.Refresh_Screen()

        ' Subscribed after the first fill and removed in FormClosed, so a closed form no longer
        ' receives replies from the shared event.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Reasponse

        Call WelroTra.PRIRELOR.Core.setDefault_Font(Me)
    End Sub
    Private Sub frm_Inv_Manage_Groups_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Reasponse
    End Sub

    Private Sub Refresh_Screen()
        ' The grid is always rebuilt from Group_Entries as a whole; rows are never edited one at a
        ' time.
        Me.gx.ClearItems()

        For Each pgd In Me.Group_Entries
            With Me.gx.AddItem
                .BeginEdit()
                .Cells("ID").Value = pgd.ID
                .Cells("Title").Value = pgd.Title

                .Cells("Specific_Tasks").Value = pgd.getSpecific_Tasks
                .Cells("ReOrder_Amount").Value = pgd.getReOrder_Amount
                .Cells("Digital_Invoice_Change_Restriction").Value = pgd.getDigital_Invoice_Change_Restriction

                .EndEdit()
            End With
        Next

        Me.gx.AutoSizeColumns()

    End Sub

    Private Sub Setup_Services()
        Me.Services_Listed.Clear()
        ' Loaded once on open; the service selector opened from the menu picks from this list.
        IDSS.Services.Mgr.get_Service_List(Me.Services_Listed)
    End Sub

    Private Sub Connection__Reasponse(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Response is raised away from the UI thread, so the reply is passed to
        ' Connection__Reasponse__Action through Invoke; any exception from Invoke is discarded.
        If r.Page_ID = Me.my_page_id Then
            Try
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Reasponse__Action), r)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Connection__Reasponse__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 5500
                ' Add reply: s(1) holds the single compiled new group, so it is appended to the
                ' stored string and decoded into the list. Unlike the other two replies, this one
                ' does not raise Items_Changed.
                Me.Selected_MA.Inv_Tracking_Groups &= r.s(1)

                Dim pgd As New IDSS.Inventory.Part_Group__Detail
                pgd.DeCompile(r.s(1).ToString)

                Me.Group_Entries.Add(pgd)

                Me.Refresh_Screen()
            Case 5510
                ' Delete reply: s(0) is the group string without the deleted group, and l(2)
                ' carries its ID, as sent by menu__Delete.
                Me.Selected_MA.Inv_Tracking_Groups = r.s(0)

                Dim g As IDSS.Inventory.Part_Group__Detail = Me.get_Part_Group(CInt(r.l(2)))
                If Not IsNothing(g) Then
                    Me.Group_Entries.Remove(g)
                End If

                Me.Refresh_Screen()

                RaiseEvent Items_Changed(Me.Selected_MA.AutoNum)
            Case 5520
                ' Update reply: the group was already changed in place before the request, so
                ' success only re-reads the stored string from s(0) and reloads that one group
                ' from s(1), found by the ID in l(2).
                If r.Result_to_Boolean Then
                    ' On failure Inv_Tracking_Groups is left unchanged, and the groups, changed in
                    ' place before sending, are read back from it.
                    Me.Selected_MA.Inv_Tracking_Groups = r.s(0)

                    Dim g As IDSS.Inventory.Part_Group__Detail = Me.get_Part_Group(CInt(r.l(2)))
                    If Not IsNothing(g) Then
                        g.DeCompile(r.s(1))
                    End If
                Else
                    MessageBox.Show("Error Updating Group")

                    Me.Group_Entries.Clear()
                    Dim data As String = Me.Selected_MA.Inv_Tracking_Groups
                    While Not String.IsNullOrEmpty(data)
                        Dim e_Entry As New IDSS.Inventory.Part_Group__Detail
                        e_Entry.DeCompile(data)
                        Me.Group_Entries.Add(e_Entry)
                    End While
                End If

                Me.Refresh_Screen()

                RaiseEvent Items_Changed(Me.Selected_MA.AutoNum)
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Linear search returning the first group with a matching ID, or Nothing when there is none.
    ''' </summary>
    Private Function get_Part_Group(ByVal id As Integer) As IDSS.Inventory.Part_Group__Detail
        For Each pgd In Me.Group_Entries
            If pgd.ID = id Then Return pgd
        Next
        Return Nothing
    End Function

#Region "Add"
    Private Sub buttAddItem_Click(sender As Object, e As EventArgs) Handles buttAddItem.Click
        ' InputBox returns an empty string on Cancel, so Cancel and a blank or all-space title
        ' both send nothing.
        Dim n_title As String = InputBox("Enter Title for this Group", "New Part Group").Trim
        If Not String.IsNullOrEmpty(n_title) Then
            Dim n_pgd As New IDSS.Inventory.Part_Group__Detail
            n_pgd.ID = Me.getNewID
            n_pgd.Title = n_title

            ' Not added locally here; the group appears only when the 5500 reply comes back. s(0)
            ' is the full new string and s(1) the new group alone.
            IDSS.WCF_Engine.SendData(5500, _
                          IDSS.WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, _
                          New String() {Me.Selected_MA.Inv_Tracking_Groups & n_pgd.Compile, n_pgd.Compile}, _
                          New Int64() {Me.Selected_MA.AutoNum, IDSS.Core.My_Connection_ID}, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Builds a base from the year, the two-digit month, the two-digit day and "00", then steps up
    ''' from it until no loaded group has that ID. For month 3 and day 5 the base ends in "030500",
    ''' so the first ID tried ends in "030501". Uniqueness is checked only against Group_Entries.
    ''' </summary>
    Private Function getNewID() As Integer
        Dim pullID As Integer = CInt(Now.Year & Now.Month.ToString("00") & Now.Day.ToString("00") & "00")

        While True
            pullID += 1

            For Each pgd In Me.Group_Entries
                If pgd.ID = pullID Then Continue While
            Next

            Exit While
        End While

        Return pullID
    End Function
#End Region

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        ' Built for any mouse button once a row is selected, and the chosen group is kept in
        ' menu__Selected_Item for the handlers below.
        If Me.gx.SelectedItems.Count <> 0 Then
            Dim gx_Menu As New ContextMenu
            Dim pgd_id As Integer = CInt(Me.gx.SelectedItems(0).GetRow.Cells("ID").Value)
            Me.menu__Selected_Item = Me.get_Part_Group(pgd_id)

            ' Added without a handler, so it only names the group as a heading.
            gx_Menu.MenuItems.Add(Me.menu__Selected_Item.Title)
            gx_Menu.MenuItems.Add("-")

            ' Rename and Delete carry the group ID in Tag and look the group up again from it.
            gx_Menu.MenuItems.Add("Rename", AddressOf Me.menu__Rename).Tag = pgd_id

            Dim m As New MenuItem("Specific Services")
            ' The only item in this submenu is the note itself; clicking it opens the service
            ' selector.
            m.MenuItems.Add("Note: Parts from other groups will not be included UNLESS they also have that Service specified as well.", AddressOf Me.menu__Specific_Tasks)
            gx_Menu.MenuItems.Add(m)

            gx_Menu.MenuItems.Add("Auto Re-Order Limit", AddressOf Me.menu__ReOrder_Amount)
            Dim di As New MenuItem("Digital Invoice Changes")
            ' Each lock option is checked when it matches the group's current
            ' Digital_Invoice_Change_Restriction.
            di.MenuItems.Add("Nothing Restricted:  Everything will be updated if changed.", AddressOf Me.menu__DI_Prices_Locked).Checked = (Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Nothing_Locked)
            di.MenuItems.Add("All Restricted:  Retail, Cost of Goods, SKUs, and Suppliers will NOT be updated if changed.", AddressOf Me.menu__DI_Prices_Locked).Checked = (Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Everything)
            di.MenuItems.Add("Price Restricted:  Retail and Cost of Goods will NOT update if changed.", AddressOf Me.menu__DI_Prices_Locked).Checked = (Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Prices)
            di.MenuItems.Add("Content Restricted:  SKUs and Suppliers will NOT update if changed.", AddressOf Me.menu__DI_Prices_Locked).Checked = (Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Titles_Description_Supplier)
            gx_Menu.MenuItems.Add(di)

            gx_Menu.MenuItems.Add("-")
            gx_Menu.MenuItems.Add("Delete", AddressOf Me.menu__Delete).Tag = pgd_id

            gx_Menu.Show(CType(sender, Control), e.Location)
        End If
    End Sub

    Private Sub menu__DI_Prices_Locked(ByVal sender As MenuItem, ByVal e As EventArgs)
        ' The option is chosen by matching a phrase in the menu text, so these phrases must stay
        ' the same as the item captions in gx_MouseUp. Choosing the current value exits without
        ' sending anything.
        If sender.Text.Contains("Nothing Restricted") Then
            If Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Nothing_Locked Then Exit Sub
            Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Nothing_Locked
        ElseIf sender.Text.Contains("All Restricted") Then
            If Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Everything Then Exit Sub
            Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Everything
        ElseIf sender.Text.Contains("Price Restricted") Then
            If Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Prices Then Exit Sub
            Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Prices
        ElseIf sender.Text.Contains("Content Restricted") Then
            If Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Titles_Description_Supplier Then Exit Sub
            Me.menu__Selected_Item.Digital_Invoice_Change_Restriction = IDSS.Inventory.Part_Group__Detail.Content_Lock_Types.Titles_Description_Supplier
        Else : Exit Sub
        End If

        ' The group has already been changed in place; if the server rejects it, the 5520 handler
        ' rebuilds every group from the stored string.
        Me.update_Entry(Me.menu__Selected_Item)
    End Sub

    Private Sub menu__ReOrder_Amount(ByVal sender As Object, ByVal e As EventArgs)
        Dim init_str As String = "Parts under this group will not Auto Re-Order until they get below this limit."
        Dim init_str2 As String = "Whole Number Example: If you set the Limit to 10;  Any qty used will not show in the Re-Order system until the remaining stocked qty is equal or below 10."
        Dim init_str3 As String = "Percentage Example:  If you set the limit to 20%;  20 Stocked, 6 Used, 26 Total in circulation, as soon as this part stocked count hits 5, 21 qty of this part will enter for Re-Order."
        Dim init_str4 As String = "Leave blank for no limit."

        Dim f As New frm_Prompt_Value("Re-Order Limit Requirement", init_str & vbNewLine & vbNewLine & init_str2 & vbNewLine & vbNewLine & init_str3 & vbNewLine & vbNewLine & init_str4, "Limit", Me.menu__Selected_Item.ReOrder_Amount, frm_Prompt_Value.Value_Types.String_Value, "", False, False, 250)
        If f.ShowDialog = DialogResult.OK Then
            ' The limit is kept as text, so a whole number such as "10", a percentage such as
            ' "20%" or blank can be stored as typed.
            Me.menu__Selected_Item.ReOrder_Amount = f.get_String_Value

            Me.update_Entry(Me.menu__Selected_Item)
        End If
    End Sub

    Private Sub menu__Must_Pull_From_List(ByVal sender As MenuItem, ByVal e As EventArgs)
        If sender.Text.Contains("Yes:") Then
            If Me.menu__Selected_Item.Must_Pull_From_List = True Then Exit Sub
            Me.menu__Selected_Item.Must_Pull_From_List = True
        Else
            If Me.menu__Selected_Item.Must_Pull_From_List = False Then Exit Sub
            Me.menu__Selected_Item.Must_Pull_From_List = False
        End If

        Me.update_Entry(Me.menu__Selected_Item)
    End Sub

    Private Sub menu__Specific_Tasks(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsNothing(Me.menu__Selected_Item) Then
            ' The selector receives every listed service along with the group's current targets.
            Dim fs As New frm_Service_Selector(Services_Listed, Me.menu__Selected_Item.Targeted_Services)
            If fs.ShowDialog = DialogResult.OK Then
                Me.menu__Selected_Item.update_Targeted_Services(fs.Selected_Services.ToArray)
                Me.update_Entry(Me.menu__Selected_Item)
            End If
        End If
    End Sub

    Private Sub menu__Delete(ByVal sender As Object, ByVal e As EventArgs)
        ' The compiled string sent excludes the deleted group; the group stays in the list until
        ' the 5510 reply removes it by the ID sent in l(2).
        Dim ip_id As Integer = sender.Tag
        Dim pgd_str As String = ""

        For Each pgd In Me.Group_Entries
            If Not pgd.ID = ip_id Then
                pgd_str &= pgd.Compile
            End If
        Next

        IDSS.WCF_Engine.SendData(5510, _
                      IDSS.WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, _
                      New String() {pgd_str, ""}, _
                      New Int64() {Me.Selected_MA.AutoNum, IDSS.Core.My_Connection_ID, ip_id}, Nothing)
    End Sub

    ''' <summary>
    ''' s(0) re-compiles every group, including the one already changed in place, and s(1) holds the
    ''' changed group alone. l(2) carries its ID so the reply handler can find it again.
    ''' </summary>
    Private Sub update_Entry(ByVal Updated_Entry As IDSS.Inventory.Part_Group__Detail)
        Dim pgd_str As String = ""
        For Each pgd In Me.Group_Entries
            pgd_str &= pgd.Compile
        Next

        IDSS.WCF_Engine.SendData(5520, _
                      IDSS.WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, _
                      New String() {pgd_str, Updated_Entry.Compile}, _
                      New Int64() {Me.Selected_MA.AutoNum, IDSS.Core.My_Connection_ID, Updated_Entry.ID}, Nothing)
    End Sub

    Private Sub menu__Rename(ByVal sender As MenuItem, ByVal e As EventArgs)
        Dim ip_id As Integer = sender.Tag
        Dim p As IDSS.Inventory.Part_Group__Detail = Me.get_Part_Group(ip_id)

        If Not IsNothing(p) Then
            ' Unlike an added title, this one is not trimmed; Cancel returns an empty string and
            ' leaves the title unchanged.
            Dim n_title As String = InputBox("New Title for " & p.Title, "Rename Group", p.Title)
            If Not String.IsNullOrEmpty(n_title) Then
                p.Title = n_title
                Me.update_Entry(p)
            End If
        End If
    End Sub
End Class
