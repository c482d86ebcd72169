' Edits one service agreement for a master account in a dialog, then hands the edited agreement
' back through Changes_Made when saved. On load, the services of every location in the account are
' gathered without duplicates into Possible_Services. Clicking the services button builds a
' checkable menu from that list. Each menu click adds or removes a service UID in the agreement's
' target list and refreshes the button caption. Title and agreement text are written into the
' agreement on every keystroke, so the instance holds the current entries whenever Save is
' pressed.
Imports System.Windows.Forms

Public Class frm_EI_Agreement

    ''' <summary>
    ''' A new instance built in the constructor; every edit in the form goes here, not to the
    ''' agreement passed in.
    ''' </summary>
    Private Selected_Agreement As IDSS.EI.Service_Agreements__Detail
    Private Selected_MasterAccount As IDSS.Master_Account.Master_Account__Detail

    ''' <summary>
    ''' Raised only by Save, so closing through Cancel or the window frame passes no edits back.
    ''' </summary>
    Public Event Changes_Made(ByVal agreement As IDSS.EI.Service_Agreements__Detail)

    ''' <summary>
    ''' Filled once at load and read each time the services menu is rebuilt.
    ''' </summary>
    Private Possible_Services As New List(Of IDSS.Location.Service_Header__Detail)

    Private Services_Menu As ContextMenu

    Public Sub New(agreement As IDSS.EI.Service_Agreements__Detail, MA As IDSS.Master_Account.Master_Account__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Agreement = New IDSS.EI.Service_Agreements__Detail
        ' Loads the new instance from the passed agreement's Compile output.
        Selected_Agreement.DeCompile(agreement.Compile)
        Selected_MasterAccount = MA
    End Sub

    Private Sub frm_EI_Agreement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before any menu can open, so the menu always has the service list to draw from.
        Setup_Services()
        txtTitle.Text = Selected_Agreement.Title
        txtAgreement.Text = Selected_Agreement.Agreement

        buttServices.Text = Selected_Agreement.getServices_Titles
    End Sub

    Private Sub frm_EI_Agreement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The menu is rebuilt on every button release, so only the latest one is held here to
        ' dispose.
        If Services_Menu IsNot Nothing Then
            Services_Menu.Dispose()
            Services_Menu = Nothing
        End If
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' Handlers receive the edited instance, not the agreement originally passed in.
        RaiseEvent Changes_Made(Selected_Agreement)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub txtAgreement_TextChanged(sender As Object, e As EventArgs) Handles txtAgreement.TextChanged
        ' Stored trimmed, so the counter below ignores outer spaces: "  abc " shows "3 / 1000".
        Selected_Agreement.Agreement = txtAgreement.Text.Trim
        Label7.Text = Selected_Agreement.Agreement.Length & " / 1000"
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        Selected_Agreement.Title = txtTitle.Text.Trim
    End Sub

    Private Sub buttServices_Click(sender As Object, e As EventArgs) Handles buttServices.Click

    End Sub

    Private Sub buttServices_MouseUp(sender As Object, e As MouseEventArgs) Handles buttServices.MouseUp
        'Take the list of master Service and allow the user to pick from all services
        If Services_Menu IsNot Nothing Then Services_Menu.Dispose()
        ' Checked entries route to the remove handler and unchecked ones to add, so each click
        ' toggles that service.
        Dim menu_Location As New ContextMenu
        Services_Menu = menu_Location

        For Each chck_serv In Possible_Services
            'Check to see if the service is already a target
            If Selected_Agreement.Target_Services_List.Contains(chck_serv.UID) Then
                'The service is already selected
                ' so we will add it with the proper checkmark state
                Dim added As MenuItem = menu_Location.MenuItems.Add(chck_serv.Title, New System.EventHandler(AddressOf Me.menu__Service_Remove))
                ' The handlers read the service UID back from Tag to know which service was
                ' clicked.
                added.Tag = chck_serv.UID
                added.Checked = True
            Else
                'It is not a service that is targeted
                Dim added As MenuItem = menu_Location.MenuItems.Add(chck_serv.Title, New System.EventHandler(AddressOf Me.menu__Service_Add))
                added.Tag = chck_serv.UID
            End If
        Next

        ' e.Location is relative to the button, so the menu opens where the mouse was released.
        menu_Location.Show(CType(sender, Button), e.Location)
    End Sub

    Private Sub menu__Service_Add(sender As Object, e As System.EventArgs)
        Dim clickedMenuItem As MenuItem = CType(sender, MenuItem)
        ' Tag always holds a Guid here, because the menu builder sets it from the service UID.
        Dim service_UID As Guid = clickedMenuItem.Tag
        Selected_Agreement.Target_Services_List.Add(service_UID)

        buttServices.Text = Selected_Agreement.getServices_Titles
    End Sub

    Private Sub menu__Service_Remove(sender As Object, e As System.EventArgs)
        Dim clickedMenuItem As MenuItem = CType(sender, MenuItem)
        Dim service_UID As Guid = clickedMenuItem.Tag

        Selected_Agreement.Target_Services_List.Remove(service_UID)

        buttServices.Text = Selected_Agreement.getServices_Titles
    End Sub

    Private Sub Setup_Services()
        Possible_Services.Clear()
        Dim Locid_Collection As New List(Of Long)
        Dim Service_Collection As New List(Of Guid)

        For Each loc As PRIRELOR.Location.Location__Detail In Selected_MasterAccount.Locations
            For Each serv In loc.Services
                ' A service offered at several locations keeps only its first occurrence, so two
                ' locations sharing one service give one menu entry.
                If Service_Collection.Contains(serv.UID) = False Then
                    Possible_Services.Add(serv)
                    Service_Collection.Add(serv.UID)
                End If
            Next
            Locid_Collection.Add(loc.Loc_ID)
        Next
        Service_Collection.Clear()
    End Sub
End Class
