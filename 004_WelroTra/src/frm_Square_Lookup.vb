' Pulls records for one master account over a date range, optionally narrowed to one location and
' one tech, and lists them in a grid. On load the form fills the pay-period, location and tech
' pickers and subscribes to the shared request engine's Response event. The pull button sends
' request 11510 tagged with this form's page ID, then disables itself. The matching response is
' passed to the UI thread, parsed into CC_List, and the grid is rebuilt from that list. Closing
' the form unsubscribes the handler.
Imports Janus.Windows.ButtonBar
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Accounting.CC
Imports System.Data.SqlClient
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.WCF_Engine.Requester__Thread
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Reports

Public Class frm_Square_Lookup
    Private CC_List As New List(Of CC__Detail)
    Private Selected_MA As Master_Account__Detail
    ''' <summary>
    ''' Tags outgoing requests so Connection__Response can ignore responses meant for other open
    ''' instances of this form.
    ''' </summary>
    Private My_Page_ID As Long = Misc.Get_Special_ID()
    Private Selected_Pay_Period As IDSS.Accounting.Pay_Period__Detail = Nothing
    ''' <summary>
    ''' Supplies both the tech picker's titles and the Title-to-Per_ID mapping used when pulling.
    ''' </summary>
    Private Tech_Totals As New List(Of frm_Digital_Accounting.Tot_Detail)
    Public Sub New(ByVal MA As IDSS.Master_Account.Master_Account__Detail, ByVal PP As IDSS.Accounting.Pay_Period__Detail, ByVal TechTotals As List(Of frm_Digital_Accounting.Tot_Detail))
        InitializeComponent()
        Selected_MA = MA
        Selected_Pay_Period = PP
        Tech_Totals = TechTotals
    End Sub
    Private Sub frm_Square_Lookup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)
        If String.IsNullOrEmpty(My.Settings.AP__Last_DateRange) = True Then
            ' With no saved range, after the 15th the current month's first half is picked;
            ' otherwise the previous month's second half, e.g. on 10 March it picks "February -
            ' 2nd Half".
            If Now.Day > 15 Then
                cmbPP.Text = MonthName(Now.Month) + " - 1st Half"
            Else
                cmbPP.Text = MonthName(Now.AddMonths(-1).Month) + " - 2nd Half"
            End If
        Else
            ' The saved range is read as two comma-separated values, the first for From and the
            ' second for To.
            Dim sSplit As String = My.Settings.AP__Last_DateRange
            dtpFrom.Value = Date_TS.set_SDT(Cut(sSplit, ","))
            dtpTo.Value = Date_TS.set_SDT(Cut(sSplit, ","))
        End If

        ' A pay period passed to the constructor overrides the saved or default range. The end is
        ' set to 23:59:59.998 of its last day so that whole day is included.
        If IsNothing(Selected_Pay_Period) = False Then
            dtpFrom.Value = Selected_Pay_Period.DT_Start
            dtpTo.Value = New DateTime(Selected_Pay_Period.DT_End.Year, Selected_Pay_Period.DT_End.Month, Selected_Pay_Period.DT_End.Day, 23, 59, 59, 998)
        End If

        ' Column keys must match the Row.Cells names used in refresh__CC_List. Hidden columns keep
        ' the IDs and the confirmed flag on each row.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("GMT_Stamp").Caption = "Date/Time"
        gx.RootTable.Columns.Add("Amount").FormatString = "$#,##0.00;($#,##0.00); "
        gx.RootTable.Columns.Add("Location")
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Tech")
        gx.RootTable.Columns.Add("EI_Tech_ID").Visible = False
        gx.RootTable.Columns.Add("EI_Loc_ID").Caption = "Invoice Number"
        gx.RootTable.Columns.Add("Confirmed").Visible = False

        cmbLocation.Items.Add("All Locations")
        For Each loc As IDSS.Location.Location__Detail In Selected_MA.Locations
            cmbLocation.Items.Add(loc.Loc_Name__Full)
        Next
        cmbLocation.Text = "All Locations"

        ' Removed again in FormClosing, so the shared engine stops calling into a closed form.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        cmbTech.Items.Add("All Techs")
        For Each tech As frm_Digital_Accounting.Tot_Detail In Tech_Totals
            cmbTech.Items.Add(tech.Title)
        Next
        cmbTech.Text = "All Techs"

    End Sub

#Region "Connection Calls"
    Private Sub Connection__Response(ByVal r As Request_Details)
        If r.Page_ID <> My_Page_ID Then Exit Sub 'This response class is for this instance only!
        Try
            ' Invoke runs the handling on the UI thread, since the event may arrive on another
            ' thread; any exception here is swallowed.
            Invoke(New Delegate__Response(AddressOf Connection__Reasponse__Local), r)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Connection__Reasponse__Local(ByVal r As Request_Details)
        Select Case r.header
            Case 11510
                ' Re-enables the button that buttPull_Click disabled while waiting for this
                ' response.
                buttPull.Enabled = True
                CC_List.Clear()
                Dim sSplit As String = r.Results
                While String.IsNullOrEmpty(sSplit) = False
                    Dim temp As New CC__Detail
                    temp.DeCompile(sSplit)
                    CC_List.Add(temp)
                End While
                refresh__CC_List()
            Case Else

        End Select
    End Sub
#End Region

    Private Sub frm_Square_Lookup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub refresh__CC_List()
        gx.ClearItems()
        ' Caches the last looked-up location and tech names, so consecutive rows with the same IDs
        ' skip repeat lookups. A first row whose ID is 0 or "" matches the initial values and gets
        ' an empty name.
        Dim block_Loc As String = ""
        Dim block_Loc_ID As Long = 0
        Dim block_Tech As String = ""
        Dim block_Tech_ID As String = ""

        For Each CC As CC__Detail In CC_List
            Dim Row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            Row.BeginEdit()
            ' Stored stamps are converted to local time for display.
            Row.Cells("GMT_Stamp").Value = CC.GMT_Stamp.ToLocalTime
            Row.Cells("Amount").Value = CC.Amount

            If CC.Loc_ID <> block_Loc_ID Then
                block_Loc_ID = CC.Loc_ID
                block_Loc = Locations.Get__Name_Full(CC.Loc_ID)
            End If
            Row.Cells("Location").Value = block_Loc

            If CC.Tech_ID <> block_Tech_ID Then
                block_Tech_ID = CC.Tech_ID
                block_Tech = Personnel.Mgr.Get_Per__Name(CC.Tech_ID)
            End If
            Row.Cells("Tech").Value = block_Tech


            Row.Cells("AutoNum").Value = CC.AutoNum
            Row.Cells("EI_Tech_ID").Value = CC.EI_Tech_ID
            Row.Cells("EI_Loc_ID").Value = CC.EI_Loc_ID
            Row.Cells("Confirmed").Value = CC.Confirmed
            Row.EndEdit()
        Next
        gx.AutoSizeColumns()

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtpTo, dtpFrom)
    End Sub

    Private Sub buttPull_Click(sender As Object, e As EventArgs) Handles buttPull.Click
        ' 0 means all locations. A failed name lookup sets Nothing, which is 0 for a Long, so it
        ' falls back to all locations.
        Dim sLoc As Long = 0
        If cmbLocation.Text <> "All Locations" Then
            Try
                sLoc = Locations.Get_Location__By_FullName(cmbLocation.Text).Loc_ID
            Catch ex As Exception
                sLoc = Nothing
            End Try
        End If

        ' An empty string means all techs. It also stays empty if no title matches.
        Dim sPer As String = ""
        If cmbTech.Text <> "All Techs" Then
            For Each itm In Tech_Totals
                If itm.Title = cmbTech.Text Then
                    sPer = itm.Per_ID
                    Exit For
                End If
            Next
        End If


        ' The strings carry the tech ID and the from/to range, and the longs carry the master
        ' account number and the location. The button stays disabled until the 11510 response
        ' arrives.
        SendData(11510, Sections.Accounting, 0, My_Page_ID, New String() {sPer, Date_TS.get_SDT(dtpFrom.Value), Date_TS.get_SDT(dtpTo.Value)}, New Long() {Selected_MA.AutoNum, sLoc}, Nothing)
        buttPull.Enabled = False
    End Sub
End Class
