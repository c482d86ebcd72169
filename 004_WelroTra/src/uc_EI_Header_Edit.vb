''' <summary>
''' A user control for editing the digital invoice header (a title plus six text boxes) of locations
''' that belong to one master account. Setup and the Load event can arrive in either order: each
''' stores its part, and Setup_Screen runs once both have happened, refilling the location list and
''' locking the edit panel. Choosing a location shows its stored header. Saving clones the location,
''' swaps in the edited header and sends it as request 5001, tagged with this control's page ID. The
''' matching reply comes back through a shared response event. Cleanup detaches the handler that
''' Load attaches.
''' </summary>
Public Class uc_EI_Header_Edit
    ''' <summary>
    ''' Stays Nothing until Setup is called, and Setup_Screen reads its AutoNum to filter locations.
    ''' </summary>
    Private Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' The location whose header is on screen. A combo selection replaces it, and a successful save
    ''' reply overwrites its contents.
    ''' </summary>
    Private Selected_Location As PRIRELOR.Location.Location__Detail = Nothing
    ''' <summary>
    ''' Lets Setup and Load run in either order. Setup_Screen runs only when both the account is
    ''' known and the form has loaded.
    ''' </summary>
    Private is_Loaded As Boolean = False
    ''' <summary>
    ''' Tags outgoing requests so Connection_Response can skip replies meant for other pages
    ''' listening on the same shared event.
    ''' </summary>
    Private mypageid As Long = PRIRELOR.Misc.Get_Special_ID
    Private Const FILE_TAG As String = "uc_EI_Header_Edit"

    Private Sub Uc_EI_Header_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '# Establish Default Font for All Controls
        PRIRELOR.Core.setDefault_Font(Me)

        '# Modify Screen for Normal Screen Rez
        If PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport = False Then
            ' Layout nudges apply only when scaling support is off. Medium moves every field 40
            ' right and 6 down and narrows each box by 24; sizes with no Case keep the designer
            ' layout.
            Select Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size
                Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                    With txtDI_Title : .Left += 40 : End With
                    With txtDI_Box1 : .Left += 40 : End With
                    With txtDI_Box2 : .Left += 40 : End With
                    With txtDI_Box3 : .Left += 40 : End With
                    With txtDI_Box4 : .Left += 40 : End With
                    With txtDI_Box5 : .Left += 40 : End With
                    With txtDI_Box6 : .Left += 40 : End With

                    With txtDI_Title : .Top += 6 : End With
                    With txtDI_Box1 : .Top += 6 : End With
                    With txtDI_Box2 : .Top += 6 : End With
                    With txtDI_Box3 : .Top += 6 : End With
                    With txtDI_Box4 : .Top += 6 : End With
                    With txtDI_Box5 : .Top += 6 : End With
                    With txtDI_Box6 : .Top += 6 : End With

                    With txtDI_Box1 : .Width -= 24 : End With
                    With txtDI_Box2 : .Width -= 24 : End With
                    With txtDI_Box3 : .Width -= 24 : End With
                    With txtDI_Box4 : .Width -= 24 : End With
                    With txtDI_Box5 : .Width -= 24 : End With
                    With txtDI_Box6 : .Width -= 24 : End With

                Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Large
                    ' The Large case enlarges only the title, to the selected font size plus 14,
                    ' and drops it 14 to make room, while the boxes move down just 2.
                    txtDI_Title.Font = New Font(txtDI_Title.Font.FontFamily, PRIRELOR.Core.Selected_Font_Size + 14)
                    With txtDI_Title : .Top += 14 : End With
                    With txtDI_Box1 : .Top += 2 : End With
                    With txtDI_Box2 : .Top += 2 : End With
                    With txtDI_Box3 : .Top += 2 : End With
                    With txtDI_Box4 : .Top += 2 : End With
                    With txtDI_Box5 : .Top += 2 : End With
                    With txtDI_Box6 : .Top += 2 : End With

                    With txtDI_Box1 : .Width -= 24 : End With
                    With txtDI_Box2 : .Width -= 24 : End With
                    With txtDI_Box3 : .Width -= 24 : End With
                    With txtDI_Box4 : .Width -= 24 : End With
                    With txtDI_Box5 : .Width -= 24 : End With
                    With txtDI_Box6 : .Width -= 24 : End With

            End Select
        End If

        ' The event is shared across the application, so this handler stays attached until Cleanup
        ' removes it.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response
        is_Loaded = True
        ' Covers the case where Setup ran before the control loaded and therefore skipped
        ' Setup_Screen.
        If IsNothing(Selected_MA) = False Then Setup_Screen()
    End Sub
    Private Sub Connection_Response(r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Page_ID = mypageid Then
            ' Invoke moves handling onto the control's UI thread. Any exception from Invoke is
            ' discarded.
            Try : Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Local), {r}) : Catch ex As Exception : End Try
        End If
    End Sub
    Private Sub Connection_Response_Local(r As PRIRELOR.WCF_Engine.Request_Details)
        Select Case r.header
            Case 5001
                If r.Result_to_Boolean = True Then
                    ' On success, the first returned string replaces Selected_Location's contents,
                    ' so the next save compares against the saved version. The panel is then
                    ' locked again.
                    Selected_Location.Decompile_v5(r.s(0))
                    buttSave.Text = "Unlock"
                    Panel2.Enabled = False
                Else
                    ' The panel stays enabled on failure, so the edits remain on screen.
                    buttSave.Text = "Error"
                End If
        End Select
    End Sub
    Public Sub Setup(ByVal SelectedMA As PRIRELOR.Master_Account.Master_Account__Detail)
        Selected_MA = SelectedMA
        If is_Loaded = True Then Setup_Screen()
    End Sub
    Private Sub Setup_Screen()
        ' Puts the screen back in its locked, empty state before the location list is rebuilt.
        buttSave.Text = "Unlock"
        Panel2.Enabled = False
        txtDI_Title.Text = ""
        txtDI_Box1.Text = ""
        txtDI_Box2.Text = ""
        txtDI_Box3.Text = ""
        txtDI_Box4.Text = ""
        txtDI_Box5.Text = ""
        txtDI_Box6.Text = ""
        cmbLoc.Items.Clear()
        For Each loc As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            ' A location is listed only if the user has Location_Pricing access to it and it
            ' belongs to the selected master account.
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location_Pricing, loc) = True Then
                If loc.MA_ID = Selected_MA.AutoNum Then
                    cmbLoc.Items.Add(loc.Loc_Name__Full)
                End If
            End If
        Next
        ' Clearing the list set the index to -1, so selecting item 0 raises SelectedIndexChanged
        ' and loads that location. With no items, this stays Nothing and Save exits early.
        Selected_Location = Nothing
        If cmbLoc.Items.Count > 0 Then cmbLoc.SelectedItem = cmbLoc.Items(0)
    End Sub
    Private Sub ButtSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' The button caption doubles as the screen state. "Unlock" enables editing. Any other
        ' caption, including "Saving.." and "Error", sends the current fields, when a location is
        ' selected.
        If buttSave.Text = "Unlock" Then
            Panel2.Enabled = True
            buttSave.Text = "Save"
        Else
            If IsNothing(Selected_Location) = True Then Exit Sub
            buttSave.Text = "Saving.."
            Dim NewLoc As New PRIRELOR.Location.Location__Detail
            NewLoc.Decompile_v5(Selected_Location.Compile_v5)
            NewLoc.Digital_Invoice_Header = Digital_Invoice_Header__Get()
            Dim changes_noted As String = PRIRELOR.Location.Locations.Get_Changes(NewLoc, Selected_Location)
            ' Sends the compiled copy and the change notes under header 5001, the value
            ' Connection_Response_Local handles.
            PRIRELOR.WCF_Engine.SendData(5001, PRIRELOR.WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, mypageid, {NewLoc.Compile_v5, changes_noted}, , {My_Settings.MeMe.UID})
        End If
    End Sub
    Public Sub Cleanup()
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub CmbLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoc.SelectedIndexChanged
        ' Looks the location up by the same full name Setup_Screen put into the list.
        Selected_Location = PRIRELOR.Location.Locations.Get_Location__By_FullName(cmbLoc.Text)
        Show_Settings()
    End Sub
    Private Sub Show_Settings()
        Digital_Invoice_Header__Show(Selected_Location.Digital_Invoice_Header)
    End Sub
