' Lets the user pick a vehicle make and model, lists the matching opening records, and shows the
' chosen record's opening text. Records are fetched page by page with request header 8000. Each
' response is checked against this form's ID, moved onto the form's thread, parsed into OT_List,
' and answered with a follow-up request carrying the highest ANum seen so far. An empty response
' ends the loop and hides the progress bar. The response handler is attached on load and removed
' on close.
Imports WelroTra.PRIRELOR.MM
Imports WelroTra.PRIRELOR.MM.Mgr
Imports WelroTra.PRIRELOR.Vehicles
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Misc

Public Class frm_Openning__Technique
    ''' <summary>
    ''' Tags every request sent from this form so that responses meant for other pages are ignored.
    ''' </summary>
    Private My_ID As Long
    Private Sub frm_Openning__Technique_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_tech
        For Each X In Make_List : cmbOMake.Items.Add(X.Name) : Next
        My_ID = Get_Special_ID()
        AddHandler Req.Response, AddressOf Connection_Response
        Load_This()
    End Sub
    Private Sub frm_Openning__Technique_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Req.Response, AddressOf Connection_Response
    End Sub
#Region "Load Data"
    Private Sub Connection_Response(r As Request_Details)
        If r.Page_ID <> My_ID Then Exit Sub
        ' Invoke runs the action on the form's own thread, so controls and OT_List are touched
        ' only there.
        Me.Invoke(New Delegate__Response(AddressOf Connection_Response_Action), {r})
    End Sub
    Private Sub Connection_Response_Action(r As Request_Details)
        Select Case r.header
            Case 8000 : Load__Next(r.Results, r.l1())
        End Select
    End Sub
    Private Sub Load_This()
        ' OT_List is not owned by this form, so once it is filled a later opening reuses it and
        ' sends no request.
        If OT_List.Count > 0 Then Load_This__Thread__Finished() : Exit Sub
        Send_Data__Phaseout(8000, "", "", 0, 0, 0, 0, Sections.Location_Settings, My_ID)
    End Sub
    Private Sub Load__Next(ByVal data As String, ByVal last_auto As Long)
        If String.IsNullOrEmpty(data) Then Load_This__Thread__Finished() : Exit Sub
        Dim x As Integer = 0
        While Not String.IsNullOrEmpty(data)
            x = x + 1
            Dim ot As New OT__Detail : ot.Decompile(data) : OT_List.Add(ot)
            ' Keeps the highest ANum parsed. For records 12, 40 and 31 it ends at 40, which is
            ' sent as the starting point of the next request.
            If last_auto < ot.ANum Then last_auto = ot.ANum
        End While
        Send_Data__Phaseout(8000, "", "", last_auto, 0, 0, 0, Sections.Location_Settings, My_ID)
    End Sub
    Private Sub Load_This__Thread()
        Me.Invoke(New MethodInvoker(AddressOf Load_This__Thread__Finished))
    End Sub
    Private Sub Load_This__Thread__Finished()
        pbLoad.Visible = False
    End Sub
#End Region

    Private Sub cmbOModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOModel.SelectedIndexChanged
        ' Reacts only while the user is working the combo, not to changes made in code.
        If Not cmbOModel.Focused Then Exit Sub
        Dim CarMake_Index As Integer
        'Locate Manufacturer_Index
        For Each X In Make_List
            If cmbOMake.Text = X.Name Then CarMake_Index = X.MyID : Exit For
        Next
        ' Zero means the make text matched no entry in Make_List.
        If CarMake_Index = 0 Then Exit Sub
        'Locate Carmodel_Index
        Dim CarModel_Index As Integer
        ' If no model matches, the loop ends with the index one past the upper bound.
        For CarModel_Index = 1 To CarModel.GetUpperBound(0)
            If CarModel(CarModel_Index).Make_ID = CarMake_Index And CarModel(CarModel_Index).Name = cmbOModel.Text Then Exit For
        Next
        Try
            lvOR.Items.Clear()
            For Each X In OT_List
                ' A record matches on either the model index or that model's Ref_Model, so records
                ' filed under the referenced model are listed too.
                If X.Make = CarMake_Index AndAlso (X.Model = CarModel_Index Or X.Model = CarModel(CarModel_Index).Ref_Model) Then
                    ' The first column holds ANum, which the selection handler uses to find the
                    ' record again.
                    Dim it As New ListViewItem(CStr(X.ANum)) : it.SubItems.Add(X.Year_Start & " to " & X.Year_End) : lvOR.Items.Add(it)
                End If
            Next
        Catch
        End Try

    End Sub
    Private Sub cmbOMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOMake.SelectedIndexChanged
        ' Models are rebuilt for every make change, keeping only those whose VMake_ID equals the
        ' make's MyID.
        cmbOModel.Items.Clear()
        For Each X In Make_List
            If cmbOMake.Text = X.Name Then
                For Each C In Model_List
                    If C.VMake_ID = X.MyID Then cmbOModel.Items.Add(C.Name)
                Next : Exit For
            End If
        Next
    End Sub
    Private Sub lvOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvOR.SelectedIndexChanged
        If lvOR.SelectedItems.Count = 0 Then Exit Sub
        ' The ANum shown in the first column is parsed back into a number for the lookup.
        Dim iID As Long = sLong(lvOR.SelectedItems(0).Text)
        For Each X In OT_List
            ' The stored text has LF line breaks; they become CRLF so the text box shows separate
            ' lines.
            If X.ANum = iID Then txtOpening.Text = X.Opening.Replace(vbLf, vbCrLf) : lblNoGo.Visible = X.Can_Not_Open : Exit Sub
        Next
    End Sub
    Private Sub txtOpening_Leave(sender As Object, e As EventArgs) Handles txtOpening.Leave
        ' Replaces the clipboard contents with a single space whenever the text box loses focus.
        Clipboard.SetText(" ")
    End Sub

    Private Sub txtOpening_TextChanged(sender As Object, e As EventArgs) Handles txtOpening.TextChanged
    End Sub
End Class
