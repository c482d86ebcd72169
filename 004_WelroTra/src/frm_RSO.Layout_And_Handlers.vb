Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Digital

''' <summary>
''' The parts of the digital dispatch monitor that its other pieces call but no file held: the
''' window's controls and layout, its start and close, the lists of offers, entries, history and
''' accounts, and the handlers of its buttons, menus and grids.
''' </summary>
Partial Public Class frm_RSO
    Inherits System.Windows.Forms.Form

#Region "Form"
    ''' <summary>
    ''' Sets up every list, queue and filter string this window reads, so the timer, the sync
    ''' handlers and the grid handlers never meet Nothing. The strings start empty because an empty
    ''' target, account or keyword is what the filters below treat as "no filter".
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Misc.Get_Special_ID gives this window the page ID it passes with every request it sends
        ' through WCF_Engine.
        My_Page_ID = Misc.Get_Special_ID
        Auto_Decline_List = New List(Of Digital__Detail)
        Center_Location_Filter = New List(Of Long)
        PADD_Fetched = New Queue(Of Guid)
        New_Digital_List = New List(Of Digital__Detail)
        Digital_Entries_Pulled = New List(Of Guid)
        Digital_Entries__Data = New List(Of Job_Detail)
        Secondary_Locations = New List(Of Long)
        aPOSearch = New ArrayList
        aCurrent = New ArrayList
        aToAdd = New ArrayList
        aToAdd_Other = New ArrayList
        aToAdd_Faxes = New ArrayList
        Call_List = New List(Of Digital__Detail)
        Digital_List__AutoNums = New List(Of String)
        Digital_List = New List(Of Digital__Detail)
        Digital_Confirmed = New List(Of Digital__Detail)
        History_List = New List(Of Job_Detail)
        Pull_History__Queue = New Queue(Of Pull_History__Detail)
        ' History__Selected_Account and History__Selected_Vendor_ID are sent as-is in the 6210
        ' request, so an empty value goes out as an empty field.
        History__Selected_Account = ""
        History__Selected_Vendor_ID = ""
        ' Main_List__Add skips the account filter while this is empty, even when specific account
        ' mode is on.
        SpecificAccountMode__Target_Account = ""
        ' Show_Entries passes this to Job_Matches, which accepts every job while it is empty.
        Entries__Keyword = ""
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrRSO = New System.Windows.Forms.Timer(Me.components)
        Me.lvOther = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvFaxes = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.lblFaxes = New System.Windows.Forms.Label()
        Me.lvPOs = New System.Windows.Forms.ListView()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.chPO2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.cmbLoc = New System.Windows.Forms.ComboBox()
        Me.tmrDigitalFax = New System.Windows.Forms.Timer(Me.components)
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gxDA = New Janus.Windows.GridEX.GridEX()
        Me.tsDA = New System.Windows.Forms.ToolStrip()
        Me.buttDA_All = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_Online = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_Offline = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbDA_Locs = New System.Windows.Forms.ToolStripComboBox()
        Me.tpHistory = New System.Windows.Forms.TabPage()
        Me.gxHistory = New Janus.Windows.GridEX.GridEX()
        Me.gxHeadsup = New Janus.Windows.GridEX.GridEX()
        Me.gxAccounts = New Janus.Windows.GridEX.GridEX()
        Me.tpOptions = New System.Windows.Forms.TabPage()
        Me.rbAlert_2 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbAlert_4 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_3 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_TTS = New System.Windows.Forms.RadioButton()
        Me.pSO = New System.Windows.Forms.FlowLayoutPanel()
        Me.buttSubmitSO = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSO_Address = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSO_Customer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSO_Account = New System.Windows.Forms.ComboBox()
        Me.buttTestCall = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSO_State = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSO_City = New System.Windows.Forms.TextBox()
        Me.pSO_TM = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbSO_Digital = New System.Windows.Forms.RadioButton()
        Me.rbSO_Fax = New System.Windows.Forms.RadioButton()
        Me.rbSO_Pulsar = New System.Windows.Forms.RadioButton()
        Me.rbSO_TowMagic = New System.Windows.Forms.RadioButton()
        Me.cmbSO_Location_Title = New System.Windows.Forms.Label()
        Me.cmbSO_Location = New System.Windows.Forms.ComboBox()
        Me.rbAlert_11 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_10 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_9 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_8 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_7 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_6 = New System.Windows.Forms.RadioButton()
        Me.rbAlert_5 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDisContact = New System.Windows.Forms.TextBox()
        Me.tpPADD = New System.Windows.Forms.TabPage()
        Me.rbAlert_None = New System.Windows.Forms.RadioButton()
        Me.buttSO_Submit_Response = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSO_Job_ID = New System.Windows.Forms.TextBox()
        Me.lblDispID = New System.Windows.Forms.Label()
        Me.txtDispID = New System.Windows.Forms.TextBox()
        Me.buttDA_Torsarix = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_ISC = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_Sybevia = New System.Windows.Forms.ToolStripButton()
        Me.cbActivatePADD = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SybeviaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetJobByPOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttSendCancel = New System.Windows.Forms.Button()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.buttDA_Obnolio = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_NSD = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_Quest = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_RoadAmerica = New System.Windows.Forms.ToolStripButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtClubLocID = New System.Windows.Forms.TextBox()
        Me.pAdmin = New System.Windows.Forms.FlowLayoutPanel()
        Me.buttVendor_Lookup = New System.Windows.Forms.Button()
        Me.txtVendor_Lookup = New System.Windows.Forms.TextBox()
        Me.buttDA_USAC = New System.Windows.Forms.ToolStripButton()
        Me.buttDA_Allied = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttReLogin_All = New System.Windows.Forms.ToolStripButton()
        Me.cbDigital_Test__Push = New System.Windows.Forms.CheckBox()
        Me.buttNewID = New System.Windows.Forms.Button()
        Me.buttSubmit_Reject = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtResponse_ID = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.gxEntries = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.buttRefresh_Entries = New System.Windows.Forms.ToolStripMenuItem()
        Me.FetchedFloaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbVendorID = New System.Windows.Forms.ComboBox()
        Me.FilterMyCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbOverrideObnolio = New System.Windows.Forms.CheckBox()
        Me.buttGOA_Response = New System.Windows.Forms.Button()
        Me.buttSubmit_Cancel = New System.Windows.Forms.Button()
        Me.cmbEntries_Account = New System.Windows.Forms.ToolStripComboBox()
        Me.AccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEntries_Keyword = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.buttSubmit_RFS = New System.Windows.Forms.Button()
        Me.buttRFS_Offer = New System.Windows.Forms.Button()
        Me.buttRFS_SubmitAccept = New System.Windows.Forms.Button()
        Me.buttDA_RP = New System.Windows.Forms.ToolStripButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSO__Pulsar_Job_ID = New System.Windows.Forms.TextBox()
        Me.tpHistoryNew = New System.Windows.Forms.TabPage()
        Me.gxHist = New Janus.Windows.GridEX.GridEX()
        Me.Panel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.buttPull_History = New System.Windows.Forms.Button()
        Me.dtpHistory = New System.Windows.Forms.DateTimePicker()
        Me.buttExportHistory = New System.Windows.Forms.Button()
        Me.buttLogs = New System.Windows.Forms.Button()
        Me.buttCustom = New System.Windows.Forms.Button()
        Me.tpLogViewer = New System.Windows.Forms.TabPage()
        Me.gxLog = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSwoopJobByPOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttPaddy = New System.Windows.Forms.Button()
        Me.buttDA_Beacon = New System.Windows.Forms.ToolStripButton()
        Me.buttHistoryKey = New System.Windows.Forms.Button()
        Me.buttDA_SybeviaSwoop = New System.Windows.Forms.ToolStripButton()
        Me.cmbPADD_Short_ID = New System.Windows.Forms.ComboBox()
        Me.buttAlert_Me = New System.Windows.Forms.Button()
        Me.buttLoc = New System.Windows.Forms.Button()
        Me.cbHistory_Range = New System.Windows.Forms.CheckBox()
        Me.dtpHistory_End = New System.Windows.Forms.DateTimePicker()
        Me.pbHistory = New System.Windows.Forms.ProgressBar()
        Me.buttClearAccount = New System.Windows.Forms.Button()
        Me.AdminModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecificAccountModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()

        Me.SuspendLayout()
        Me.tmrRSO.Interval = 1000
        Me.tmrDigitalFax.Interval = 60000

        ' Main menu
        Me.SybeviaToolStripMenuItem.Text = "Sybevia"
        Me.GetJobByPOToolStripMenuItem.Text = "Get Job by PO"
        Me.GetSwoopJobByPOToolStripMenuItem.Text = "Get Swoop Job by PO"
        Me.SybeviaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.GetJobByPOToolStripMenuItem, Me.GetSwoopJobByPOToolStripMenuItem})
        Me.AdminModeToolStripMenuItem.Text = "Admin Mode"
        Me.SpecificAccountModeToolStripMenuItem.Text = "Specific Account Mode"
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.SybeviaToolStripMenuItem, Me.AdminModeToolStripMenuItem, Me.SpecificAccountModeToolStripMenuItem})

        ' Pages, in the order the code selects them by index (2 = history)
        Me.TabControl1.Dock = DockStyle.Fill
        Me.TabPage1.Text = "New Digitals"
        Me.TabPage6.Text = "Entries"
        Me.tpHistoryNew.Text = "History"
        Me.TabPage4.Text = "Digital Accounts"
        Me.tpHistory.Text = "Messages"
        Me.TabPage2.Text = "Faxes / POs"
        Me.tpOptions.Text = "Options"
        Me.tpPADD.Text = "PADD"
        Me.tpLogViewer.Text = "Log Viewer"
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage6, Me.tpHistoryNew, Me.TabPage4, Me.tpHistory, Me.TabPage2, Me.tpOptions, Me.tpPADD, Me.tpLogViewer})

        ' New digitals: offers waiting above, accounts below
        Me.SplitContainer1.Dock = DockStyle.Fill
        Me.SplitContainer1.Orientation = Orientation.Horizontal
        Me.SplitContainer1.SplitterDistance = 300
        Me.gxHeadsup.Dock = DockStyle.Fill
        Me.gxAccounts.Dock = DockStyle.Fill
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxHeadsup)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxAccounts)
        Me.TabPage1.Controls.Add(Me.SplitContainer1)

        ' Entries
        Me.buttRefresh_Entries.Text = "Refresh"
        Me.FetchedFloaterToolStripMenuItem.Text = "Fetched Floater"
        Me.FilterMyCenterToolStripMenuItem.Text = "Filter My Center"
        Me.AccountToolStripMenuItem.Text = "Account"
        Me.AccountToolStripMenuItem.DropDownItems.Add(Me.cmbEntries_Account)
        Me.cmbEntries_Account.DropDownStyle = ComboBoxStyle.DropDownList
        Me.miEntries_Keyword.Text = "Keyword"
        Me.ToolStripMenuItem1.Text = "Clear Filters"
        Me.MenuStrip2.Items.AddRange(New ToolStripItem() {Me.buttRefresh_Entries, Me.FetchedFloaterToolStripMenuItem, Me.FilterMyCenterToolStripMenuItem, Me.AccountToolStripMenuItem, Me.miEntries_Keyword, Me.ToolStripMenuItem1})
        Me.gxEntries.Dock = DockStyle.Fill
        Me.TabPage6.Controls.Add(Me.gxEntries)
        Me.TabPage6.Controls.Add(Me.MenuStrip2)

        ' History
        Me.Panel3.Dock = DockStyle.Top
        Me.Panel3.Height = 34
        Me.cbHistory_Range.Text = "Range to"
        Me.cbHistory_Range.AutoSize = True
        Me.dtpHistory_End.Enabled = False
        Me.buttPull_History.Text = "Pull History"
        Me.buttHistoryKey.Text = "Keyword"
        Me.buttClearAccount.Text = "No Account"
        Me.buttClearAccount.Enabled = False
        Me.buttPaddy.Text = "Paddy"
        Me.buttExportHistory.Text = "Export"
        Me.buttLogs.Text = "PADD Logs"
        Me.buttCustom.Text = "Custom"
        Me.pbHistory.Visible = False
        For Each c As Control In New Control() {Me.dtpHistory, Me.cbHistory_Range, Me.dtpHistory_End, Me.buttPull_History, Me.buttHistoryKey, Me.buttClearAccount, Me.buttPaddy, Me.buttExportHistory, Me.buttLogs, Me.buttCustom, Me.pbHistory}
            If TypeOf c Is Button Then CType(c, Button).AutoSize = True
            Me.Panel3.Controls.Add(c)
        Next
        Me.gxHist.Dock = DockStyle.Fill
        Me.tpHistoryNew.Controls.Add(Me.gxHist)
        Me.tpHistoryNew.Controls.Add(Me.Panel3)

        ' Digital accounts
        Me.buttDA_All.Text = "All"
        Me.buttDA_Online.Text = "Online"
        Me.buttDA_Offline.Text = "Offline"
        Me.buttDA_Torsarix.Text = "Torsarix"
        Me.buttDA_ISC.Text = "ISC"
        Me.buttDA_Sybevia.Text = "Sybevia"
        Me.buttDA_Obnolio.Text = "Obnolio"
        Me.buttDA_NSD.Text = "NSD"
        Me.buttDA_Quest.Text = "Quest"
        Me.buttDA_RoadAmerica.Text = "Road America"
        Me.buttDA_USAC.Text = "USAC"
        Me.buttDA_Allied.Text = "Allied"
        Me.buttDA_RP.Text = "RP"
        Me.buttDA_Beacon.Text = "Beacon"
        Me.buttDA_SybeviaSwoop.Text = "Sybevia-Swoop"
        Me.buttReLogin_All.Text = "Re-Login All"
        Me.cmbDA_Locs.DropDownStyle = ComboBoxStyle.DropDownList
        Me.tsDA.Items.AddRange(New ToolStripItem() {Me.buttDA_All, Me.buttDA_Online, Me.buttDA_Offline, Me.ToolStripSeparator1, Me.cmbDA_Locs,
                                                     Me.buttDA_Torsarix, Me.buttDA_ISC, Me.buttDA_Sybevia, Me.buttDA_Obnolio, Me.buttDA_NSD, Me.buttDA_Quest,
                                                     Me.buttDA_RoadAmerica, Me.buttDA_USAC, Me.buttDA_Allied, Me.buttDA_RP, Me.buttDA_Beacon, Me.buttDA_SybeviaSwoop,
                                                     Me.ToolStripSeparator2, Me.buttReLogin_All})
        Me.gxDA.Dock = DockStyle.Fill
        Me.TabPage4.Controls.Add(Me.gxDA)
        Me.TabPage4.Controls.Add(Me.tsDA)

        ' Messages (older history)
        Me.gxHistory.Dock = DockStyle.Fill
        Me.tpHistory.Controls.Add(Me.gxHistory)

        ' Faxes and POs
        Me.lvFaxes.View = View.Details
        Me.lvFaxes.FullRowSelect = True
        Me.lvFaxes.Dock = DockStyle.Fill
        Me.ColumnHeader22.Text = "Received" : Me.ColumnHeader23.Text = "Account" : Me.ColumnHeader24.Text = "Location"
        Me.ColumnHeader25.Text = "Customer" : Me.ColumnHeader26.Text = "PO" : Me.ColumnHeader27.Text = "Handled By" : Me.ColumnHeader28.Text = "URL"
        Me.ColumnHeader33.Text = "Job ID" : Me.ColumnHeader34.Text = "Status"
        Me.lvFaxes.Columns.AddRange(New ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.lvOther.View = View.Details
        Me.lvOther.Dock = DockStyle.Bottom
        Me.lvOther.Height = 120
        Me.ColumnHeader7.Text = "Received" : Me.ColumnHeader8.Text = "Account" : Me.ColumnHeader9.Text = "Location"
        Me.ColumnHeader10.Text = "Customer" : Me.ColumnHeader11.Text = "Type" : Me.ColumnHeader12.Text = "Detail"
        Me.lvOther.Columns.AddRange(New ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvPOs.View = View.Details
        Me.lvPOs.FullRowSelect = True
        Me.lvPOs.Dock = DockStyle.Right
        Me.lvPOs.Width = 320
        Me.chPO2.Text = "PO" : Me.ColumnHeader29.Text = "Location" : Me.ColumnHeader30.Text = "Customer" : Me.ColumnHeader1.Text = "Received"
        Me.lvPOs.Columns.AddRange(New ColumnHeader() {Me.chPO2, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader1})
        Me.Label1.Text = "Location / PO"
        Me.Label1.AutoSize = True
        Me.lblFaxes.AutoSize = True
        Me.lblFaxes.Text = "Faxes"
        Dim pFax As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
        pFax.Controls.AddRange(New Control() {Me.Label1, Me.cmbLoc, Me.txtPO, Me.lblFaxes})
        Me.TabPage2.Controls.Add(Me.lvFaxes)
        Me.TabPage2.Controls.Add(Me.lvPOs)
        Me.TabPage2.Controls.Add(Me.lvOther)
        Me.TabPage2.Controls.Add(pFax)

        ' Options: alert sound, test send-out and administration
        Dim pOptions As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = True}
        Me.Label2.Text = "Alert sound (right-click: mute this window)"
        Me.Label2.AutoSize = True
        pOptions.Controls.Add(Me.Label2)
        Dim alerts As RadioButton() = {Me.rbAlert_1, Me.rbAlert_2, Me.rbAlert_3, Me.rbAlert_4, Me.rbAlert_5, Me.rbAlert_6, Me.rbAlert_7, Me.rbAlert_8, Me.rbAlert_9, Me.rbAlert_10, Me.rbAlert_11, Me.rbAlert_TTS, Me.rbAlert_None}
        Dim alert_Titles As String() = {"Alert 1", "Alert 2", "Alert 3", "Alert 4", "Bell 1", "Bell 2", "Bulb Horn", "Clong", "Magic Chime", "Squeeze Toy", "Whistle", "Text to Speech", "None"}
        For i As Integer = 0 To alerts.Length - 1
            alerts(i).Text = alert_Titles(i)
            alerts(i).Name = "rbAlert_" & If(i < 11, CStr(i + 1), If(i = 11, "TTS", "None"))
            alerts(i).AutoSize = True
            pOptions.Controls.Add(alerts(i))
        Next

        Me.pSO.AutoSize = True
        Me.pSO.BorderStyle = BorderStyle.FixedSingle
        Me.pSO.MaximumSize = New Size(700, 0)
        Me.pSO_TM.AutoSize = True
        Me.rbSO_Digital.Text = "Digital" : Me.rbSO_Fax.Text = "Fax" : Me.rbSO_Pulsar.Text = "Pulsar" : Me.rbSO_TowMagic.Text = "TowMagic"
        Me.rbSO_Digital.Checked = True
        For Each rb As RadioButton In New RadioButton() {Me.rbSO_Digital, Me.rbSO_Fax, Me.rbSO_Pulsar, Me.rbSO_TowMagic}
            rb.AutoSize = True
            Me.pSO_TM.Controls.Add(rb)
        Next
        Me.cmbSO_Account.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbVendorID.DropDownStyle = ComboBoxStyle.DropDownList
        Me.buttLoc.Text = "Location"
        Me.cmbSO_Location_Title.Text = "TowMagic Location"
        Me.cmbSO_Location_Title.Visible = False
        Me.cmbSO_Location.Visible = False
        Me.Label3.Text = "Account" : Me.Label6.Text = "Send As" : Me.Label4.Text = "Customer" : Me.Label5.Text = "Address"
        Me.Label7.Text = "City" : Me.Label8.Text = "State" : Me.Label9.Text = "Dispatcher Contact" : Me.Label10.Text = "Job ID"
        Me.lblDispID.Text = "Dispatch ID" : Me.Label11.Text = "Club Loc ID" : Me.Label12.Text = "Response ID" : Me.Label13.Text = "Pulsar Job ID"
        Me.cbDigital_Test__Push.Text = "Push to server" : Me.cbOverrideObnolio.Text = "Override Obnolio"
        Me.buttTestCall.Text = "Test Call" : Me.buttSubmitSO.Text = "Submit" : Me.buttNewID.Text = "New IDs"
        Me.buttSO_Submit_Response.Text = "Submit Accept" : Me.buttSubmit_Reject.Text = "Submit Reject" : Me.buttSubmit_Cancel.Text = "Submit Cancel"
        Me.buttSendCancel.Text = "Send Cancel" : Me.buttGOA_Response.Text = "GOA Response"
        Me.buttSubmit_RFS.Text = "Submit RFS" : Me.buttRFS_Offer.Text = "RFS Offer" : Me.buttRFS_SubmitAccept.Text = "RFS Accept"
        Me.Panel1.AutoSize = True : Me.Panel2.AutoSize = True
        Me.Panel1.Controls.Add(Me.buttSubmit_RFS)
        Me.Panel2.Controls.AddRange(New Control() {Me.buttRFS_Offer, Me.buttRFS_SubmitAccept})
        For Each c As Control In New Control() {Me.Label3, Me.cmbSO_Account, Me.buttLoc, Me.cmbVendorID, Me.Label6, Me.pSO_TM, Me.cmbSO_Location_Title, Me.cmbSO_Location,
                                                 Me.Label4, Me.txtSO_Customer, Me.Label5, Me.txtSO_Address, Me.Label7, Me.txtSO_City, Me.Label8, Me.txtSO_State,
                                                 Me.Label9, Me.txtDisContact, Me.Label10, Me.txtSO_Job_ID, Me.lblDispID, Me.txtDispID, Me.Label11, Me.txtClubLocID,
                                                 Me.Label12, Me.txtResponse_ID, Me.Label13, Me.txtSO__Pulsar_Job_ID, Me.cbDigital_Test__Push, Me.cbOverrideObnolio,
                                                 Me.buttTestCall, Me.buttSubmitSO, Me.buttNewID, Me.buttSO_Submit_Response, Me.buttSubmit_Reject, Me.buttSubmit_Cancel,
                                                 Me.buttSendCancel, Me.buttGOA_Response, Me.Panel1, Me.Panel2}
            If TypeOf c Is Label OrElse TypeOf c Is Button OrElse TypeOf c Is CheckBox Then c.AutoSize = True
            ' A label stays on one line with the box after it.
            Dim last As Control = If(Me.pSO.Controls.Count = 0, Nothing, Me.pSO.Controls(Me.pSO.Controls.Count - 1))
            If TypeOf last Is Label AndAlso Not TypeOf c Is Label AndAlso Not TypeOf c Is Button AndAlso Not TypeOf c Is CheckBox Then
                Dim pair As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0)}
                Me.pSO.Controls.Remove(last)
                pair.Controls.Add(last)
                pair.Controls.Add(c)
                Me.pSO.Controls.Add(pair)
            Else
                Me.pSO.Controls.Add(c)
            End If
        Next
        pOptions.Controls.Add(Me.pSO)

        Me.pAdmin.AutoSize = True
        Me.buttVendor_Lookup.Text = "Vendor Lookup"
        Me.buttVendor_Lookup.AutoSize = True
        Me.pAdmin.Controls.AddRange(New Control() {Me.txtVendor_Lookup, Me.buttVendor_Lookup})
        pOptions.Controls.Add(Me.pAdmin)
        Me.tpOptions.Controls.Add(pOptions)

        ' PADD
        Dim pPADD As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Me.cbActivatePADD.Text = "Activate PADD"
        Me.cbActivatePADD.AutoSize = True
        Me.cmbPADD_Short_ID.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbPADD_Short_ID.Width = 200
        Me.buttAlert_Me.Text = "Alert Noone"
        Me.buttAlert_Me.AutoSize = True
        pPADD.Controls.AddRange(New Control() {Me.cbActivatePADD, Me.cmbPADD_Short_ID, Me.buttAlert_Me})
        Me.tpPADD.Controls.Add(pPADD)

        ' Log viewer
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        Me.MenuStrip3.Items.Add(Me.RefreshToolStripMenuItem)
        Me.gxLog.Dock = DockStyle.Fill
        Me.tpLogViewer.Controls.Add(Me.gxLog)
        Me.tpLogViewer.Controls.Add(Me.MenuStrip3)

        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.ClientSize = New Size(1100, 700)
        Me.Name = "frm_RSO"
        Me.Text = "Digital Dispatch"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' The keyword the Entries grid is filtered by. The Keyword menu item sets it, and a
    ''' right-click on that item or Clear Filters empties it. Matching ignores case and looks at six
    ''' text fields of each job.
    ''' </summary>
    Private Entries__Keyword As String

    ''' <summary>
    ''' Builds the grid columns before anything can add rows. It then restores the saved alert
    ''' choice and contact, hooks the sync events, and finally starts both timers, so no tick runs
    ''' before the lists and grids exist.
    ''' </summary>
    Private Sub frm_RSO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
        Setup_Grids()

        ' This first player is replaced by Setup_Alert_Player below. It only makes sure
        ' alert_player is set before the settings are read.
        alert_player = New Media.SoundPlayer(My.Resources.digital_alert_1)
        ' Setting Checked here does not save the setting again: Store_Alert returns unless the
        ' radio button has focus, and it has none while the form is loading. Any unknown stored
        ' value falls back to the first alert.
        Select Case My.Settings.Digital_Alert
            Case "1" : rbAlert_1.Checked = True
            Case "2" : rbAlert_2.Checked = True
            Case "3" : rbAlert_3.Checked = True
            Case "4" : rbAlert_4.Checked = True
            Case "5" : rbAlert_5.Checked = True
            Case "6" : rbAlert_6.Checked = True
            Case "7" : rbAlert_7.Checked = True
            Case "8" : rbAlert_8.Checked = True
            Case "9" : rbAlert_9.Checked = True
            Case "10" : rbAlert_10.Checked = True
            Case "11" : rbAlert_11.Checked = True
            Case "TTS" : rbAlert_TTS.Checked = True
            Case "X" : rbAlert_None.Checked = True
            Case Else : rbAlert_1.Checked = True
        End Select
        ' Setup_Alert_Player reads the same setting and picks the sound file and the mute flag to
        ' match the radio button checked above.
        Setup_Alert_Player()

        txtDisContact.Text = My.Settings.Center_Contact
        ' If PADD is already active, this change of Checked raises cbActivatePADD_CheckedChanged,
        ' which asks the PADD hosts for their names (15000) as soon as the window opens.
        cbActivatePADD.Checked = PADD.Mgr.Activated
        ' The button text shows PADD.Mgr.Alert_ME: "Alert Me" when it is set, "Alert Noone" when
        ' it is not.
        buttAlert_Me.Text = IIf(PADD.Mgr.Alert_ME, "Alert Me", "Alert Noone")
        dtpHistory.Value = Now
        dtpHistory_End.Value = Now

        ' An account name listed under several locations is added to the send-out combo only once.
        For Each acc As Account__Detail In RSO.get_Digital_Accounts__List()
            If Not cmbSO_Account.Items.Contains(acc.Account) Then cmbSO_Account.Items.Add(acc.Account)
        Next

        ' While this window is open the new digital offers are brought in by the sync.
        RSO.GreenScreen_Enabled = True
        ' Both handlers are removed again in frm_RSO_FormClosing with the same AddressOf targets,
        ' so closing the window stops sync data from reaching it.
        RSO.Check_Loaded()
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

        ' Fills the account-status grid at once; after this, tmrRSO refreshes it every 30 ticks.
        Refresh_Accounts_Status()
        buttDA_All.Checked = True
        ' Refresh_List sends the 6700 request. Its reply is shown through the All filter, which is
        ' checked on the line just above.
        Refresh_List()
        tmrRSO.Start()
        tmrDigitalFax.Start()
    End Sub

    ''' <summary>
    ''' Sets Shutting_RSO_Down first so that a tick already queued returns at once. It then stops
    ''' both timers, turns the sync of new digitals off and unhooks the two sync events that Load
    ''' hooked.
    ''' </summary>
    Private Sub frm_RSO_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Shutting_RSO_Down = True
        tmrRSO.Stop()
        tmrDigitalFax.Stop()
        RSO.GreenScreen_Enabled = False
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
    End Sub

    ''' <summary>
    ''' Defines the columns by the keys that every row-adding method writes through Cells(key). A
    ''' new cell key must therefore be added both here and in the method that fills it. The hidden
    ''' UID columns carry the Guid that double-clicks and the context menu read back.
    ''' </summary>
    Private Sub Setup_Grids()
        With gxHeadsup
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("AutoNum").Visible = False
            .RootTable.Columns.Add("Digital_UID").Visible = False
            .RootTable.Columns.Add("Account")
            .RootTable.Columns.Add("Location")
            .RootTable.Columns.Add("Customer")
            .RootTable.Columns.Add("Seconds")
            .RootTable.Columns.Add("From")
        End With
        With gxAccounts
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("UID").Visible = False
            .RootTable.Columns.Add("Account")
            .RootTable.Columns.Add("Location")
            .RootTable.Columns.Add("Vendor ID")
            .RootTable.Columns.Add("Status")
            .RootTable.Columns.Add("Status Updated")
        End With
        With gxDA
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("UID").Visible = False
            .RootTable.Columns.Add("Account")
            .RootTable.Columns.Add("Location")
            .RootTable.Columns.Add("Vendor ID")
            .RootTable.Columns.Add("Club Loc ID")
            .RootTable.Columns.Add("Client ID")
            .RootTable.Columns.Add("Token")
            .RootTable.Columns.Add("Option2")
            .RootTable.Columns.Add("Status")
        End With
        ' Entries and history share one column set, so Add_Job_Row and Open_Job_Of_Row work on
        ' either grid.
        For Each g As GridEX In {gxEntries, gxHist}
            g.RootTable = New GridEXTable
            g.RootTable.Columns.Add("Digital_UID").Visible = False
            g.RootTable.Columns.Add("Loc_ID").Visible = False
            g.RootTable.Columns.Add("GMT_Stamp")
            g.RootTable.Columns.Add("Club_Name")
            g.RootTable.Columns.Add("Vendor_ID")
            g.RootTable.Columns.Add("Vis_ID")
            g.RootTable.Columns.Add("PO")
            g.RootTable.Columns.Add("Source")
            g.RootTable.Columns.Add("Handled")
            g.RootTable.Columns.Add("Handled_By_Name")
            g.RootTable.Columns.Add("Responded")
            g.RootTable.Columns.Add("Responded_On")
            g.RootTable.Columns.Add("Responded_With")
            g.RootTable.Columns.Add("Club_Response")
        Next
        With gxHistory
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("GMT_Stamp")
            .RootTable.Columns.Add("Source")
            .RootTable.Columns.Add("Type")
            .RootTable.Columns.Add("Short")
            .RootTable.Columns.Add("Description")
            .RootTable.Columns.Add("Operator")
            .RootTable.Columns.Add("Response_ID")
            .RootTable.Columns.Add("Success")
        End With
        With gxLog
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("Date / Time")
            .RootTable.Columns.Add("Process")
            .RootTable.Columns.Add("Raw Data")
        End With
    End Sub

    ''' <summary>
    ''' Maps the stored choice to a sound resource. "TTS", "X" and any unknown value all fall to the
    ''' first digital alert sound. No_Sound is true only for "X", so the text-to-speech choice still
    ''' plays that sound when the label or a radio button is clicked.
    ''' </summary>
    Private Sub Setup_Alert_Player()
        RSO.Setup__Sound()
        Try
            Select Case My.Settings.Digital_Alert
                Case "2" : alert_player = New Media.SoundPlayer(My.Resources.digital_alert_2)
                Case "3" : alert_player = New Media.SoundPlayer(My.Resources.digital_alert_3)
                Case "4" : alert_player = New Media.SoundPlayer(My.Resources.digital_alert_4)
                Case "5" : alert_player = New Media.SoundPlayer(My.Resources.bell_ringing_01)
                Case "6" : alert_player = New Media.SoundPlayer(My.Resources.bell_ringing_02)
                Case "7" : alert_player = New Media.SoundPlayer(My.Resources.bulb_horn_01)
                Case "8" : alert_player = New Media.SoundPlayer(My.Resources.clong_1)
                Case "9" : alert_player = New Media.SoundPlayer(My.Resources.magic_chime_01)
                Case "10" : alert_player = New Media.SoundPlayer(My.Resources.squeeze_toy_1)
                Case "11" : alert_player = New Media.SoundPlayer(My.Resources.whistle_flute)
                Case Else : alert_player = New Media.SoundPlayer(My.Resources.digital_alert_1)
            End Select
        Catch ex As Exception
            ' A failure while loading the sound is only logged. alert_player keeps whatever it
            ' held before, and No_Sound is still set from the setting below.
            Loggingx.Logger.Record(ex, "Setup_Alert_Player", FILE_TAG, True)
        End Try
        No_Sound = (My.Settings.Digital_Alert = "X")
    End Sub
