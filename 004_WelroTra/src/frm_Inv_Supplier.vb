' A dialog for creating a new supplier or editing an existing one. The constructor used sets the
' mode. On load, the form either fills its fields from the given supplier or pre-fills the title,
' and subscribes to Req.Response. Save sends the compiled screen contents under a create or edit
' header. Replies are matched by page id, handled on the UI thread, and on success raise
' Supplier_Created or Supplier_Updated and close the form.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Inv_Supplier
    Private Const FILE_TAG As String = "frm_Inv_Supplier"
    ''' <summary>
    ''' Sent with every request and compared with r.Page_ID in Connection__Response, so only replies
    ''' carrying this id are handled here.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID

    ''' <summary>
    ''' Picks the create or edit header on save, and whether Get_Screen starts from a copy of
    ''' Selected_Supplier.
    ''' </summary>
    Private is_New As Boolean
    Private Selected_Supplier As Inventory.Supplier__Detail
    Private Selected_MA_ID As Long

    Public Event Supplier_Created(sd As Inventory.Supplier__Detail)
    Public Event Supplier_Updated(sd As Inventory.Supplier__Detail)
    Private Temp_Name As String = ""

    ''' <summary>
    ''' Create mode; Selected_Supplier stays Nothing, so Fill_Screen must not run. A non-empty
    ''' tempName pre-fills the title on load.
    ''' </summary>
    Public Sub New(MA_ID As Long, Optional tempName As String = "")
        InitializeComponent()
        is_New = True
        Selected_MA_ID = MA_ID
        Temp_Name = tempName
    End Sub
    Public Sub New(ByRef SelectedSupplier As Inventory.Supplier__Detail, MA_ID As Long)
        InitializeComponent()
        is_New = False
        Selected_Supplier = SelectedSupplier
        Selected_MA_ID = MA_ID
    End Sub
    Private Sub frm_Inv_Supplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If is_New = False Then
            Fill_Screen()

        Else
            If String.IsNullOrEmpty(Temp_Name) = False Then
                txtTitle.Text = Temp_Name
            End If
        End If
        ' Removed again in FormClosing.
        AddHandler Req.Response, AddressOf Connection__Response
    End Sub
    Private Sub Fill_Screen()

        txtBillingInstructions.Text = Selected_Supplier.Billing_Instructions
        txtContact.Text = Selected_Supplier.Contact
        txtEmail.Text = Selected_Supplier.Email
        txtNotes.Text = Selected_Supplier.Notes
        txtTitle.Text = Selected_Supplier.Title
        txtWebsite.Text = Selected_Supplier.Website
    End Sub
    Private Function Get_Screen() As Inventory.Supplier__Detail
        Dim ret As New Inventory.Supplier__Detail
        If is_New = False Then ret.DeCompile(Selected_Supplier.Compile)

        ret.Billing_Instructions = txtBillingInstructions.Text.Trim
        ret.Email = txtEmail.Text.Trim
        ret.Notes = txtNotes.Text.Trim
        ret.Title = txtTitle.Text.Trim
        ret.Website = txtWebsite.Text.Trim
        ret.Contact = txtContact.Text.Trim

        Return ret
    End Function
    Private Sub Connection__Response(ByVal r As Request_Details)
        If my_page_id <> r.Page_ID Then Exit Sub
        Try
            ' Invoke runs the handler on the UI thread because it touches controls; any exception
            ' from it is dropped.
            Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Connection__Response__Action(ByVal r As Request_Details)
        Select Case r.header
            Case Header.Accounting__Save_Supplier_Detail
                ' A positive result is the new record's id, stored in AutoNum; GMT_Updated is
                ' stamped locally with the current UTC time.
                If r.Result_to_Long > 0 Then
                    '--------------Save was successful
                    Dim sd As New Inventory.Supplier__Detail
                    sd.DeCompile(r.s(0).ToString)
                    sd.AutoNum = r.Result_to_Long
                    sd.GMT_Updated = Now.ToUniversalTime

                    RaiseEvent Supplier_Created(sd)

                    Me.Close()
                    Exit Sub
                Else
                    ' Re-enabling is the only way back to a usable Save button after a failed
                    ' attempt.
                    buttSave.Text = "Failed"
                    buttSave.Enabled = True
                    Exit Sub
                End If
            Case Header.Accounting__Edit_Supplier_Detail
                If r.Result_to_Boolean = True Then
                    '--------------Save was successful
                    Selected_Supplier.DeCompile(r.s(0).ToString)
                    RaiseEvent Supplier_Updated(Selected_Supplier)
                    Me.Close()
                    Exit Sub
                Else
                    buttSave.Text = "Failed"
                    buttSave.Enabled = True
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub frm_Inv_Supplier_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stops a closed form from still receiving responses.
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        If is_New = True Then
            Dim s As Inventory.Supplier__Detail = Me.Get_Screen
            ' The compiled supplier goes in the string array and the MA_ID in the long array.
            SendData(Header.Accounting__Save_Supplier_Detail, Sections.Accounting, 0, my_page_id, New String() {s.Compile}, New Long() {Selected_MA_ID}, Nothing)

        Else

            Dim s As Inventory.Supplier__Detail = Me.Get_Screen
            '-------------------------Make Sure the Supplier has the MA_ID -----------------------

            SendData(Header.Accounting__Edit_Supplier_Detail, Sections.Accounting, 0, my_page_id, New String() {s.Compile}, New Long() {Selected_MA_ID}, Nothing)


        End If
        ' Stays disabled until a reply arrives, which blocks duplicate submissions.
        buttSave.Enabled = False
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        ' Closes without raising either event.
        Me.Close()
    End Sub
End Class
