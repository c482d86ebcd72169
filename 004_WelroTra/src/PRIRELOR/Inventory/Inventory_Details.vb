' Holds the selections and lookup lists behind an inventory view. Supplier and vehicle lookups
' scan their list by AutoNum while locking it, and supplier removal takes the same lock, so a
' lookup and a removal cannot interleave. Part-location and stock-item helpers find the vehicle
' through Vehicles.get_Vehicle by ID, not Selected_Vehicles, and work on its stock items.
Imports System.IO.Compression
Imports System.Net.Mime.MediaTypeNames
Imports System.Xml.Serialization

Namespace PRIRELOR.Inventory

Public Class Inventory_Details
    Friend Selected_MA As Master_Account.Master_Account__Detail
    Friend Selected_Pricing_Group As Pricing.Pricing_Group__Detail = Nothing

    Friend Supplier_Title_List As New List(Of String)
    Friend Part_Type_List As New List(Of String)
    Friend Color_List As New List(Of Int32)
    Friend Active_Parts As New List(Of Inv_Item__Detail)

    Friend Selected_Vehicles As New List(Of Vehicles.Vehicle_Details)

    Friend parent_page_ID As Long

    Friend Owner_Titles As New List(Of String)

    Friend Part_Groups As New List(Of Part_Group__Detail)

    Friend Focused_Vehicle As Vehicles.Vehicle_Details

    Friend Supplier_List As New List(Of Supplier__Detail)
    ''' <summary>
    ''' Returns the first supplier with a matching AutoNum, or Nothing when none matches.
    ''' </summary>
    Friend Function get_Supplier(ByVal id As Long) As Supplier__Detail


        SyncLock Supplier_List
            For Each c0 In Supplier_List
                If c0.AutoNum = id Then
                    Return c0
                End If
            Next
            Return Nothing
        End SyncLock

    End Function
    Friend Function get_Vehicle(ByVal id As Long) As Vehicles.Vehicle_Details

        SyncLock Selected_Vehicles
            For Each c0 In Selected_Vehicles
                If id = c0.AutoNum Then
                    Return c0
                End If
            Next
            Return Nothing
        End SyncLock

    End Function
    ''' <summary>
    ''' Exiting right after Remove is required, since continuing a For Each over a List after
    ''' changing it throws; only the first match is removed.
    ''' </summary>
    Friend Sub delete_Supplier(ByVal id As Long)
        SyncLock Supplier_List
            For Each c0 In Supplier_List
                If c0.AutoNum = id Then
                    Supplier_List.Remove(c0)
                    Exit Sub
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Returns an empty string, not Nothing, when either the vehicle or its stock item for this
    ''' title is missing.
    ''' </summary>
    Friend Function get_Part_Location(ByVal part_Title As String, ByVal Vehicle_ID As Long) As String
        Dim vdetail As Vehicles.Vehicle_Details = Vehicles.get_Vehicle(Vehicle_ID)
        If IsNothing(vdetail) Then Return ""

        Dim sItem = vdetail.get_Stock_Item(part_Title)
        If IsNothing(sItem) Then Return ""

        Return sItem.Part_Location

    End Function

    ''' <summary>
    ''' Exact title match against Active_Parts, first hit wins, without the lock the supplier list
    ''' uses.
    ''' </summary>
    Friend Function get_Part(ByVal title As String) As Inv_Item__Detail

        For Each p In Active_Parts
            If p.Part_Title = title Then
                Return p
            End If
        Next
        Return Nothing

    End Function

    Friend Function get_Stock_Item(ByVal part_Title As String, ByVal Vehicle_ID As Long) As Stock_Item
        Dim vdetail As Vehicles.Vehicle_Details = Vehicles.get_Vehicle(Vehicle_ID)
        If IsNothing(vdetail) Then Return Nothing

        Dim sItem = vdetail.get_Stock_Item(part_Title)
        If IsNothing(sItem) Then Return Nothing

        Return sItem
    End Function


    ''' <summary>
    ''' Sets the location on the existing stock item, or creates one with it when the vehicle has
    ''' none for this title; an unknown vehicle ID changes nothing.
    ''' </summary>
    Friend Sub update_Part_Location(ByVal part_Title As String, ByVal part_Location As String, ByVal Vehicle_ID As Long)
        Dim vdetail As Vehicles.Vehicle_Details = Vehicles.get_Vehicle(Vehicle_ID)
        If IsNothing(vdetail) Then Exit Sub

        Dim sItem = vdetail.get_Stock_Item(part_Title)
        If IsNothing(sItem) Then
            vdetail.create_Stock_Item(part_Title, 0, part_Location)
            Exit Sub
        End If

        sItem.Part_Location = part_Location
    End Sub


End Class

End Namespace