#End Region

#Region "New digital offers"
    ''' <summary>
    ''' Offers arriving through the sync: new jobs (5000, 5030) and approved ones (5003) for the
    ''' locations this monitor serves, and offers fetched by someone else (5002).
    ''' </summary>
    Private Sub Connection__New_Data(e As WCF_Engine.New_Data__Details)
        ' Only the four offer headers are handled; every other sync header is ignored here.
        Select Case e.header
            Case Sync.Header_Types.Digital__New_Job, Sync.Header_Types.Digital__New_MA_Job, Sync.Header_Types.Digital__New_Approved_Digital, Sync.Header_Types.Digital__Job_Fetched
                Try
                    ' Me.Invoke runs the action on the form's own thread and waits for it, because
                    ' the action changes Digital_List and the gxHeadsup grid. Invoke can throw
                    ' once the window's handle is gone, for example while it closes, so the call
                    ' is wrapped and any error is logged.
                    Me.Invoke(New Action(Of WCF_Engine.New_Data__Details)(AddressOf Connection__New_Data__Action), e)
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Connection__New_Data", FILE_TAG, True)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' e.g(0) is the offer's Guid, or Guid.Empty when no Guid came with the message. For a fetched
    ''' offer it records who took it and drops it from the list. Any other header is checked against
    ''' the served locations and then treated as a new or approved offer.
    ''' </summary>
    Private Sub Connection__New_Data__Action(e As WCF_Engine.New_Data__Details)
        Dim uid As Guid = If(IsNothing(e.g) OrElse e.g.Length = 0, Guid.Empty, e.g(0))
        Select Case e.header
            Case Sync.Header_Types.Digital__Job_Fetched
                ' An offer this window never listed, or has already dropped, is ignored.
                Dim d = get_Digital_Detail(uid)
                If IsNothing(d) Then Return
                d.Handled_By = e.s1
                Remove_Digital(d)
            Case Else
                Dim loc As PRIRELOR.Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(e.l1)
                If IsNothing(loc) Then Return
                ' A Nothing or empty Locations_Allowed lets every location through. Otherwise the
                ' offer's location must be one of them; for example, with allowed {12, 15}, an
                ' offer for location 20 is dropped here.
                If Not IsNothing(RSO.Locations_Allowed) AndAlso RSO.Locations_Allowed.Count > 0 AndAlso Not RSO.Locations_Allowed.Contains(loc.Loc_ID) Then Return
                If e.header = Sync.Header_Types.Digital__New_Approved_Digital Then
                    New_Approved_Digital(e.s1, uid, loc, e.s2)
                Else
                    ' Looks for the account at this location first and falls back to the account
                    ' by name alone. An offer with no match either way is not listed.
                    Dim acc = RSO.get_Digital_Account(e.s1, loc.Loc_ID)
                    If IsNothing(acc) Then acc = RSO.get_Digital_Account(e.s1)
                    If IsNothing(acc) Then Return
                    New_Digital(e.s1, uid, loc, e.s2, acc)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Adds an offer to the list once. False when it is already listed or, in specific account
    ''' mode, belongs to another account.
    ''' </summary>
    Private Function Main_List__Add(d As Digital__Detail) As Boolean
        ' Only the offer's account is upper-cased before the comparison, so the stored target must
        ' already be in upper case to match. For example, a target "ABC" matches the account
        ' "abc", but a target "Abc" matches nothing.
        If SpecificAccountMode AndAlso Not String.IsNullOrEmpty(SpecificAccountMode__Target_Account) AndAlso
            (d.Account & "").ToUpper <> SpecificAccountMode__Target_Account Then Return False
        ' A linear search by Digital_UID keeps each offer in the list only once, even when the
        ' sync sends the same offer twice.
        For Each x In Digital_List
            If x.Digital_UID = d.Digital_UID Then Return False
        Next
        Digital_List.Add(d)
        Return True
    End Function

    ''' <summary>
    ''' A linear search of Digital_List by UID. It returns Nothing when the offer is no longer
    ''' listed, for example after it expired, was fetched or was removed.
    ''' </summary>
    Private Function get_Digital_Detail(uid As Guid) As Digital__Detail
        For Each x In Digital_List
            If x.Digital_UID = uid Then Return x
        Next
        Return Nothing
    End Function

    ''' <summary>Shows an offer in the waiting list (gxHeadsup).</summary>
    Private Sub tmrCheck__Add_Grid_Item(x As Digital__Detail)
        ' Checks the grid rather than Digital_List, so the same offer never gets a second row even
        ' if this is called again after the offer stops being hidden.
        For Each r As GridEXRow In gxHeadsup.GetRows
            If CType(r.Cells("Digital_UID").Value, Guid) = x.Digital_UID Then Return
        Next
        With gxHeadsup.AddItem
            .BeginEdit()
            .Cells("AutoNum").Value = x.AutoNum
            .Cells("Digital_UID").Value = x.Digital_UID
            ' The vendor ID display is shown in place of the account name whenever it is set.
            .Cells("Account").Value = IIf(String.IsNullOrEmpty(x.Vendor_ID_Display), x.Account, x.Vendor_ID_Display)
            .Cells("Location").Value = x.Location
            .Cells("Customer").Value = x.Customer_Name_and_Address
            .Cells("Seconds").Value = x.Expires_In
            .Cells("From").Value = x.From__Proper
            .EndEdit()
        End With
    End Sub

    ''' <summary>
    ''' Takes an offer out of all three places that hold it: the list, the AutoNum list and its grid
    ''' row. Exit For stops right after the delete, which is enough because tmrCheck__Add_Grid_Item
    ''' never adds a second row for one UID.
    ''' </summary>
    Private Sub Remove_Digital(d As Digital__Detail)
        Digital_List.Remove(d)
        Digital_List__AutoNums.Remove(d.AutoNum)
        For Each r As GridEXRow In gxHeadsup.GetRows
            If CType(r.Cells("Digital_UID").Value, Guid) = d.Digital_UID Then
                r.Delete()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each second: counts down the waiting offers, drops the expired ones, shows hidden offers
    ''' once they are available, and lets PADD fetch the acceptable ones it has not fetched yet.
    ''' </summary>
    Private Sub tmrRSO_Tick(sender As Object, e As EventArgs) Handles tmrRSO.Tick
        ' Once closing has started, a tick that was already queued does nothing.
        If Shutting_RSO_Down Then Return
        Timer_Count += 1
        ' Loops over a copy made by ToList, because Remove_Digital takes items out of Digital_List
        ' during the loop.
        For Each d In Digital_List.ToList
            If d.Is_Expired Then
                Remove_Digital(d)
                Continue For
            End If
            ' An offer held back with Is_Hidden gets its grid row only once Available_After has
            ' passed. Test offers are given a time one second in the past, so they qualify on the
            ' first tick.
            If d.Is_Hidden AndAlso d.Available_After <= Now Then
                d.Is_Hidden = False
                tmrCheck__Add_Grid_Item(d)
            End If
            ' PADD_Fetched keeps PADD from asking for the same offer on every tick. It is capped
            ' at the last 1000 UIDs: the oldest is dropped when the count reaches 1001, so an
            ' offer that old would be sent again.
            If PADD.Mgr.Activated AndAlso Not d.Is_Hidden AndAlso d.isAcceptable AndAlso Not PADD_Fetched.Contains(d.Digital_UID) Then
                PADD_Fetched.Enqueue(d.Digital_UID)
                If PADD_Fetched.Count > 1000 Then PADD_Fetched.Dequeue()
                WCF_Engine.SendData(6512, WCF_Engine.Sections.Active_Jobs, d.Loc_ID, My_Page_ID,
                                    {mod_Local.My_Settings.MeMe.Display_Name, d.Customer_Name_and_Address}, {d.Loc_ID, d.MA_ID, d.PADD_ID}, {d.Digital_UID})
            End If
        Next
        ' Rewrites the Seconds cell of every row on each tick, which also triggers
        ' gxHeadsup_FormattingRow to tint rows that fall under 30 seconds.
        For Each r As GridEXRow In gxHeadsup.GetRows
            Dim d = get_Digital_Detail(CType(r.Cells("Digital_UID").Value, Guid))
            If IsNothing(d) Then Continue For
            r.BeginEdit()
            r.Cells("Seconds").Value = d.Expires_In
            r.EndEdit()
        Next
        ' Every half minute the accounts' states are shown again.
        If Timer_Count Mod 30 = 0 Then Refresh_Accounts_Status()
    End Sub

    ''' <summary>Asks the server for the offer; the 6510 reply opens it (Open_Fetched).</summary>
    Private Sub Fetch(d As Digital__Detail)
        WCF_Engine.Send_Data__Phaseout(6510, d.Loc_ID, WCF_Engine.Sections.Active_Jobs, My_Page_ID, {mod_Local.My_Settings.MeMe.Display_Name}, Nothing, {d.Digital_UID})
    End Sub

    ''' <summary>
    ''' Opens a fetched offer in a call screen, the way the new-digital popup does
    ''' (frm_Digital_Popup.Open_Fetched). For PADD the offer is worked by PADD.
    ''' </summary>
    Private Sub Open_Fetched(dig As Digital__Detail, CallData As String, isPADD As Boolean)
        Dim c As New Call_old__Detail
        c.DeCompile_3(CallData)

        Dim acc As Account__Detail = dig.Digital_Account
        Dim L As PRIRELOR.Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(dig.Loc_ID)
        ' Without the offer's location no call screen opens, and the offer stays listed.
        If IsNothing(L) Then Return
        c.Phone_CallID = IIf(IsNothing(acc), dig.Contractor_ID, acc.Vendor_ID)
        c.Loc = L.Loc_Name
        c.RCName = dig.Account
        ' The location's MA_ID goes both to the call screen and to Target__MA_ID on the digital
        ' interface.
        Dim MA_ID As Int64 = L.MA_ID

        Dim frm1 As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, c, "", "", 157, "", dig.JobID, "Standard", "", dig.Account, False, "", isPADD, MA_ID)
        frm1.DInterface = New Digital.NewCall_Interface(frm1)
        With frm1.DInterface
            .Account = dig.Account
            .Digital__Title = dig.Customer_Name_and_Address
            .Selected_Digital_Account = acc
            .Digital__JID = dig.JobID
            .Digital__Time_Adj = dig.Time_Adj
            .Digital__Dispatched = Now
            .Digital__Vendor_ID = IIf(IsNothing(acc), dig.Contractor_ID, acc.Vendor_ID)
            .Digital__Seconds_to_Respond = dig.Expires_In
            .Digital__UID = dig.Digital_UID
            .Digital__Response_Combo_ID = dig.v2
            .Digital__Dispatch_ID = dig.v2
            .Digital__Client_ID = dig.Client_ID
            .v3 = dig.Client_ID
            .v4 = dig.Club_Loc_ID
            .v5 = dig.Response_ID
            .Target__MA_ID = MA_ID
            .PADD_ID = dig.PADD_ID
            ' For these accounts the combo ID also carries the club location ID: v2 "123" and club
            ' location "45" give "123:45".
            If RSO.Is_SELVATIA_bytitle(dig.Account) Then .Digital__Response_Combo_ID = dig.v2 & ":" & dig.Club_Loc_ID
            .Start()
        End With
        If dig.Locked_Location Then frm1.Location_Locked = True
        frm1.cmbAccount.Text = dig.Account
        frm1.Pulsar_Digital = True
        frm1.pDigital.Visible = True
        frm1.Visible = True
        If isPADD Then PADD.Logs.Record(dig.Customer_Name_and_Address, "RSO", "Opened for PADD", dig.PADD_ID, 1, dig.Loc_ID, dig.MA_ID, dig.Digital_UID)
        ' Once its call screen is open, the offer leaves the waiting list and the grid.
        Remove_Digital(dig)
    End Sub

    ''' <summary>A job pushed to this monitor (6516): its call data and offer ID.</summary>
    Private Sub Open_Fetched(CallData As String, uid As Guid)
        ' Opens a plain call screen built only from the call data, with an empty job ID and MA ID
        ' 0, when the offer is not in Digital_List. Otherwise it opens the listed offer through
        ' the full overload, as a non-PADD offer.
        Dim dig = get_Digital_Detail(uid)
        If IsNothing(dig) Then
            Dim c As New Call_old__Detail
            c.DeCompile_3(CallData)
            Dim frm As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, c, "", "", 157, "", "", "Standard", "", c.RCName, False, "", False, 0)
            frm.Visible = True
        Else
            Open_Fetched(dig, CallData, False)
        End If
    End Sub

    ''' <summary>Declines an offer with the club (SELVATIA reject packet) and drops it.</summary>
    Private Sub Decline_This(d As Digital__Detail)
        ' The reject packet is sent only for accounts that RSO.Is_SELVATIA_bytitle matches. If the
        ' send fails, the error is logged and the offer is removed anyway.
        Try
            If RSO.Is_SELVATIA_bytitle(d.Account) Then SELVATIA.send_DispResp(SELVATIA.get_Packet__Reject(d, "Other"))
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Decline_This", FILE_TAG, True)
        End Try
        Remove_Digital(d)
    End Sub
