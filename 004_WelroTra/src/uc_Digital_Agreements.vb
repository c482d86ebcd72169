''' <summary>
''' The service agreements of a master account that digital invoices carry (tab "Agreements";
''' version 2 is the newer agreement set, kept apart by Agreement_Type). Lists them, and adds, edits
''' (frm_EI_Agreement) and deletes them on the server: 6590 list, 6591 save (AutoNum 0 = new),
''' 6592 delete; each reply is the account's whole agreement list of that version.
''' </summary>
Public Class uc_Digital_Agreements
    Inherits System.Windows.Forms.UserControl

    Private Const FILE_TAG As String = "uc_Digital_Agreements"
    ''' <summary>
    ''' All three replies carry the account's full agreement list, so Connection_Response__Action
    ''' handles them in one branch.
    ''' </summary>
    Private Const Header__List As Integer = 6590
    Private Const Header__Save As Integer = 6591
    Private Const Header__Delete As Integer = 6592

    ''' <summary>
    ''' Sent as a key with every request and written into Agreement_Type before each save, so a tab
    ''' lists and saves only agreements of its own version.
    ''' </summary>
    Private Agreement_Version As Integer
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail
    Private Agreements As New List(Of IDSS.EI.Service_Agreements__Detail)
    ''' <summary>
    ''' Replies arrive through a shared Response event; Connection_Response ignores any whose
    ''' Page_ID differs from this value.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()
    ''' <summary>
    ''' Set when the account changes while the tab is hidden; Is_InView then fetches the list.
    ''' </summary>
    Private Refresh_Needed As Boolean = True
    Private Screen_InView As Boolean = False
    ''' <summary>
    ''' Guards AddHandler so the handler is attached once; a second attachment would run each reply
    ''' twice.
    ''' </summary>
    Private isListening As Boolean = False

    Friend WithEvents tsMenu As New ToolStrip With {.Dock = DockStyle.Top}
    Friend WithEvents buttNew As New ToolStripButton("New Agreement")
    Friend WithEvents buttEdit As New ToolStripButton("Edit")
    Friend WithEvents buttDelete As New ToolStripButton("Delete")
    Friend WithEvents lvAgreements As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}

    Public Sub New(Version As Integer)
        Agreement_Version = Version
        tsMenu.Items.AddRange(New ToolStripItem() {buttNew, buttEdit, buttDelete})
        lvAgreements.Columns.Add("Title", 240)
        lvAgreements.Columns.Add("Services", 260)
        lvAgreements.Columns.Add("Agreement", 500)
        Controls.Add(lvAgreements)
        Controls.Add(tsMenu)
    End Sub

    Public Sub Refresh_Boxes(MA As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = MA
        ' Cleared at once so the previous account's agreements cannot be edited or deleted while
        ' the new list is awaited.
        Agreements.Clear()
        lvAgreements.Items.Clear()
        If Screen_InView Then Request_List() Else Refresh_Needed = True
    End Sub
    Public Sub Is_InView()
        Screen_InView = True
        If Refresh_Needed Then Request_List()
    End Sub
    Public Sub Is_OutofView()
        Screen_InView = False
    End Sub
    Public Sub Cleanup()
        ' Detaches from the response event; a later Request_List attaches again.
        If isListening Then RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
        isListening = False
    End Sub

    Private Sub Request_List()
        ' With no account set, Refresh_Needed is left as it was, so the fetch is tried again on a
        ' later Is_InView.
        If IsNothing(Selected_MA) Then Exit Sub
        Refresh_Needed = False
        If Not isListening Then
            AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
            isListening = True
        End If
        IDSS.WCF_Engine.SendData(Header__List, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {Selected_MA.AutoNum, Agreement_Version}, Nothing)
    End Sub

    Private Delegate Sub Connection_Response__ActionDel(r As IDSS.WCF_Engine.Request_Details)
    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub
            ' Me.Invoke runs the action on the control's thread and waits for it; an exception
            ' thrown there is logged by the Catch below.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection_Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case Header__List, Header__Save, Header__Delete
                Agreements.Clear()
                Dim data As String = r.Results
                Do Until String.IsNullOrEmpty(data)
                    Dim a As New IDSS.EI.Service_Agreements__Detail
                    a.DeCompile(data)
                    Agreements.Add(a)
                Loop
                Refresh_List()
                ' Re-enables the toolbar that a save or delete disabled, once its reply is shown.
                tsMenu.Enabled = True
        End Select
    End Sub

    Private Sub Refresh_List()
        lvAgreements.Items.Clear()
        For Each a In Agreements
            Dim li As ListViewItem = lvAgreements.Items.Add(a.Title)
            li.SubItems.Add(a.getServices_Titles)
            ' A Nothing agreement shows as empty, and CRLF pairs become spaces so the text stays
            ' on one row.
            li.SubItems.Add(If(a.Agreement, "").Replace(vbCrLf, " "))
            ' The Tag carries the agreement itself; edit and delete read it back from the selected
            ' row.
            li.Tag = a
        Next
    End Sub

    Private Sub buttNew_Click(sender As Object, e As EventArgs) Handles buttNew.Click
        If IsNothing(Selected_MA) Then Exit Sub
        Open_Agreement(New IDSS.EI.Service_Agreements__Detail With {.Title = "", .Agreement = "", .Agreement_Type = Agreement_Version.ToString})
    End Sub
    Private Sub buttEdit_Click(sender As Object, e As EventArgs) Handles buttEdit.Click, lvAgreements.DoubleClick
        If lvAgreements.SelectedItems.Count = 0 Then Exit Sub
        Open_Agreement(CType(lvAgreements.SelectedItems(0).Tag, IDSS.EI.Service_Agreements__Detail))
    End Sub
    Private Sub Open_Agreement(a As IDSS.EI.Service_Agreements__Detail)
        Dim f As New frm_EI_Agreement(a, Selected_MA)
        ' Each opened form gets its own handler, so several forms can be open at once and each
        ' save goes through Agreement_Changed.
        AddHandler f.Changes_Made, AddressOf Agreement_Changed
        f.Show()
        f.BringToFront()
    End Sub
    Private Sub Agreement_Changed(a As IDSS.EI.Service_Agreements__Detail)
        a.Agreement_Type = Agreement_Version.ToString
        ' The toolbar stays disabled until the reply arrives, blocking a second save or delete
        ' meanwhile.
        tsMenu.Enabled = False
        IDSS.WCF_Engine.SendData(Header__Save, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {a.Compile}, {Selected_MA.AutoNum, Agreement_Version}, Nothing)
    End Sub
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If lvAgreements.SelectedItems.Count = 0 Then Exit Sub
        Dim a = CType(lvAgreements.SelectedItems(0).Tag, IDSS.EI.Service_Agreements__Detail)
        If MessageBox.Show("Delete " & a.Title & "?", "Agreements", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        tsMenu.Enabled = False
        ' The agreement's AutoNum is sent as a third key after the account and version.
        IDSS.WCF_Engine.SendData(Header__Delete, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {Selected_MA.AutoNum, Agreement_Version, a.AutoNum}, Nothing)
    End Sub
End Class
