' Shows a per-technician to-do summary for accounting and lets the user pick a technician for the
' parent accounting form. Choosing a location fills the list with eligible staff. Refresh sends a
' request tagged with this form's ID, and the matching response is parsed into To_Do__Detail
' records, whose counts and a percentage are written into the rows. The response handler is
' attached on Load and detached on Disposed, and closing only hides the form, so one instance
' keeps its handler and list.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Personnel

Public Class frm_Accounting_ToDo_v7
    Private myParent As frm_Accounting_v7 = Nothing
    ''' <summary>
    ''' Tags each outgoing request, and Connection__Response ignores any response whose Page_ID
    ''' differs, so replies meant for other forms are skipped.
    ''' </summary>
    Private myID As Long = Get_Special_ID()

    ''' <summary>
    ''' Rebuilt from scratch on every response, then read by Refresh_List.
    ''' </summary>
    Public ToDo_Emps As New List(Of To_Do__Detail)
    Public Class To_Do__Detail
        Public sTech As String
        Public lUnCon As Long
        Public lCon As Long
        Public lPen As Long
        Public lUnRep As Long
        Public lRecon As Long

        Private Const MidKey As String = "oz`a"
        Private Const EndKey As String = "iqfsl"
        Public ReadOnly Property Total() As Long
            Get
                Return lUnCon + lCon + lPen + lUnRep + lRecon
            End Get
        End Property
        ''' <summary>
        ''' Parses one record off the front of sBatch, which is ByRef and so is shortened for the
        ''' caller's loop. The counts are read in the order lUnCon, lPen, lCon, lUnRep, lRecon,
        ''' which is not the declaration order, so reordering these lines would put values in the
        ''' wrong fields.
        ''' </summary>
        Public Sub Decompile(ByRef sBatch As String)
            Dim s As String = Cut(sBatch, EndKey)
            sTech = Cut(s, MidKey)
            lUnCon = Cut(s, MidKey)
            lPen = Cut(s, MidKey)
            lCon = Cut(s, MidKey)
            lUnRep = Cut(s, MidKey)
            lRecon = Cut(s, MidKey)
        End Sub
    End Class

    Public Sub New(ByRef my_Parent As frm_Accounting_v7)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myParent = my_Parent

    End Sub
    Private Sub frm_Accounting_ToDo_v2_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding keeps the instance and its response handler alive for
        ' reuse.
        e.Cancel = True
        Me.Visible = False
    End Sub
    Private Sub frm_Accounting_ToDo_v2_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        setDefault_Font(Me)
        For Each x In IDSS.Location.Locations.Loc_List
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, x) Then
                tscmbLoc.Items.Add(x.Loc_Name__Full)
            End If
        Next
        Reports.Settings_Mgr.Pay_Peroid__Set(tscmbPP)
        ' Selecting index 0 raises tscmbLoc_SelectedIndexChanged, which fills the list for the
        ' first permitted location.
        If tscmbLoc.Items.Count > 0 Then tscmbLoc.SelectedIndex = 0

        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        If r.Page_ID = myID Then
            ' Invoke runs the action on the thread that owns the form's controls.
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), New Object() {r})
        End If
    End Sub
    Private Sub Connection_Response__Action(ByVal r As WCF_Engine.Request_Details)
        If r.Section = WCF_Engine.Sections.Accounting Then
            Select Case r.header
                Case WCF_Engine.Accounting_Headers.ToDo_Data
                    Decomplie_Data(r.Results)
            End Select
        End If
    End Sub

    Private Sub Decomplie_Data(ByVal s As String)
        ' Rows with no matching record lose their old counts and the green colour.
        ToDo_Emps.Clear()
        ' The loop ends only once s is empty, so each pass depends on the parse consuming text
        ' from s. Records with an empty technician are dropped.
        While Not String.IsNullOrEmpty(s)
            Dim p As New To_Do__Detail
            p.Decompile(s)
            If Not String.IsNullOrEmpty(p.sTech) Then
                ToDo_Emps.Add(p)
            End If
        End While
        Refresh_List()
        tsbuttRefresh.Enabled = True
    End Sub

    Private Sub tsbuttRefresh_Click(sender As System.Object, e As System.EventArgs) Handles tsbuttRefresh.Click
        Refresh_All()
    End Sub
    Public Sub Refresh_All()
        ' Stays disabled until the response handler re-enables it, or at once if the location name
        ' does not resolve.
        tsbuttRefresh.Enabled = False
        Dim loc As Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(tscmbLoc.Text)
        If Not IsNothing(loc) Then
            WCF_Engine.SendData(WCF_Engine.Accounting_Headers.ToDo_Data, WCF_Engine.Sections.Accounting, loc.Loc_ID, myID, _
                                             New String() {SDT(CDate(tslblStart.Text)), _
                                                           SDT(CDate(tslblEnd.Text))}, Nothing, Nothing)
        Else
            tsbuttRefresh.Enabled = True
        End If
    End Sub

    Public Sub Refresh_List()
        Dim li As New ListViewItem
        For Each li In lvPersonnelList.Items
            li.BackColor = Color.WhiteSmoke
            ' Clears columns 4 to 9 so rows with no match show blanks.
            For iSub As Integer = 4 To 9
                li.SubItems(iSub).Text = ""
            Next
            For Each x In ToDo_Emps
                ' li.Text holds the personnel ID set in tscmbLoc_SelectedIndexChanged.
                If x.sTech = li.Text Then
                    Dim per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(x.sTech)
                    If Not IsNothing(per) Then
                        With x
                            li.SubItems(4).Text = .lUnCon
                            li.SubItems(5).Text = .lPen
                            li.SubItems(6).Text = .lRecon
                            li.SubItems(7).Text = .lCon
                            li.SubItems(8).Text = .lUnRep
                            If .lUnCon + .lPen + .lCon + .lUnRep = 0 Then
                                li.SubItems(9).Text = ""
                            Else
                                ' lRecon is left out of the ratio. For example, lUnCon=3, lPen=1,
                                ' lCon=4, lUnRep=1 gives 6/9*100, shown as "66.7%". With lUnCon=0
                                ' and lPen=2 it gives 100%, and the row turns green.
                                li.SubItems(9).Text = Format((((.lPen + .lCon + .lUnRep) / (.lPen + .lCon + .lUnRep + .lUnCon)) * 100), "##0.#") & "%"
                                If ((.lPen + .lCon + .lUnRep) / (.lPen + .lCon + .lUnRep + .lUnCon) * 100) >= 100 Then
                                    li.BackColor = Color.LightGreen
                                End If
                            End If
                        End With
                    End If
                End If
            Next
        Next li
    End Sub
    Private Sub tscmbLoc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tscmbLoc.SelectedIndexChanged
        lvPersonnelList.Items.Clear()
        Dim loc As Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(tscmbLoc.Text)
        If IsNothing(loc) Then Exit Sub

        If Not Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, loc) Then Exit Sub

        For Each per As IDSS.Personnel.Personnel__Detail In Personnel.Mgr.Personnel_List
            If Not IsNothing(per.Location) Then
                ' The location's ID must stand between "*" marks in the location text.
                If ("*" & per.Location).IndexOf("*" & loc.ID_String & "*") <> -1 Then
                    ' Keeps named, visible staff with JobTitle above 19, excluding locksmiths and
                    ' SDT titles.
                    If per.Display_Name <> "" And per.JobTitle > 19 And Not per.Invisible AndAlso per.JobTitle <> JobTitles.Locksmith AndAlso per.JobTitle <> JobTitles.SDT Then
                        Dim li As New ListViewItem(per.ID)
                        li.SubItems.Add(per.Displayed_ID)
                        li.SubItems.Add(per.Display_Name)
                        li.SubItems.Add(Gen.Gen.Get_Title(per.JobTitle))
                        ' Six blank subitems create columns 4 to 9, which Refresh_List writes to
                        ' by index.
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        li.SubItems.Add("")
                        lvPersonnelList.Items.Add(li)
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub lvPersonnelList_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvPersonnelList.MouseDoubleClick
        If lvPersonnelList.SelectedItems.Count = 0 Then Exit Sub

        Dim per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(lvPersonnelList.SelectedItems(0).Text)
        If IsNothing(per) Then Exit Sub

        With myParent
            .Target_Tech = per
            .buttTech_Select.Text = per.Get_Name
            .buttLocation_Selection.Text = "Select Location"
            ' The location is cleared so the parent pulls data for the chosen technician alone.
            .Target_Location = Nothing

            ' Lets pending UI messages run before the parent's Pull_Range starts.
            DoEvents()

            .Pull_Range()

            .BringToFront()
            .Focus()
            Me.WindowState = FormWindowState.Minimized
        End With
    End Sub
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' Exports the list view's current rows and columns.
        IDSS.Export_PHASEOUT.v2(lvPersonnelList, "Accounting Personnel", "", "")
    End Sub

    Private Sub frm_Accounting_ToDo_v2_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Matches the AddHandler in Load, so the disposed form no longer receives responses.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub tscmbLoc_Click(sender As System.Object, e As System.EventArgs) Handles tscmbLoc.Click
    End Sub
End Class