#End Region

#Region "Entries"
    ''' <summary>
    ''' Digital entries (6200 fresh list, 6201 more of them). Each record is a Job_Detail.
    ''' </summary>
    Private Sub Refresh__Entries(data As String, append As Boolean)
        ' A fresh list (append False) clears the records and the UID list that keeps duplicates
        ' out. An appended batch keeps both, so a record seen before is skipped.
        If Not append Then
            Digital_Entries__Data.Clear()
            Digital_Entries_Pulled.Clear()
        End If
        While Not String.IsNullOrEmpty(data)
            Dim j As New Job_Detail
            j.DeCompile(data)
            If Digital_Entries_Pulled.Contains(j.Digital_UID) Then Continue While
            Digital_Entries_Pulled.Add(j.Digital_UID)
            Digital_Entries__Data.Add(j)
            ' Keeps the newest GMT_Stamp seen across all batches. A cleared list does not reset
            ' it.
            If j.GMT_Stamp > Digital_Entries_Last_Date Then Digital_Entries_Last_Date = j.GMT_Stamp
            ' Each new club name becomes a choice in the Entries account filter.
            If Not cmbEntries_Account.Items.Contains(j.Club_Name) Then cmbEntries_Account.Items.Add(j.Club_Name)
        End While
        Show_Entries()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from Digital_Entries__Data. Each job must pass all three filters: the
    ''' center's locations (skipped while that list is empty), the chosen account (skipped while the
    ''' combo text is empty) and the keyword.
    ''' </summary>
    Private Sub Show_Entries()
        gxEntries.ClearItems()
        Dim account As String = cmbEntries_Account.Text
        For Each j In Digital_Entries__Data
            If Center_Location_Filter.Count > 0 AndAlso Not Center_Location_Filter.Contains(j.Loc_ID) Then Continue For
            If Not String.IsNullOrEmpty(account) AndAlso j.Club_Name <> account Then Continue For
            If Not Job_Matches(j, Entries__Keyword) Then Continue For
            Add_Job_Row(gxEntries, j)
        Next
        gxEntries.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' A case-insensitive substring test across six fields; &amp; "" turns a Nothing field into an
    ''' empty string. For example, the key "ab1" matches a PO of "xAB12". An empty key matches every
    ''' job.
    ''' </summary>
    Private Shared Function Job_Matches(j As Job_Detail, key As String) As Boolean
        If String.IsNullOrEmpty(key) Then Return True
        Dim k As String = key.ToUpper
        For Each s In {j.Club_Name, j.Handled_By_Name, j.Vendor_ID, j.PO, j.Vis_ID, j.Responded_With}
            If (s & "").ToUpper.Contains(k) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Shared by the Entries and History grids, whose columns Setup_Grids defines with the same
    ''' keys. The stamp is shown in local time.
    ''' </summary>
    Private Shared Sub Add_Job_Row(g As GridEX, j As Job_Detail)
        With g.AddItem
            .BeginEdit()
            .Cells("Digital_UID").Value = j.Digital_UID
            .Cells("Loc_ID").Value = j.Loc_ID
            .Cells("GMT_Stamp").Value = j.GMT_Stamp.ToLocalTime
            .Cells("Club_Name").Value = j.Club_Name
            .Cells("Vendor_ID").Value = j.Vendor_ID
            .Cells("Vis_ID").Value = j.Vis_ID
            .Cells("PO").Value = j.PO
            .Cells("Source").Value = j.get_Souce_Type
            .Cells("Handled").Value = j.get_Handled
            .Cells("Handled_By_Name").Value = j.Handled_By_Name
            .Cells("Responded").Value = j.get_Responded_Type
            .Cells("Responded_On").Value = j.get_Responded_On
            .Cells("Responded_With").Value = j.Responded_With
            .Cells("Club_Response").Value = j.get_Club_Response
            .EndEdit()
        End With
    End Sub

    ''' <summary>
    ''' Only the first selected row is used. Request 150 carries the row's location and Digital_UID,
    ''' both read from the hidden columns.
    ''' </summary>
    Private Sub Open_Job_Of_Row(g As GridEX)
        If g.SelectedItems.Count = 0 Then Return
        Dim r = g.SelectedItems(0).GetRow
        WCF_Engine.SendData(150, WCF_Engine.Sections.Active_Jobs, sLong(r.Cells("Loc_ID").Value), My_Page_ID, Nothing, Nothing, {CType(r.Cells("Digital_UID").Value, Guid)})
    End Sub
#End Region

#Region "History"
    Private Sub Refresh__History(data As String)
        While Not String.IsNullOrEmpty(data)
            Dim j As New Job_Detail
            j.DeCompile(data)
            If History_List.Exists(Function(x) x.Digital_UID = j.Digital_UID) Then Continue While
            History_List.Add(j)
            Add_Job_Row(gxHist, j)
        End While
        gxHist.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Rebuilds the history grid from History_List, keeping only jobs that Job_Matches accepts. An
    ''' empty key brings back every job.
    ''' </summary>
    Private Sub Refresh__History__Filter(key As String)
        gxHist.ClearItems()
        For Each j In History_List
            If Job_Matches(j, key) Then Add_Job_Row(gxHist, j)
        Next
        gxHist.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Locks the pull controls while a pull is running. They are unlocked again in
    ''' Pull_History__Next once its queue is empty.
    ''' </summary>
    Private Sub Pull_History__Inital()
        buttPull_History.Enabled = False
        dtpHistory.Enabled = False
    End Sub

    ''' <summary>Sends the next queued window (6212); the reply calls this again.</summary>
    Private Sub Pull_History__Next()
        ' An empty queue ends the pull: it clears the running flag, hides the bar and unlocks the
        ' controls.
        If Pull_History__Queue.Count = 0 Then
            Pull_History__Running = False
            pbHistory.Visible = False
            buttPull_History.Enabled = True
            dtpHistory.Enabled = True
            Return
        End If
        Dim T = Pull_History__Queue.Dequeue
        ' The bar goes up one step for each window sent and stops at its Maximum, so a queue
        ' longer than Maximum cannot push it out of range.
        If pbHistory.Value < pbHistory.Maximum Then pbHistory.Value += 1
        WCF_Engine.Send_Data__Phaseout(6212, 0, WCF_Engine.Sections.Active_Jobs, My_Page_ID,
                                       {Date_TS.get_SDT(T.DT_Start), Date_TS.get_SDT(T.DT_End), "", T.Account, T.Vendor_ID}, RSO.Locations_Allowed.ToArray, Nothing)
    End Sub
