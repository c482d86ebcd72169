' Sets up the inventory form by choosing a master account and its pricing group, wiring combo box
' handlers and subscribing to the shared request-response event. Both constructors create an
' Inventory_Details tagged with this form's page ID. Load depends on Selected_MA already being
' set, and closes the form when no pricing group matches. Inventory responses are marshalled onto
' the UI thread, and vehicle focus changes are pushed to every list panel before all panels
' refresh.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.Orders
Imports WelroTra.PRIRELOR.Vehicles
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Obtained once per form instance and copied to inv.parent_page_ID.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()
    Private Shutting_Down As Boolean = False
    Private Owners_To_Check As New Queue(Of Long)
    Private Part_Requests As New Queue(Of Part_Change_Request)
    Private Used_Part_List As New List(Of Used_Stock_Item)
    Private Used_Part_List__Autos As New List(Of Long)
    Private Order_Temp_List As New List(Of Stock_Order)
    Private Import_List As New Queue(Of Inv_Item__Detail)
    Private Active_List_Pages As New List(Of TabPage)
    Private Active_List_List As New List(Of ucInvList)
    Private Purge_List As New Queue(Of Long)
    Private Selected_Locations_IDs As New List(Of Long)
    Private Next_PO As Integer = 0
    Private Used_Order_Active As Boolean = False
    Private Vehicles_To_Lookup As New Queue(Of Long)
    Private Used_Veh__Thread__Running As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        inv = New Inventory_Details
        inv.parent_page_ID = my_page_id
        ' The account tied to Master_Location_New comes first, and the first account is used when
        ' none matches.
        inv.Selected_MA = MA_Mgr.Get_MA__By_Loc_ID(My_Settings.MeMe.Master_Location_New)
        If IsNothing(inv.Selected_MA) Then
            inv.Selected_MA = MA_Mgr.Master_Accounts(0)
        End If
        ' A location whose ID_Num equals Master_Location overrides that choice with the first
        ' account whose Loc_List holds its Loc_ID.
        For Each partition As mod_Location.strucLocation In Locs.Locations
            If partition.ID_Num = My_Settings.MeMe.Master_Location Then
                For Each MA In MA_Mgr.Master_Accounts
                    If MA.Loc_List.Contains(partition.Loc_ID) Then
                        inv.Selected_MA = MA
                        Exit For
                    End If
                Next
                ' The search stops at the first matching location, even if no account claimed it,
                ' so the earlier choice stands.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the account directly and skips the settings lookup.
    ''' </summary>
    Public Sub New(ByRef MA As Master_Account__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        inv = New Inventory_Details
        inv.parent_page_ID = my_page_id
        inv.Selected_MA = MA
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frm_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2

        ' The first group whose MA_ID equals the account's AutoNum is used.
        For Each group In IDSS.Pricing.Pricing_Groups
            If group.MA_ID = inv.Selected_MA.AutoNum Then
                inv.Selected_Pricing_Group = group
                Exit For
            End If
        Next
        If IsNothing(inv.Selected_Pricing_Group) Then
            MessageBox.Show("Pricing group missing")
            Me.Close()
            Exit Sub
        End If
        ' Handlers are attached only after the pricing check passes, so a form that closes early
        ' never wires them.
        AddHandler cmbFocus.ComboBox.SelectedIndexChanged, AddressOf cmbFocus__Selected_Index_Changed
        AddHandler cmbPart_Group.ComboBox.SelectedIndexChanged, AddressOf cmbPart_Group__Selected_Index_Changed
        AddHandler cmbUsed_Vehicles.ComboBox.SelectedIndexChanged, AddressOf cmbUsed_Vehicles__Selected_Index_Changed
        Setup_Screen()

        ' Subscribed after Setup_Screen and before MA_Selected, so responses to requests that
        ' MA_Selected may send can arrive.
        AddHandler Req.Response, AddressOf Connection__Data_Arrived

        MA_Selected()
        Call Core.setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' With the default of 0, every panel refreshes unless a panel's own ID is 0. A caller passes
    ''' its page ID to skip its own panel.
    ''' </summary>
    Private Sub Refresh_ALL_Lists(Optional ignore_this_page As Long = 0)
        For Each panel In Active_List_List
            If panel.my_page_id <> ignore_this_page Then
                panel.Active_Parts__Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The vehicle is resolved from the displayed text, not from the selected index.
    ''' </summary>
    Private Sub cmbFocus__Selected_Index_Changed(sender As Object, e As EventArgs)
        Selected_Vehicle = get_Vehicle(cmbFocus.ComboBox.Text)
        For Each prt In Active_List_List
            prt.set_Vehicle_Focus(Selected_Vehicle)
        Next
        Refresh_ALL_Lists()
    End Sub


    Private Sub Connection__Data_Arrived(ByVal r As Request_Details)
        Try
            ' Responses for other sections are ignored.
            If r.Section <> Command_Section.Inventory Then Exit Sub
            ' Invoke runs the action on the UI thread and waits for it, and any exception is
            ' discarded by the empty Catch.
            Me.Invoke(New Connection__Data_Arrived__ActionDel(AddressOf Connection__Data_Arrived__Action), {r})
        Catch ex As Exception

        End Try
    End Sub

End Class
