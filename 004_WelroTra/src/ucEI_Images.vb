' Shows the stored images and documents for one invoice in a grid and opens the chosen one on
' mouse-up. Setup supplies the invoice builder, and Refresh_Screen sends request 16200 with the
' invoice UID, tagged with this control's page ID. The shared Response handler ignores replies for
' other page IDs, moves to the UI thread, and rebuilds the grid from the JSON results. Whichever
' of Load and Setup runs second sends the request, and Cleanup detaches the shared handler.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Misc
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class ucEI_Images

    Public Event Data_Changed()
    Public Event Changes_Made()
    Private ib As PRIRELOR.EI.Invoice_Builder = Nothing
    Private Const FILE_TAG As String = "ucEI_Images"
    Private Is_Loaded As Boolean = False

    ''' <summary>
    ''' Tags this instance's requests so that replies meant for other pages are ignored.
    ''' </summary>
    Private myPage As Long = Get_Special_ID()

    Private Sub ucEI_Images_Load(sender As Object, e As EventArgs) Handles Me.Load


        gxImages.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxImages.RootTable.Columns.Add("DT").Caption = "DT (Local)"
        gxImages.RootTable.Columns.Add("Image Type")
        ' The hidden Obj column holds the whole detail object so that mouse-up can get it back.
        gxImages.RootTable.Columns.Add("Obj").Visible = False
        gxImages.RootTable.Columns.Add("Access")
        gxImages.RootTable.Columns.Add("Description")

        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response

        ' Loads only if Setup has already provided an invoice; otherwise Setup sends the request
        ' later.
        If Not IsNothing(ib) Then Refresh_Screen()
        Is_Loaded = True
    End Sub

    Private Sub Connection__Response(r As Request_Details)
        If myPage <> r.Page_ID Then Exit Sub
        Invoke(New Delegate__Response(AddressOf Connection__Response__Local), r)
    End Sub

    Private Sub Connection__Response__Local(r As Request_Details)
        Select Case r.header
            Case 16200
                ' Results replace lst completely rather than being added to it.
                lst = JsonConvert.DeserializeObject(Of List(Of PRIRELOR.Cloud_Storagex.EI_Blob__Detail))(r.Results)
                Refresh_List()
        End Select
    End Sub

    Private lst As New List(Of PRIRELOR.Cloud_Storagex.EI_Blob__Detail)
    Private Sub Refresh_List()
        gxImages.ClearItems()
        For Each i In lst
            Dim r = gxImages.AddItem

            r.BeginEdit()
            ' Converted to local time to match the "DT (Local)" caption.
            r.Cells("DT").Value = i.GMT_Stamp.ToLocalTime
            r.Cells("Image Type").Value = i.GetPicType
            r.Cells("Obj").Value = i
            r.Cells("Access").Value = i.getAccess
            r.Cells("Description").Value = i.getDescription
            r.EndEdit()
        Next
        gxImages.AutoSizeColumns()
    End Sub

    Public Sub Setup(ByRef target_ib As PRIRELOR.EI.Invoice_Builder)
        ib = target_ib

        If Is_Loaded Then Refresh_Screen()

    End Sub

    Public Sub Cleanup()
        ' Response is a shared event, so the handler must be removed or it keeps a reference to
        ' this control.
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub

    Private Sub Refresh_Screen()
        SendData(16200, PRIRELOR.WCF_Engine.Sections.Location_Settings, 0, myPage, Nothing, Nothing, {ib.Invoice_UID})
    End Sub

    Private Sub gxImages_MouseUp(sender As Object, e As MouseEventArgs) Handles gxImages.MouseUp
        If gxImages.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is used.
        Dim EBD As PRIRELOR.Cloud_Storagex.EI_Blob__Detail = gxImages.SelectedItems(0).GetRow.Cells("Obj").Value
        ' Office documents open their own URL; every other type opens the blob lookup page by EID.
        If EBD.File_Type = PRIRELOR.Cloud_Storagex.EI_Blob__Detail.FiletypeEnum.ef_O365_Document Then
            Process.Start(EBD.getURL)
        Else
            Process.Start(String.Format("http://cloud1.example/blob_lookup.ashx?sid={0}", EBD.EID))
        End If



    End Sub
End Class