#End Region

#Region "Digital accounts"
    ''' <summary>
    ''' Unchecks every filter button of the accounts tool strip. The clicked button is then checked
    ''' alone, so DA_Filter sees at most one of them checked.
    ''' </summary>
    Private Sub DA_Uncheck()
        For Each b As ToolStripButton In {buttDA_All, buttDA_Online, buttDA_Offline, buttDA_Torsarix, buttDA_ISC, buttDA_Sybevia, buttDA_Obnolio, buttDA_NSD,
                                          buttDA_Quest, buttDA_RoadAmerica, buttDA_USAC, buttDA_Allied, buttDA_RP, buttDA_Beacon, buttDA_SybeviaSwoop}
            b.Checked = False
        Next
    End Sub

    ''' <summary>Asks for the digital accounts of the chosen location, or of all served ones (6700).</summary>
    Private Sub Refresh_List()
        ' Index 0 of cmbDA_Locs is "All Locations", so only a higher index names a single
        ' location. The location is looked up by its displayed name. When none is chosen, or the
        ' name is not found, every served location is asked for.
        Dim o As New Refresh_List__Options
        Dim loc As PRIRELOR.Location.Location__Detail = Nothing
        If cmbDA_Locs.SelectedIndex > 0 Then loc = PRIRELOR.Location.Locations.Get_Location(cmbDA_Locs.Text)
        o.Locs = If(IsNothing(loc), RSO.Locations_Allowed.ToArray, {loc.Loc_ID})
        o.FOption = 0
        WCF_Engine.SendData(6700, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {o.FOption.ToString}, o.Locs, Nothing)
    End Sub

    ''' <summary>
    ''' Online wins first, then Offline. After that the first checked account button decides,
    ''' matched against the button text without regard to case. For example, the button "Road
    ''' America" lets through only accounts named "road america" in any case. With All checked, or
    ''' nothing checked, every account passes.
    ''' </summary>
    Private Function DA_Filter(a As Account__Detail) As Boolean
        If buttDA_Online.Checked Then Return a.Status = "Online"
        If buttDA_Offline.Checked Then Return a.Status <> "Online"
        For Each b As ToolStripButton In {buttDA_Torsarix, buttDA_ISC, buttDA_Sybevia, buttDA_Obnolio, buttDA_NSD, buttDA_Quest, buttDA_RoadAmerica,
                                          buttDA_USAC, buttDA_Allied, buttDA_RP, buttDA_Beacon, buttDA_SybeviaSwoop}
            If b.Checked Then Return (a.Account & "").ToUpper = b.Text.ToUpper
        Next
        Return True
    End Function

    ''' <summary>The 6700 reply: the accounts, shown through the filter button that is checked.</summary>
    Private Sub Refresh_List__Finished(data As String)
        gxDA.ClearItems()
        While Not String.IsNullOrEmpty(data)
            Dim a As New Account__Detail
            a.DeCompile_v2(data)
            If Not DA_Filter(a) Then Continue While
            Add_DA_Row(a)
        End While
        gxDA.AutoSizeColumns()
    End Sub

    Private Sub Add_DA_Row(a As Account__Detail)
        Dim l = PRIRELOR.Location.Locations.Get_Location(a.Loc_ID)
        With gxDA.AddItem
            .BeginEdit()
            .Cells("UID").Value = a.Account_UID
            .Cells("Account").Value = a.Account
            ' IIf evaluates both of its branches before choosing one, so the inner If keeps
            ' l.Loc_Name__Full from being read when l is Nothing. The account's own Loc_Name is
            ' used when the location is unknown.
            .Cells("Location").Value = IIf(IsNothing(l), a.Loc_Name, If(IsNothing(l), "", l.Loc_Name__Full))
            .Cells("Vendor ID").Value = a.Vendor_ID
            .Cells("Club Loc ID").Value = a.Club_Loc_ID
            .Cells("Client ID").Value = a.Client_ID
            ' The Token column shows the account's Option1 value.
            .Cells("Token").Value = a.Option1
            .Cells("Option2").Value = a.Option2
            .Cells("Status").Value = a.Status
            .EndEdit()
        End With
    End Sub

    ''' <summary>
    ''' Rebuilt in full from RSO's account list at load and every 30 ticks. It does not depend on
    ''' the 6700 request or its reply.
    ''' </summary>
    Private Sub Refresh_Accounts_Status()
        gxAccounts.ClearItems()
        For Each a In RSO.get_Digital_Accounts__List()
            With gxAccounts.AddItem
                .BeginEdit()
                .Cells("UID").Value = a.Account_UID
                .Cells("Account").Value = a.Account
                .Cells("Location").Value = a.Loc_Name
                .Cells("Vendor ID").Value = a.Vendor_ID
                .Cells("Status").Value = a.Status
                ' An unset Status_Updated equals Nothing, the default date, and is shown as an
                ' empty cell rather than as that date.
                .Cells("Status Updated").Value = IIf(a.Status_Updated = Nothing, "", a.Status_Updated.ToLocalTime.ToString)
                .EndEdit()
            End With
        Next
        gxAccounts.AutoSizeColumns()
    End Sub

    ''' <summary>6535 reply: the Swoop subscriptions that were removed for the account.</summary>
    Private Sub swoop__Cleanup_Subs__Step2(data As String, s0 As String, uid As Guid)
        ' The message starts with the account name when RSO still knows the uid, then shows the
        ' removed subscriptions (or "No subscriptions removed"), then s0 on its own line if it is
        ' not empty.
        Dim a = RSO.get_Digital_Account(uid)
        MessageBox.Show(IIf(IsNothing(a), "", a.Account & vbCrLf) & IIf(String.IsNullOrEmpty(data), "No subscriptions removed", data) & IIf(String.IsNullOrEmpty(s0), "", vbCrLf & s0), "Swoop Subscriptions")
    End Sub

    ''' <summary>
    ''' Lists each vendor ID of the chosen test location once, and shows that location's name on the
    ''' Location button. The list is left empty while no test location is chosen.
    ''' </summary>
    Private Sub Refresh_Vendor_IDs()
        cmbVendorID.Items.Clear()
        If IsNothing(TestDig__Selected_Loc) Then Return
        For Each a In RSO.get_Digital_Accounts(TestDig__Selected_Loc.Loc_ID)
            If Not cmbVendorID.Items.Contains(a.Vendor_ID) Then cmbVendorID.Items.Add(a.Vendor_ID)
        Next
        buttLoc.Text = TestDig__Selected_Loc.Loc_Name
    End Sub
#End Region

#Region "Logs"
    ''' <summary>6650 reply: log rows (cEndKey), each date, process and raw data (Key_Mid_Global).</summary>
    Private Sub Show_Logs(data As String)
        ' Each row is cut off data at cEndKey. Its first two pieces, cut at Key_Mid_Global, are
        ' the date and the process, and what is left is the raw data. For the loop to end, Cut
        ' must shorten data each time.
        gxLog.ClearItems()
        While Not String.IsNullOrEmpty(data)
            Dim row As String = Cut(data, cEndKey)
            With gxLog.AddItem
                .BeginEdit()
                .Cells("Date / Time").Value = Cut(row, Key_Mid_Global)
                .Cells("Process").Value = Cut(row, Key_Mid_Global)
                .Cells("Raw Data").Value = row
                .EndEdit()
            End With
        End While
        gxLog.AutoSizeColumns()
    End Sub
