' Keeps a shared list of labor item entries and builds invoice links. Setup must run before the
' list is read, since the list stays Nothing until then.
Namespace PRIRELOR.EI
    Public Class Labor_Item__Detail
        Public Title As String
        Public Description As String
        Public Category As String

    End Class

    Public Class mgr
        Friend Shared Labor_Item_List As List(Of Labor_Item__Detail)
        ''' <summary>
        ''' Each call creates a new list, so calling it again resets the list to these four entries
        ''' instead of adding duplicates.
        ''' </summary>
        Friend Shared Sub Setup()
            Labor_Item_List = New List(Of Labor_Item__Detail)
            Labor_Item_List.Add(New Labor_Item__Detail With {.Title = "Service Charge", .Category = "All"})
            Labor_Item_List.Add(New Labor_Item__Detail With {.Title = "Gone On Arrival", .Category = "All", .Description = "GOA Entry"})
            Labor_Item_List.Add(New Labor_Item__Detail With {.Title = "Out Of Area", .Category = "All"})
            Labor_Item_List.Add(New Labor_Item__Detail With {.Title = "Holiday Additional", .Category = "All"})
        End Sub

        ''' <summary>
        ''' The GUID goes in as is, but MA_ID goes in only after passing through SuperSimple.
        ''' </summary>
        Friend Shared Function Generate_URL(Invoice_UID As Guid, MA_ID As Long) As String
            Return "https://invoices.example/invoicetd.aspx?uid=" & Invoice_UID.ToString & "&mid=" & Encryption.SuperSimple_Encryption.SuperSimple(MA_ID)
        End Function
    End Class
End Namespace