#Region "Display / Save as Invoice Headers"
    Private Function Digital_Invoice_Header__Get() As String
        Dim Detail As New PRIRELOR.EI.Digital_Invoice_Header__Detail
        Detail.Box1 = txtDI_Box1.Text.Trim
        Detail.Box2 = txtDI_Box2.Text.Trim
        Detail.Box3 = txtDI_Box3.Text.Trim
        Detail.Box4 = txtDI_Box4.Text.Trim
        Detail.Box5 = txtDI_Box5.Text.Trim
        Detail.Box6 = txtDI_Box6.Text.Trim
        Detail.Title = txtDI_Title.Text.Trim
        ' When all seven fields are empty after trimming, for example boxes holding only spaces,
        ' an empty string is stored instead of a compiled empty detail.
        If String.IsNullOrEmpty(Detail.Box1) = True AndAlso String.IsNullOrEmpty(Detail.Box2) = True AndAlso String.IsNullOrEmpty(Detail.Box3) = True AndAlso String.IsNullOrEmpty(Detail.Box4) = True AndAlso String.IsNullOrEmpty(Detail.Box5) = True AndAlso String.IsNullOrEmpty(Detail.Box6) = True AndAlso String.IsNullOrEmpty(Detail.Title) = True Then
            Return ""
        Else
            Return Detail.Compile
        End If
    End Function
    Private Sub Digital_Invoice_Header__Show(ByVal s As String)
        Dim Detail As New PRIRELOR.EI.Digital_Invoice_Header__Detail
        Detail.DeCompile(s)
        txtDI_Box1.Text = Detail.Box1
        txtDI_Box2.Text = Detail.Box2
        txtDI_Box3.Text = Detail.Box3
        txtDI_Box4.Text = Detail.Box4
        txtDI_Box5.Text = Detail.Box5
        txtDI_Box6.Text = Detail.Box6
        txtDI_Title.Text = Detail.Title
    End Sub

#End Region
End Class