#End Region

#Region "Test send-out"
    ''' <summary>An offer built from the send-out fields for the chosen test account.</summary>
    Private Function Build_Test_Digital() As Digital__Detail
        ' The account comes from the Location and Vendor ID choices, or from the account combo.
        ' Without one, nothing is built and the caller stops.
        If IsNothing(Selected_Digital_Test_Account) Then
            MessageBox.Show("Choose an account (Location, then Vendor ID) first")
            Return Nothing
        End If
        Dim a = Selected_Digital_Test_Account
        Dim d As New Digital__Detail
        d.Digital_Account = a
        d.Account = a.Account
        d.Client_ID = a.Client_ID
        d.Contractor_ID = a.Vendor_ID
        ' The IDs come from the text boxes that New IDs fills: the dispatch ID goes into v2, and
        ' the job and response IDs into their own fields.
        d.Club_Loc_ID = txtClubLocID.Text.Trim
        d.JobID = txtSO_Job_ID.Text.Trim
        d.v2 = txtDispID.Text.Trim
        d.Response_ID = txtResponse_ID.Text.Trim
        d.Loc_ID = a.Loc_ID
        ' Joins the four fields with single spaces and trims only the two ends. For example, "Test
        ' Call", "", "Springfield" and "IL" give "Test Call  Springfield IL", with two spaces
        ' where the address is empty.
        d.Customer_Name_and_Address = (txtSO_Customer.Text.Trim & " " & txtSO_Address.Text.Trim & " " & txtSO_City.Text.Trim & " " & txtSO_State.Text.Trim).Trim
        d.Digital_UID = Guid.NewGuid
        ' A fresh Guid and AutoNum make each test offer unique, so Main_List__Add never rejects it
        ' as a duplicate.
        d.AutoNum = Misc.Get_Special_ID
        d.UT_Stamp = Now.ToUniversalTime
        ' Gives the test offer 600 seconds to respond, marks it acceptable, and sets its
        ' availability one second in the past, so the timer treats it as ready on its first tick.
        d.Seconds_to_Respond = 600
        d.isAcceptable = True
        d.Available_After = Now.AddSeconds(-1)
        Return d
    End Function

    ''' <summary>Puts a test offer in the list, as a new digital from the club would arrive.</summary>
    Private Sub Add_Test_Digital()
        ' Builds the offer and gives it the full location name. Without a known location it is not
        ' listed.
        Dim d = Build_Test_Digital()
        If IsNothing(d) Then Return
        Dim loc = PRIRELOR.Location.Locations.Get_Location(d.Loc_ID)
        If IsNothing(loc) Then Return
        d.Location = loc.Loc_Name__Full
        ' TowMagic gives Tow_Magic__Digital and Fax gives Tow_magic__Fax; both Digital and Pulsar
        ' give Pulsar__Digital.
        d.Source_Type = IIf(rbSO_TowMagic.Checked, Source_Types.Tow_Magic__Digital, IIf(rbSO_Fax.Checked, Source_Types.Tow_magic__Fax, Source_Types.Pulsar__Digital))
        ' The alert sounds only when the offer was actually added. In specific account mode, an
        ' offer for another account is refused and stays silent.
        If Main_List__Add(d) Then Alert_Digital(d)
    End Sub

    ''' <summary>
    ''' Shows "Sent" or "Failed" according to the Boolean that SELVATIA.send_DispResp returns for
    ''' the packet.
    ''' </summary>
    Private Sub Send_Test_Response(packet As String, title As String)
        Dim ok As Boolean = SELVATIA.send_DispResp(packet)
        MessageBox.Show(IIf(ok, "Sent", "Failed"), title)
    End Sub
