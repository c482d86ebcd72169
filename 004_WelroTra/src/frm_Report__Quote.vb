''' <summary>
''' Shows a quote report with one Core and one Locksmith value per outcome type, fetched from the
''' reporting service for the chosen locations and date range. Pulling the report disables the
''' button and sends request 2300 tagged with this form's page ID. The shared response event is
''' handed to the UI thread, filtered to this form, and a 2300 reply fills the list view and
''' restores the button. The form subscribes to responses on load and unsubscribes on closing, and
''' it registers itself in frmR_Quote while open.
''' </summary>
Public Class frm_Report__Quote
    ''' <summary>
    ''' Tags each outgoing request so that replies meant for other open forms can be ignored.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()

    Private Sub frm_Report__Quote_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the shared reference set on load, so other code does not use a disposed form.
        frmR_Quote = Nothing
    End Sub

    Private Sub frm_Report__Quote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rf.Setup(Per.mod_Per.Access_Levels.Reports_CallStats, False, ucReport_Feilds.BGStyles.Normal, 0L)

        frmR_Quote = Me
        Me.Icon = My.Resources.icon_report


        ' The handler is removed in FormClosing, so a closed form stops getting replies.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub Connection_Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            ' Invoke runs the handling on the form's UI thread, which is needed before touching
            ' controls.
            Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Action), New Object() {r})
        End If
    End Sub
    Private Sub Connection_Response_Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 2300
                TabControl1.SelectTab(1)
                Show_Report(r.Results)
                ' Re-enables the button that buttPullReport_Click disabled, allowing another pull.
                Me.buttPullReport.Enabled = True
                Me.buttPullReport.Text = "Pull Report"

                Play_Sound(1)
        End Select
    End Sub


    Private Sub frm_Report__Quote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub


    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        Dim Locs As String = ""
        lvOutput.Items.Clear()


        If rf.is_Loc_Checked() = False Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If

        ' Disabling stops duplicate requests until the 2300 reply arrives, and Refresh shows the
        ' wait caption at once.
        Me.buttPullReport.Enabled = False
        Me.lvOutput.GridLines = True
        Me.buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()

        Dim filterDesc As String = ""
        ' Fills filterDesc and Locs through their arguments.
        rf.get_Locs_and_Title(filterDesc, Locs)
        Me.Text = "Quote: " & filterDesc


        ' The string order is locations, start date, end date, and the MA ID goes in the Long
        ' array.
        IDSS.WCF_Engine.SendData(2300, IDSS.WCF_Engine.Sections.Reporting, 0L, my_page_id, New String() {Locs, rf.getDate_Start_SDT(), rf.getDate_End_SDT()}, New Long() {rf.getMA_ID()}, Nothing)


    End Sub
    Private Sub Show_Report(ByVal sData As String)
        With lvOutput.Columns
            .Clear()
            .Add("Type", 100)
            .Add("Core", 100)
            .Add("Locksmith", 100)
        End With
        Dim x As ListViewItem

        ' Twelve CutIt calls fill the cells row by row, Core then Locksmith, so the reply's field
        ' order must match these six rows.
        x = New ListViewItem("ETA") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
        x = New ListViewItem("No Tech") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
        x = New ListViewItem("Price") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
        x = New ListViewItem("No Service") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
        x = New ListViewItem("No Coverage") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
        x = New ListViewItem("Other") : x.SubItems.Add(CutIt(sData, "<")) : x.SubItems.Add(CutIt(sData, "<"))
        lvOutput.Items.Add(x)
    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click

        ' Minimizes this form and the reports form before the export starts.
        Me.WindowState = FormWindowState.Minimized
        If Not frmNewReports Is Nothing Then frmNewReports.WindowState = FormWindowState.Minimized
        Call IDSS.Export_PHASEOUT.v2(Me.lvOutput, "Quote", "", "")

    End Sub
End Class
