' Lets the user sort strings among three list boxes: main, preferred and excluded, in the order
' LoadList fills them. Items move by drag-and-drop, and a double-click sends an item back to the
' main list. The button then writes the preferred and excluded lists to the parent pricing form's
' selected price group, saves and closes the host form. LoadList should run first, and
' Parent__Form and filterType must be set before the button is clicked. Drags carry the item under
' the custom "ListBoxItem" format that the mouse-down, drag-enter and drag-drop handlers share.
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Ecomm

Public Class uc_Filter
    ''' <summary>
    ''' 0 writes the brand lists and 1 the vendor lists; any other value writes nothing but the
    ''' group is still marked changed and saved.
    ''' </summary>
    Public filterType As Integer

    Public Parent__Form As PRIRELOR.LORRILIA.frm_Pricing_Profile_v3

    Private Sub uc_Filter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Enable AllowDrop on each ListBox
        lstBox1.AllowDrop = True
        lstBox2.AllowDrop = True
        lstBox3.AllowDrop = True

        ' Set up MouseDown event handlers for each ListBox
        AddHandler lstBox1.MouseDown, AddressOf ListBox_MouseDown
        AddHandler lstBox2.MouseDown, AddressOf ListBox_MouseDown
        AddHandler lstBox3.MouseDown, AddressOf ListBox_MouseDown

        ' Set up DragEnter event handlers
        AddHandler lstBox1.DragEnter, AddressOf ListBox_DragEnter
        AddHandler lstBox2.DragEnter, AddressOf ListBox_DragEnter
        AddHandler lstBox3.DragEnter, AddressOf ListBox_DragEnter

        ' Set up DragDrop event handlers
        AddHandler lstBox1.DragDrop, AddressOf ListBox_DragDrop
        AddHandler lstBox2.DragDrop, AddressOf ListBox_DragDrop
        AddHandler lstBox3.DragDrop, AddressOf ListBox_DragDrop

        AddHandler lstBox1.DoubleClick, AddressOf ListBox_DoubleClick
        AddHandler lstBox2.DoubleClick, AddressOf ListBox_DoubleClick
        AddHandler lstBox3.DoubleClick, AddressOf ListBox_DoubleClick

    End Sub


    Public Sub LoadList(mainList As List(Of String), perferredList As List(Of String), exclusionList As List(Of String), only As Boolean, Description As String)
        ' Replaces the word Items in each group caption; after the first call that word is gone,
        ' so later calls leave the captions as they are.
        Me.grpMain.Text = Me.grpMain.Text.Replace("Items", Description)
        Me.grpPreferred.Text = Me.grpPreferred.Text.Replace("Items", Description)
        Me.grpExcluded.Text = Me.grpExcluded.Text.Replace("Items", Description)

        chkLimitLookup.Checked = only

        lstBox1.Items.Clear()
        lstBox2.Items.Clear()
        lstBox3.Items.Clear()
        For Each value As String In mainList
            lstBox1.Items.Add(value)
        Next
        For Each value As String In perferredList
            lstBox2.Items.Add(value)
        Next
        For Each value As String In exclusionList
            lstBox3.Items.Add(value)
        Next
    End Sub


    Private Sub ListBox_MouseDown(sender As Object, e As MouseEventArgs)
        Dim listBox As ListBox = DirectCast(sender, ListBox)

        ' Start the drag-and-drop operation
        If listBox.SelectedItem IsNot Nothing AndAlso e.Clicks = 1 Then
            Dim dragData As New DataObject("ListBoxItem", listBox.SelectedItem)
            listBox.DoDragDrop(dragData, DragDropEffects.Move)
        End If
    End Sub

    Private Sub ListBox_DragEnter(sender As Object, e As DragEventArgs)
        ' Accept the data if it is in the expected format
        If e.Data.GetDataPresent("ListBoxItem") Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ListBox_DoubleClick(sender As Object, e As EventArgs)
        Dim tag As Object = New Object
        If TypeOf sender Is ListBox Then
            tag = DirectCast(sender, ListBox).GetListBoxItemUnderCursor
            If tag Is Nothing Then Exit Sub
        End If

        If tag IsNot Nothing Then
            Dim source As ListBox = DirectCast(sender, ListBox)
            ' Items in the preferred or excluded box go back to the main list, where they are
            ' re-sorted; double-clicking the main list does nothing. The item is removed from its
            ' box by its text.
            If source.Name <> lstBox1.Name Then
                Dim itemText As String = CStr(tag)
                source.Items.Remove(itemText)
                lstBox1.Items.Add(tag)
                lstBox1.Resort
            End If
        End If

    End Sub

    Private Sub ListBox_DragDrop(sender As Object, e As DragEventArgs)
        Dim targetListBox As ListBox = DirectCast(sender, ListBox)

        ' Check if the dropped data is of the correct type
        If e.Data.GetDataPresent("ListBoxItem") Then
            ' Get the dragged item from the DataObject
            Dim draggedItem As String = CStr(e.Data.GetData("ListBoxItem"))

            ' Remove the item from any of the other ListBoxes on the UserControl
            For Each ctrl As Control In Me.Controls
                For Each child As Control In ctrl.Controls
                    If TypeOf child Is ListBox Then
                        Dim list As ListBox = DirectCast(child, ListBox)
                        If list.Items.Contains(draggedItem) Then
                            list.Items.Remove(draggedItem)
                            Exit For ' Exit once removed
                        End If
                    End If
                Next
            Next

            Dim added As Boolean = False
            ' An empty or Nothing entry is overwritten in place instead of appending; only an
            ' appended item triggers Resort.
            For i As Integer = 0 To targetListBox.Items.Count - 1
                If targetListBox.Items(i) Is Nothing OrElse targetListBox.Items(i).ToString() = String.Empty Then
                    targetListBox.Items(i) = draggedItem
                    added = True
                    Exit For
                End If
            Next

            ' If no null slot was found, add it as a new item
            If Not added Then
                targetListBox.Items.Add(draggedItem)
                targetListBox.Resort
            End If

        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the preferred and excluded lists and the checkbox are written back; the main list
        ' is not saved.
        With Parent__Form.Selected_Price_Group
            Select Case filterType
                Case 0
                    .Group.Exclusion_Brand_List = lstBox3.ToListofString
                    .Group.Perferred_Brand_List = lstBox2.ToListofString
                    .Group.Only_Quote_Perferred_Brands = chkLimitLookup.Checked
                Case 1
                    .Group.Exclusion_Vendor_List = lstBox3.ToListofString
                    .Group.Perferred_Vendor_List = lstBox2.ToListofString
                    .Group.Only_Quote_Perferred_Vendors = chkLimitLookup.Checked
            End Select
            Parent__Form.Changes_Made
            Parent__Form.Save_Changes
        End With

        ' The host form closes before the grid step below, which restores the previously selected
        ' row in gxPrices by its Position.
        CloseParentForm()

        If Parent__Form.Selected_PPRow IsNot Nothing Then
            Parent__Form.gxPrices.SelectedItems.Clear()
            Parent__Form.gxPrices.SelectedItems.Add(Parent__Form.Selected_PPRow.Position)
        End If
    End Sub

    Private Sub CloseParentForm()
        Dim frm As Form = Me.FindForm()
        If frm IsNot Nothing Then
            ' OK is set before Close so a caller using ShowDialog receives that result.
            frm.DialogResult = DialogResult.OK
            frm.Close()
        End If
    End Sub

End Class