#End Region

#Region "Handlers"
    Private Sub FetchedFloaterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchedFloaterToolStripMenuItem.Click
        RSO.Fetch_Floater__Open()
    End Sub

    Private Sub FilterMyCenterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FilterMyCenterToolStripMenuItem.Click
        ' Toggles the check by hand. The center filter is then refilled with RSO's served
        ' locations while the item is checked, and left empty while it is not.
        FilterMyCenterToolStripMenuItem.Checked = Not FilterMyCenterToolStripMenuItem.Checked
        Center_Location_Filter.Clear()
        If FilterMyCenterToolStripMenuItem.Checked Then Center_Location_Filter.AddRange(RSO.Locations_Allowed)
        Show_Entries()
    End Sub

    Private Sub GetJobByPOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetJobByPOToolStripMenuItem.Click
        ' Opens the PO search with the account list that RSO.get_Digital_Accounts__Sybevia
        ' returns.
        Dim F3 As New frm_RSO__Account_Search(RSO.get_Digital_Accounts__Sybevia(), False)
        F3.Visible = True
        F3.BringToFront()
    End Sub

    ''' <summary>
    ''' A left click plays the current alert sound unless this window is muted.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        If Not No_Sound Then alert_player.Play()
    End Sub

    ''' <summary>
    ''' A right click mutes or unmutes only this window's No_Sound flag. The stored alert setting is
    ''' not changed, and Setup_Alert_Player sets the flag from the setting again the next time it
    ''' runs.
    ''' </summary>
    Private Sub Label2_MouseDown(sender As Object, e As MouseEventArgs) Handles Label2.MouseDown
        If e.Button <> MouseButtons.Right Then Return
        No_Sound = Not No_Sound
        Label2.Text = IIf(No_Sound, "Alert sound (muted in this window)", "Alert sound (right-click: mute this window)")
    End Sub

    ''' <summary>
    ''' Clears all three Entries filters (keyword, account and center), unchecks the center item,
    ''' and rebuilds the grid without any filter.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Entries__Keyword = ""
        miEntries_Keyword.Text = "Keyword"
        cmbEntries_Account.SelectedIndex = -1
        FilterMyCenterToolStripMenuItem.Checked = False
        Center_Location_Filter.Clear()
        Show_Entries()
    End Sub

    Private Sub buttDA_Click(sender As Object, e As EventArgs) Handles buttDA_All.Click, buttDA_Allied.Click, buttDA_ISC.Click, buttDA_NSD.Click, buttDA_Offline.Click,
                                                                       buttDA_Online.Click, buttDA_Quest.Click, buttDA_RP.Click, buttDA_RoadAmerica.Click, buttDA_USAC.Click,
                                                                       buttDA_Torsarix.Click, buttDA_Sybevia.Click, buttDA_Obnolio.Click
        ' Only the clicked button stays checked, and a new 6700 request is sent. Its reply is
        ' filtered by that button in Refresh_List__Finished.
        DA_Uncheck()
        CType(sender, ToolStripButton).Checked = True
        Refresh_List()
    End Sub

    Private Sub buttReLogin_All_Click(sender As Object, e As EventArgs) Handles buttReLogin_All.Click
        Torsarix.Relog_All_Accounts()
    End Sub

    Private Sub buttRefresh_Entries_Click(sender As Object, e As EventArgs) Handles buttRefresh_Entries.Click
        ' Asks for a fresh list of entries (6200) for every served location. Its reply clears the
        ' list before filling it.
        WCF_Engine.SendData(6200, WCF_Engine.Sections.Active_Jobs, 0, My_Page_ID, {""}, RSO.Locations_Allowed.ToArray, Nothing)
    End Sub

    ''' <summary>
    ''' The picked day from midnight to noon (6210, flag "1" asks the reply to pull the afternoon),
    ''' or with "Range to" every day from the picked one up to today, in half-day windows.
    ''' </summary>
    Private Sub buttPull_History_Click(sender As Object, e As EventArgs) Handles buttPull_History.Click
        ' The grid and History_List are cleared first, so Refresh__History only removes duplicates
        ' within this one pull.
        History_List.Clear()
        gxHist.ClearItems()
        If cbHistory_Range.Checked Then
            ' The day count runs from the picked date up to today. For example, a date picked
            ' three days back gives 3, and a future date gives 0 through Math.Max.
            ' Pull_History__Setup gets that count and the chosen account filters.
            Pull_History__Setup(History__Selected_Account, History__Selected_Vendor_ID, Math.Max(0, CInt((Now.Date - dtpHistory.Value.Date).TotalDays)))
            Return
        End If
        Pull_History__Inital()
        Dim d As Date = dtpHistory.Value
        ' The morning of the picked day is taken as local 00:00:00.000 to 11:59:59.998, both
        ' converted to UTC before they are sent.
        Dim dStart As Date = (New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)).ToUniversalTime
        Dim dEnd As Date = (New Date(d.Year, d.Month, d.Day, 11, 59, 59, 998)).ToUniversalTime
        WCF_Engine.Send_Data__Phaseout(6210, 0, WCF_Engine.Sections.Active_Jobs, My_Page_ID,
                                       {Date_TS.get_SDT(dStart), Date_TS.get_SDT(dEnd), "1", History__Selected_Account, History__Selected_Vendor_ID}, RSO.Locations_Allowed.ToArray, Nothing)
    End Sub

    Private Sub buttNewID_Click(sender As Object, e As EventArgs) Handles buttNewID.Click
        ' Fills the dispatch and job IDs with two new special IDs and the response ID with a new
        ' Guid, so the next test offer or response does not reuse earlier IDs.
        txtDispID.Text = Misc.Get_Special_ID.ToString
        txtSO_Job_ID.Text = Misc.Get_Special_ID.ToString
        txtResponse_ID.Text = Guid.NewGuid.ToString
    End Sub

    Private Sub buttTestCall_Click(sender As Object, e As EventArgs) Handles buttTestCall.Click
        ' Puts "Test Call" into an empty customer field before the offer is built. A field that
        ' already holds text is kept.
        If String.IsNullOrEmpty(txtSO_Customer.Text) Then txtSO_Customer.Text = "Test Call"
        Add_Test_Digital()
    End Sub

    Private Sub buttSubmitSO_Click(sender As Object, e As EventArgs) Handles buttSubmitSO.Click
        Add_Test_Digital()
    End Sub

    Private Sub buttSO_Submit_Response_Click(sender As Object, e As EventArgs) Handles buttSO_Submit_Response.Click
        Dim d = Build_Test_Digital()
        If IsNothing(d) Then Return
        ' Whatever the ETA box returns goes through sInt and then back to a string before it goes
        ' into the accept packet.
        Dim eta As String = sInt(InputBox("ETA (minutes)", "Submit Accept", "30")).ToString
        Send_Test_Response(SELVATIA.get_Packet__Accepted(d, eta), "Submit Accept")
    End Sub

    Private Sub buttSubmit_Reject_Click(sender As Object, e As EventArgs) Handles buttSubmit_Reject.Click
        Dim d = Build_Test_Digital()
        If IsNothing(d) Then Return
        Send_Test_Response(SELVATIA.get_Packet__Reject(d, "Other"), "Submit Reject")
    End Sub

    Private Sub buttRFS_Offer_Click(sender As Object, e As EventArgs) Handles buttRFS_Offer.Click
        Dim d = Build_Test_Digital()
        If IsNothing(d) Then Return
        Dim eta As String = sInt(InputBox("ETA (minutes)", "RFS Offer", "30")).ToString
        ' The offer amount goes through Currency.Cleand into a Decimal. Only this RFS Offer passes
        ' an amount to get_Packet__Accepted; the other accept buttons do not.
        Dim amt As Decimal = Currency.Cleand(InputBox("Offer amount", "RFS Offer", "0"))
        Send_Test_Response(SELVATIA.get_Packet__Accepted(d, eta, amt), "RFS Offer")
    End Sub

    Private Sub buttRFS_SubmitAccept_Click(sender As Object, e As EventArgs) Handles buttRFS_SubmitAccept.Click
        Dim d = Build_Test_Digital()
        If IsNothing(d) Then Return
        Dim eta As String = sInt(InputBox("ETA (minutes)", "RFS Accept", "30")).ToString
        Send_Test_Response(SELVATIA.get_Packet__Accepted(d, eta), "RFS Accept")
    End Sub

    Private Sub buttSubmit_RFS_Click(sender As Object, e As EventArgs) Handles buttSubmit_RFS.Click
        ' The colon puts Return on the same line as the message, so both run only when no test
        ' account is chosen.
        If IsNothing(Selected_Digital_Test_Account) Then MessageBox.Show("Choose an account first") : Return
        ' The RFS request is sent as an additional-service request, using the dispatch ID and the
        ' customer text from the send-out fields.
        Dim ok = SELVATIA.send_Channel(SELVATIA.get_Packet__Initiated_Requests(txtDispID.Text.Trim, Selected_Digital_Test_Account, "", "RFS", txtSO_Customer.Text.Trim, 0, "",
                                                                               SELVATIA.Initiated_Request___Message_Type.AdditionalService), False)
        MessageBox.Show(IIf(ok, "Sent", "Failed"), "Submit RFS")
    End Sub

    Private Function Test_Tracking_ID() As SELVATIA_Account_Tracking_ID
        ' Joins the dispatch, job and response IDs with "*" and ends with one more "*". For
        ' example, "11", "22" and "ab" give "11*22*ab*".
        Return New SELVATIA_Account_Tracking_ID(txtDispID.Text.Trim & "*" & txtSO_Job_ID.Text.Trim & "*" & txtResponse_ID.Text.Trim & "*")
    End Function

    Private Sub buttGOA_Response_Click(sender As Object, e As EventArgs) Handles buttGOA_Response.Click
        If IsNothing(Selected_Digital_Test_Account) Then MessageBox.Show("Choose an account first") : Return
        Dim a = Selected_Digital_Test_Account
        ' Each GOA packet gets a new Guid as its last argument.
        Dim ok = SELVATIA.send_Channel(SELVATIA.get_Packet__GOA(Test_Tracking_ID, "GOA", txtSO_Customer.Text.Trim, a.Client_ID, a.Vendor_ID, txtClubLocID.Text.Trim, Guid.NewGuid.ToString), False)
        MessageBox.Show(IIf(ok, "Sent", "Failed"), "GOA Response")
    End Sub

    ''' <summary>
    ''' Shared by Submit Cancel and Send Cancel, which differ only in where the description comes
    ''' from. The packet uses the same tracking ID as GOA and a new Guid.
    ''' </summary>
    Private Sub Send_Test_Cancel(description As String, title As String)
        If IsNothing(Selected_Digital_Test_Account) Then MessageBox.Show("Choose an account first") : Return
        Dim a = Selected_Digital_Test_Account
        Dim ok = SELVATIA.send_Channel(SELVATIA.get_Packet__ProviderCancel(Test_Tracking_ID, "Cancel", description, a.Client_ID, a.Vendor_ID, txtClubLocID.Text.Trim, Guid.NewGuid.ToString), True)
        MessageBox.Show(IIf(ok, "Sent", "Failed"), title)
    End Sub

    Private Sub buttSubmit_Cancel_Click(sender As Object, e As EventArgs) Handles buttSubmit_Cancel.Click
        Send_Test_Cancel(txtSO_Customer.Text.Trim, "Submit Cancel")
    End Sub

    Private Sub buttSendCancel_Click(sender As Object, e As EventArgs) Handles buttSendCancel.Click
        ' An empty answer, which also covers Cancel on the input box, sends nothing.
        Dim reason As String = InputBox("Reason for the cancel", "Send Cancel").Trim
        If String.IsNullOrEmpty(reason) Then Return
        Send_Test_Cancel(reason, "Send Cancel")
    End Sub

    Private Sub buttVendor_Lookup_Click(sender As Object, e As EventArgs) Handles buttVendor_Lookup.Click
        ' Matches the key, without regard to case, inside either the vendor ID or the club
        ' location ID. An empty key lists every account.
        Dim key As String = txtVendor_Lookup.Text.Trim.ToUpper
        ' Fills gxDA straight from RSO's account list, without DA_Filter or a 6700 request, and
        ' then switches to the Digital Accounts tab to show the matches.
        gxDA.ClearItems()
        For Each a In RSO.get_Digital_Accounts__List()
            If String.IsNullOrEmpty(key) OrElse (a.Vendor_ID & "").ToUpper.Contains(key) OrElse (a.Club_Loc_ID & "").ToUpper.Contains(key) Then Add_DA_Row(a)
        Next
        gxDA.AutoSizeColumns()
        TabControl1.SelectedTab = TabPage4
    End Sub

    Private Sub cbActivatePADD_CheckedChanged(sender As Object, e As EventArgs) Handles cbActivatePADD.CheckedChanged
        ' Runs on every change of Checked, including the one made in Load. The 15000 request is
        ' sent only when PADD has just been turned on.
        PADD.Mgr.Activated = cbActivatePADD.Checked
        ' The PADD hosts give the names PADD dispatches under (reply 15000).
        If PADD.Mgr.Activated Then WCF_Engine.SendData(15000, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, Nothing, Nothing, Nothing)
    End Sub

    Private Sub cbActivatePADD_Click(sender As Object, e As EventArgs) Handles cbActivatePADD.Click
        ' A CheckBox changes Checked before its Click event is raised, so the tab title matches
        ' the new state.
        tpPADD.Text = IIf(cbActivatePADD.Checked, "PADD (active)", "PADD")
    End Sub

    Private Sub cmbDA_Locs_Click(sender As Object, e As EventArgs) Handles cmbDA_Locs.Click
        ' Filled once, on the first click, with "All Locations" at index 0. Refresh_List depends
        ' on that index. A served location whose name is already listed is not added again.
        If cmbDA_Locs.Items.Count > 0 Then Return
        cmbDA_Locs.Items.Add("All Locations")
        For Each id In RSO.Locations_Allowed
            Dim l = PRIRELOR.Location.Locations.Get_Location(id)
            If Not IsNothing(l) AndAlso Not cmbDA_Locs.Items.Contains(l.Loc_Name) Then cmbDA_Locs.Items.Add(l.Loc_Name)
        Next
    End Sub

    Private Sub cmbDA_Locs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDA_Locs.SelectedIndexChanged
        Refresh_List()
    End Sub

    Private Sub cmbEntries_Account_Click(sender As Object, e As EventArgs) Handles cmbEntries_Account.Click
        ' Adds club names that arrived after the combo was last filled, so the list matches the
        ' loaded entries.
        For Each j In Digital_Entries__Data
            If Not cmbEntries_Account.Items.Contains(j.Club_Name) Then cmbEntries_Account.Items.Add(j.Club_Name)
        Next
    End Sub

    Private Sub cmbEntries_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEntries_Account.SelectedIndexChanged
        Show_Entries()
    End Sub

    ''' <summary>Finds the typed PO (or location) among the listed POs.</summary>
    Private Sub Find_PO(key As String)
        ' Sets Selected on every item, which clears earlier matches. SubItems includes the item's
        ' own text, so the first column is searched too, without regard to case. The view scrolls
        ' to each match in turn and ends on the last one.
        If String.IsNullOrEmpty(key) Then Return
        For Each it As ListViewItem In lvPOs.Items
            Dim hit As Boolean = False
            For Each s As ListViewItem.ListViewSubItem In it.SubItems
                If s.Text.ToUpper.Contains(key.ToUpper) Then hit = True
            Next
            it.Selected = hit
            If hit Then it.EnsureVisible()
        Next
    End Sub

    Private Sub cmbLoc_KeyUp(sender As Object, e As KeyEventArgs) Handles cmbLoc.KeyUp
        ' In the location combo, a search runs only on Enter or on picking an item, not on every
        ' key.
        If e.KeyCode = Keys.Enter Then Find_PO(cmbLoc.Text.Trim)
    End Sub

    Private Sub cmbLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoc.SelectedIndexChanged
        Find_PO(cmbLoc.Text.Trim)
    End Sub

    Private Sub txtPO_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPO.KeyUp
        ' The PO box searches again on every key released.
        Find_PO(txtPO.Text.Trim)
    End Sub

    Private Sub cmbSO_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSO_Account.SelectedIndexChanged
        ' IIf evaluates both branches, so the inner If keeps Loc_ID from being read while no test
        ' location is chosen. In that case 0 is passed.
        Dim loc_ID As Long = IIf(IsNothing(TestDig__Selected_Loc), 0, If(IsNothing(TestDig__Selected_Loc), 0, TestDig__Selected_Loc.Loc_ID))
        Dim acc = RSO.get_Digital_Account__byName(cmbSO_Account.Text, loc_ID)
        ' When no account matches the name, the test account chosen before stays selected.
        If Not IsNothing(acc) Then
            Selected_Digital_Test_Account = acc
            txtClubLocID.Text = acc.Club_Loc_ID
        End If
    End Sub

    Private Sub cmbVendorID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVendorID.SelectedIndexChanged
        If IsNothing(TestDig__Selected_Loc) Then Return
        ' The vendor ID is looked up at the chosen test location. A miss sets the test account to
        ' Nothing, so the send-out buttons ask for an account again.
        Selected_Digital_Test_Account = RSO.get_Digital_Account(cmbVendorID.Text, TestDig__Selected_Loc.Loc_ID)
        If Not IsNothing(Selected_Digital_Test_Account) Then
            cmbSO_Account.Text = Selected_Digital_Test_Account.Account
            txtClubLocID.Text = Selected_Digital_Test_Account.Club_Loc_ID
        End If
    End Sub

    ''' <summary>
    ''' Tints a row by its status cell: Online green, Offline grey, Disabled red. Any other status,
    ''' or an empty one, returns before a style is set, so the row keeps the grid's default look.
    ''' </summary>
    Private Sub Status_Color(e As RowLoadEventArgs, col As String)
        Dim s As String = e.Row.Cells(col).Value & ""
        Dim fs As New GridEXFormatStyle
        Select Case s
            Case "Online" : fs.BackColor = Color.PaleGreen
            Case "Offline" : fs.BackColor = Color.LightGray
            Case "Disabled" : fs.BackColor = Color.LightCoral
            Case Else : Return
        End Select
        e.Row.RowStyle = fs
    End Sub

    Private Sub gxAccounts_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAccounts.FormattingRow
        Status_Color(e, "Status")
    End Sub

    Private Sub gxDA_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxDA.FormattingRow
        Status_Color(e, "Status")
    End Sub

    Private Sub gxEntries_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxEntries.FormattingRow
        ' Entries whose Handled cell reads "Unfetched" are shown in light yellow.
        If e.Row.Cells("Handled").Value & "" = "Unfetched" Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.LightYellow}
    End Sub

    Private Sub gxHeadsup_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxHeadsup.FormattingRow
        ' Offers with fewer than 30 seconds left turn pink. The timer rewrites the Seconds cells
        ' each second, which re-applies this.
        If sInt(e.Row.Cells("Seconds").Value) < 30 Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.MistyRose}
    End Sub

    Private Sub gxHistory_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxHistory.FormattingRow
        ' Only a Success cell that reads exactly "False" is tinted; an empty cell is not.
        If e.Row.Cells("Success").Value & "" = "False" Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.MistyRose}
    End Sub

    ''' <summary>Right-click menu of an account: the account changes the server answers under 6600-6800.</summary>
    Private Sub gxDA_MouseUp(sender As Object, e As MouseEventArgs) Handles gxDA.MouseUp
        ' The uid is read once here, and the menu's lambdas use that value. Each action therefore
        ' goes to the account that was right-clicked, even if the selection changes before an item
        ' is picked.
        If e.Button <> MouseButtons.Right OrElse gxDA.SelectedItems.Count = 0 Then Return
        Dim uid As Guid = CType(gxDA.SelectedItems(0).GetRow.Cells("UID").Value, Guid)
        Dim m As New ContextMenu
        m.MenuItems.Add("Log In", Sub() WCF_Engine.SendData(6600, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, Nothing, Nothing, {uid}))
        m.MenuItems.Add("Log Off", Sub() WCF_Engine.SendData(6610, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, Nothing, Nothing, {uid}))
        m.MenuItems.Add("Inspect Token", Sub() WCF_Engine.SendData(6620, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, Nothing, Nothing, {uid}))
        ' Token, Club Loc ID and Status all go through DA_Change with the field codes "1", "4" and
        ' "5" of request 6710.
        m.MenuItems.Add("Set Token", Sub() DA_Change(uid, "1", "Token"))
        m.MenuItems.Add("Set Club Loc ID", Sub() DA_Change(uid, "4", "Club Loc ID"))
        m.MenuItems.Add("Set Status", Sub() DA_Change(uid, "5", "Status"))
        m.MenuItems.Add("Set Option2", Sub()
                                           Dim v As String = InputBox("Option2").Trim
                                           If v <> "" Then WCF_Engine.SendData(6800, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {v}, Nothing, {uid})
                                       End Sub)
        m.MenuItems.Add("Online / Client ID", Sub()
                                                  Dim cid As String = InputBox("Client ID (empty keeps it offline)").Trim
                                                  ' The first field is "True" when a client ID was
                                                  ' typed and "False" when the box was left empty. For
                                                  ' example, an empty answer sends {"False", ""}.
                                                  WCF_Engine.SendData(6720, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {CStr(cid <> ""), cid}, Nothing, {uid})
                                              End Sub)
        m.MenuItems.Add("Swoop: Clean Up Subscriptions", Sub() WCF_Engine.SendData(6631, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, Nothing, Nothing, {uid}))
        m.MenuItems.Add("-")
        ' Disable and Delete also use 6710, with the codes "2" and "3" and no value. Only Delete
        ' asks for confirmation first.
        m.MenuItems.Add("Disable", Sub() WCF_Engine.SendData(6710, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {"2", ""}, Nothing, {uid}))
        m.MenuItems.Add("Delete", Sub()
                                      If MessageBox.Show("Delete this account?", "Digital Account", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                                          WCF_Engine.SendData(6710, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {"3", ""}, Nothing, {uid})
                                      End If
                                  End Sub)
        m.Show(gxDA, e.Location)
    End Sub

    ''' <summary>
    ''' Sends nothing when the answer is empty, which also covers Cancel. Otherwise it sends the
    ''' field code and the new value for the account's uid.
    ''' </summary>
    Private Sub DA_Change(uid As Guid, what As String, title As String)
        Dim v As String = InputBox("New " & title, title).Trim
        If String.IsNullOrEmpty(v) Then Return
        WCF_Engine.SendData(6710, WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, {what, v}, Nothing, {uid})
    End Sub

    Private Sub gxEntries_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxEntries.MouseDoubleClick
        Open_Job_Of_Row(gxEntries)
    End Sub

    Private Sub gxHeadsup_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxHeadsup.MouseDoubleClick
        ' Double-clicking a waiting offer fetches it. Only an offer still in Digital_List is
        ' fetched; one that expired in the meantime is ignored.
        If gxHeadsup.SelectedItems.Count = 0 Then Return
        Dim d = get_Digital_Detail(CType(gxHeadsup.SelectedItems(0).GetRow.Cells("Digital_UID").Value, Guid))
        If Not IsNothing(d) Then Fetch(d)
    End Sub

    Private Sub gxHist_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxHist.MouseDoubleClick
        Open_Job_Of_Row(gxHist)
    End Sub

    Private Sub lvFaxes_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvFaxes.MouseDoubleClick
        If lvFaxes.SelectedItems.Count = 0 Then Return
        ' The URL column is found through its header's Index, so the lookup follows the column's
        ' position in the Columns collection. Process.Start hands the URL to the shell's default
        ' handler.
        Dim url As String = lvFaxes.SelectedItems(0).SubItems(ColumnHeader28.Index).Text
        If Not String.IsNullOrEmpty(url) Then Process.Start(url)
    End Sub

    Private Sub lvFaxes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvFaxes.SelectedIndexChanged
        lblFaxes.Text = IIf(lvFaxes.SelectedItems.Count = 0, "Faxes: " & lvFaxes.Items.Count, lvFaxes.SelectedItems(0).SubItems(ColumnHeader25.Index).Text)
    End Sub

    Private Sub lvPOs_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvPOs.MouseDoubleClick
        If lvPOs.SelectedItems.Count = 0 Then Return
        ' The PO is the first-column text of the first selected item. An empty PO is not passed
        ' on.
        Dim po As String = lvPOs.SelectedItems(0).Text
        If Not String.IsNullOrEmpty(po) Then PO_Arrived(po)
    End Sub

    Private Sub miEntries_Keyword_Click(sender As Object, e As EventArgs) Handles miEntries_Keyword.Click
        ' The box starts with the current keyword. An empty answer, including Cancel, clears the
        ' filter, and the menu item's text shows the keyword while one is set.
        Entries__Keyword = InputBox("Keyword", "Entries", Entries__Keyword).Trim
        miEntries_Keyword.Text = IIf(String.IsNullOrEmpty(Entries__Keyword), "Keyword", "Keyword: " & Entries__Keyword)
        Show_Entries()
    End Sub

    Private Sub miEntries_Keyword_MouseUp(sender As Object, e As MouseEventArgs) Handles miEntries_Keyword.MouseUp
        ' A right-click clears the keyword without opening the box.
        If e.Button <> MouseButtons.Right Then Return
        Entries__Keyword = ""
        miEntries_Keyword.Text = "Keyword"
        Show_Entries()
    End Sub

    ''' <summary>Each alert choice stores its sound (My.Settings.Digital_Alert, "X" for none); a click plays it.</summary>
    Private Sub rbAlert_CheckedChanged(sender As Object, e As EventArgs) Handles rbAlert_2.CheckedChanged, rbAlert_9.CheckedChanged, rbAlert_11.CheckedChanged, rbAlert_None.CheckedChanged
        ' Both this handler and the Click handler call Store_Alert. Whichever runs second finds
        ' the setting already equal and returns.
        Store_Alert(sender)
    End Sub

    Private Sub rbAlert_Click(sender As Object, e As EventArgs) Handles rbAlert_1.Click, rbAlert_2.Click, rbAlert_3.Click, rbAlert_4.Click, rbAlert_5.Click, rbAlert_6.Click,
                                                                      rbAlert_7.Click, rbAlert_8.Click, rbAlert_9.Click, rbAlert_10.Click, rbAlert_11.Click, rbAlert_TTS.Click, rbAlert_None.Click
        ' Store_Alert runs first, so the player it rebuilds is the one that plays: the click plays
        ' the newly chosen sound.
        Store_Alert(sender)
        If Not No_Sound AndAlso Not IsNothing(alert_player) Then alert_player.Play()
    End Sub

    ''' <summary>
    ''' Saves the choice only for a radio button that is checked and has focus. Checks made by code,
    ''' such as the one in Load, are therefore never saved. The value is the part of the name after
    ''' "rbAlert_": "rbAlert_7" gives "7". The TTS and None buttons store "TTS" and "X".
    ''' </summary>
    Private Sub Store_Alert(sender As Object)
        Dim rb As RadioButton = sender
        If Not rb.Checked OrElse Not rb.Focused Then Return
        Dim v As String
        If rb Is rbAlert_None Then
            v = "X"
        ElseIf rb Is rbAlert_TTS Then
            v = "TTS"
        Else
            v = rb.Name.Substring("rbAlert_".Length)
        End If
        ' Saving and rebuilding the player happen only when the value actually changes.
        If My.Settings.Digital_Alert = v Then Return
        My.Settings.Digital_Alert = v
        My.Settings.Save()
        Setup_Alert_Player()
    End Sub

    Private Sub rbSO_CheckedChanged(sender As Object, e As EventArgs) Handles rbSO_Pulsar.CheckedChanged, rbSO_TowMagic.CheckedChanged
        ' The Pulsar job ID is enabled only while Pulsar is the send mode, and the TowMagic
        ' location list is shown only while TowMagic is.
        Label13.Enabled = rbSO_Pulsar.Checked
        txtSO__Pulsar_Job_ID.Enabled = rbSO_Pulsar.Checked
        cmbSO_Location_Title.Visible = rbSO_TowMagic.Checked
        cmbSO_Location.Visible = rbSO_TowMagic.Checked
        ' Fills the TowMagic list once, with the distinct club location IDs of the accounts marked
        ' is_TowMagic.
        If rbSO_TowMagic.Checked AndAlso cmbSO_Location.Items.Count = 0 Then
            For Each a In RSO.get_Digital_Accounts__List().Where(Function(x) x.is_TowMagic)
                If Not cmbSO_Location.Items.Contains(a.Club_Loc_ID) Then cmbSO_Location.Items.Add(a.Club_Loc_ID)
            Next
        End If
    End Sub

    Private Sub tmrDigitalFax_Tick(sender As Object, e As EventArgs) Handles tmrDigitalFax.Tick
        ' Runs every 60 seconds and overwrites the label with the fax count, replacing the
        ' customer name that selecting a fax shows.
        lblFaxes.Text = "Faxes: " & lvFaxes.Items.Count
    End Sub

    Private Sub txtDisContact_TextChanged(sender As Object, e As EventArgs) Handles txtDisContact.TextChanged
        ' The box turns light yellow while its trimmed text differs from the saved contact, which
        ' marks an unsaved change.
        txtDisContact.BackColor = IIf(txtDisContact.Text.Trim = (My.Settings.Center_Contact & ""), Color.White, Color.LightYellow)
    End Sub

    ''' <summary>The dispatcher contact goes out with accepted offers (ProviderPhoneNumber).</summary>
    Private Sub txtDisContact_LostFocus(sender As Object, e As EventArgs) Handles txtDisContact.LostFocus
        ' Saves the trimmed text only when it differs from the stored contact, and then clears the
        ' yellow mark.
        If txtDisContact.Text.Trim = (My.Settings.Center_Contact & "") Then Return
        My.Settings.Center_Contact = txtDisContact.Text.Trim
        My.Settings.Save()
        txtDisContact.BackColor = Color.White
    End Sub
#End Region

End Class
