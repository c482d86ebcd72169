' Lists account and contact records fetched from the server and copies the selected row into the
' edit fields. On load, Connection__Response is attached to the shared response event and a header
' 11000 request is sent, tagged with my_page_id. Matching replies are moved to the UI thread,
' parsed into GOA_Con and drawn by Update_lvGOA. Closing only hides the form, so the instance and
' its handler stay alive.
Imports WelroTra.PRIRELOR

Public Class frm_GOA
    Private Class GOA_Contact__Detail
        Public Account As String
        Public Contact As String
        Public ID As Long
    End Class
    Dim GOA_Con As New List(Of GOA_Contact__Detail)
    ''' <summary>
    ''' Tags this form's requests so that Connection__Response can ignore replies meant for other
    ''' pages.
    ''' </summary>
    Dim my_page_id As Long = Misc.Get_Special_ID()
    Public Sub New()
        InitializeComponent()
        Core.setDefault_Font(Me)
    End Sub

    Private Sub frm_GOA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If Settingsx.Core_Settings.ScreenScalingSupport = False Then
            Me.lblNumber.Font = New Drawing.Font("Microsoft Sans Serif", 36, FontStyle.Bold)
        End If


        Icon = My.Resources.icon_dispatcher

        ' Only job titles of 31 or above may edit, and the taller height shows the change group
        ' box.
        If My_Settings.MeMe.JobTitle >= 31 Then
            gbChange.Enabled = True
            Me.Height = 661
        Else
            gbChange.Enabled = False
            Me.Height = 566
        End If

        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        WCF_Engine.Send_Data__Phaseout(11000, 0, WCF_Engine.Sections.Location_Settings, my_page_id, Nothing, Nothing, Nothing)

    End Sub
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                ' The response can arrive off the UI thread, so the work runs through Invoke, and
                ' any exception it throws is swallowed.
                Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {(r)})
            Catch : End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)

        Select Case r.header

            Case 11000
                GOA_Con.Clear()
                Dim temp As String
                Dim sData As String = r.Results
                ' Each pass takes one record up to the outer separator, then splits it into ID,
                ' account and contact in that order, and the loop ends once sData is null or
                ' empty.
                Do Until String.IsNullOrEmpty(sData)
                    temp = Cut(sData, "Zmf84")
                    Dim x As New GOA_Contact__Detail
                    x.ID = Cut(temp, "KJs4")
                    x.Account = Cut(temp, "KJs4")
                    x.Contact = Cut(temp, "KJs4")
                    GOA_Con.Add(x)
                Loop
                Update_lvGOA()

        End Select
    End Sub
    Private Sub Update_lvGOA()
        Dim i As Integer = 0
        Dim lv As ListViewItem
        lvGOA.Items.Clear()

        For Each x In GOA_Con
            ' Rows with an empty account are skipped, and the column order ID, account, contact is
            ' what the selection handler reads as sub-items 1 and 2.
            If x.Account <> "" Then
                lv = New ListViewItem
                lv.Text = x.ID
                lv.SubItems.Add(x.Account)
                lv.SubItems.Add(x.Contact)
                lvGOA.Items.Add(lv)
            End If
        Next
    End Sub

    Private Sub buttNew_Contact_Click(sender As System.Object, e As System.EventArgs) Handles buttNew_Contact.Click

    End Sub
    Private Sub buttDelete_Click(sender As System.Object, e As System.EventArgs) Handles buttDelete.Click

    End Sub
    Private Sub buttUpdate_Click(sender As System.Object, e As System.EventArgs) Handles buttUpdate.Click

    End Sub
    Private Sub lvGOA_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lvGOA.SelectedIndexChanged

        If lvGOA.SelectedItems.Count = 0 Then Exit Sub
        lblNumber.Text = lvGOA.SelectedItems(0).SubItems(2).Text
        txtAccount.Text = lvGOA.SelectedItems(0).SubItems(1).Text
        txtContact.Text = lvGOA.SelectedItems(0).SubItems(2).Text
        txtAccount_Holding.Text = lvGOA.SelectedItems(0).SubItems(1).Text

    End Sub
    Private Sub buttExcel_Click(sender As System.Object, e As System.EventArgs) Handles buttExcel.Click
        Export_PHASEOUT.v2(lvGOA, "GOA", "", "")
    End Sub
    Private Sub frm_GOA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling and hiding keeps the instance for reuse instead of disposing it.
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
