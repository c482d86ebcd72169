Namespace PRIRELOR.EI
''' <summary>
''' The invoice books (numbering groups for digital invoices) of every loaded master account. Boot
''' runs in the master-account sync, after pricing and vehicles, and replaces the list with what the
''' server holds for those accounts.
''' </summary>
Public Class Invoice_Books
    Const FILE_TAG As String = "Invoice_Books"
    ' Location_Settings request for the books of the listed accounts; beside the book edits
    ' (Location__EI_Book__New/Update/Delete, 6560-6580).
    Const Header__Boot As Integer = 6550
    Public Shared Invoice_Book_List As New List(Of EI_Books__Detail)

    Public Shared Sub Boot()
        Try
            Dim sData As String = ""
            For Each ma As Master_Account.Master_Account__Detail In Master_Account.MA_Mgr.Master_Accounts
                ' Account numbers are joined with a trailing star, as Pricing.Boot sends them.
                sData &= ma.AutoNum & "*"
            Next
            sData = WCF_Engine.Send_Data__Direct__PHASOUT(Header__Boot, sData, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            Invoice_Book_List.Clear()
            Do Until String.IsNullOrEmpty(sData)
                Dim x As New EI_Books__Detail
                x.DeCompile(sData)
                Invoice_Book_List.Add(x)
            Loop
            Loggingx.Logger.Record(Invoice_Book_List.Count.ToString & " Invoice Books Loaded", "Conn Response", FILE_TAG, True, "")
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Boot", FILE_TAG, True)
        End Try
    End Sub

    Public Class EI_Books__Detail
        Public AutoNum As Long
        Public Title As String
        Public MA_ID As Long

        Const key_mid As String = "e8bK"
        Const key_end As String = "}ebk~"

        Public Function Compile() As String
            Return AutoNum & key_mid & Title & key_mid & MA_ID & key_mid & key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, key_end)
            AutoNum = sLong(Cut(sData, key_mid))
            Title = Cut(sData, key_mid)
            MA_ID = sLong(Cut(sData, key_mid))
        End Sub
    End Class
End Class
End Namespace
