' Builds a delimited call-search request from the form's filters and sends it through WCF_Engine,
' and supplies a column comparer for ListView sorting. The search first gathers the location IDs
' the user may access, filling both a local list and the shared Pulled_Locations. It then appends
' each filter field in a fixed order. Last it resets the shared result state (Total_Calls,
' Pulled_Calls, Stored_Calls) and sends either a report-mode or a normal request. Only the normal
' request disables the grid, shows the stop button and sets Search_In_Progress.
Imports System.Windows.Forms.Application
Imports WelroTra.PRIRELOR
Imports WelroTra.Per.mod_Per

Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    Private Delegate Sub WCF_Data_Arrived__Delegate(ByVal r As WCF_Engine.Request_Details)
    Public Delegate Sub ds__Update_Location_Del(ByVal sLoc As String, ByVal lCall_ID As Long, ByVal sCus_Name As String)

    ''' <summary>
    ''' Groups a call ID, a request text, a new status byte and a Per ID as one billing record.
    ''' </summary>
    Private Structure strucBilling
        Public Call_ID As Long
        Public sRequest As String
        Public bNewStatus As Byte
        Public Per_ID As String
    End Structure

    Friend WithEvents txtCallAge As System.Windows.Forms.TextBox

    Private Sub CloudSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloudSearchToolStripMenuItem.Click
        'begin search
        Cancel_Search = False
        ' With Hold Values checked, earlier grid rows are kept and new results add to them;
        ' Stored_Calls is kept under the same rule further down.
        If (cbHoldValues.Checked = False) Then gxData.ClearItems()
        ReDim tVoid(0)
        Pulled_Locations.Clear()
        'build search string
        Dim sSearchString As String = ""
        Dim lLocs As New List(Of Long)
        If (NetworkProvidersToolStripMenuItem.Checked = True) Then
            'dealing with special provider locations only
            Dim xLoc As Location__Detail
            For Each xLoc In IDSS.Location.Locations.Loc_List
                If (Not Check_My_Access(Required_Access, xLoc)) Then Continue For
                ' In network-provider mode, only accessible locations whose name contains a dot
                ' are searched.
                If (xLoc.Loc_Name.Contains(".") = False) Then Continue For
                lLocs.Add(xLoc.Loc_ID)
                Pulled_Locations.Add(xLoc.Loc_ID)
            Next
        Else
            If (cmbLocation.Text = "*ALL*") Then
                For Each xLoc In IDSS.Location.Locations.Loc_List
                    If (Check_My_Access(Required_Access, xLoc) = False) Then Continue For
                    lLocs.Add(xLoc.Loc_ID)
                    Pulled_Locations.Add(xLoc.Loc_ID)
                Next
            Else
                Dim xLoc As Location__Detail
                ' IDs in Selected_Locations that no longer resolve to a location, or that the user
                ' cannot access, are skipped.
                For Each Loc_ID In Selected_Locations
                    xLoc = IDSS.Location.Locations.Get_Location(Loc_ID)
                    If (IsNothing(xLoc)) Then Continue For
                    If (Check_My_Access(Required_Access, xLoc) = False) Then Continue For
                    lLocs.Add(xLoc.Loc_ID)
                    Pulled_Locations.Add(xLoc.Loc_ID)
                Next
            End If
        End If

        'place defined variables
        If (lLocs.Count = 0) Then Return
        Dim sC As String = "*zc4"
        'regular string items
        sSearchString = ""
        ' Fields are positional. Every field, even an empty one, ends with sC, so inserting,
        ' removing or reordering a field moves every later field.
        sSearchString &= txtCustomerName.Text.Trim & sC
        sSearchString &= txtAddress.Text.Trim & sC
        If (cmbLocation.Text = "*ALL*") Then
            sSearchString &= "" & sC
        ElseIf (cmbLocation.Text = "Mixed") Then
            sSearchString &= "" & sC
        Else
            ' A specific location is looked up by its full combo text. If none matches, the search
            ' stops with nothing sent.
            Dim xLoc As Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
            If (IsNothing(xLoc)) Then Return
            sSearchString &= xLoc.Loc_Name & sC
        End If
        'accounts
        If (My_Settings.MeMe.JobTitle = Per.mod_Per.Job_Titles.General_Manager) Then
            'ignore accounts
            sSearchString &= cmbAccounts.Text.Trim & sC
        ElseIf (cmbAccounts.Enabled = False) Then
            ' A disabled accounts box sends an empty field, except for a General Manager, whose
            ' account text is sent whether or not the box is enabled.
            sSearchString &= "" & sC
        Else
            sSearchString &= cmbAccounts.Text.Trim & sC
        End If
        sSearchString &= txtAccMem.Text.Trim & sC
        sSearchString &= txtAccPO.Text.Trim & sC
        sSearchString &= txtTechID.Text.Trim & sC
        ' Ultimate Lock takes the place of the selected task in the same field.
        If (UltimateLockToolStripMenuItem.Checked = True) Then
            sSearchString &= "UltLock" & sC
        Else
            sSearchString &= Selected_Task & sC
        End If
        sSearchString &= txtInvoice.Text.Trim & sC
        sSearchString &= txtDispatched_By.Text.Trim & sC
        'convert status
        Select Case cmbStatus.Text.Trim
            ' "*ALL*", "Stnd Calls" and any unlisted text send an empty status field. Each other
            ' choice sends its code, e.g. "Cancel & GOA" sends 48.
            Case "*ALL*"
                sSearchString &= sC
            Case "Complete"
                sSearchString &= 4 & sC
            Case "Cancel"
                sSearchString &= 5 & sC
            Case "GOA/10-22"
                sSearchString &= 6 & sC
            Case "Stnd Calls"
                sSearchString &= sC
            Case "Void"
                sSearchString &= 7 & sC
            Case "Quote"
                sSearchString &= 8 & sC
            Case "Complete & GOA"
                sSearchString &= 46 & sC
            Case "Complete & Cancel & GOA"
                sSearchString &= 47 & sC
            Case "Cancel & GOA"
                sSearchString &= 48 & sC
            Case Else
                sSearchString &= sC
        End Select
        sSearchString &= cmbReferrals.Text.Trim & sC
        sSearchString &= txtCarModel.Text.Trim & sC
        sSearchString &= txtCarMake.Text.Trim & sC
        sSearchString &= txtCarYear.Text.Trim & sC
        sSearchString &= cmbBilling.SelectedValue & sC
        sSearchString &= txtCallType.Text.Trim & sC
        sSearchString &= txtCallID.Text.Trim & sC
        sSearchString &= txtEverything.Text.Trim & sC
        sSearchString &= cmbCenter.Text.Trim & sC
        sSearchString &= txtBusiness.Text.Trim & sC
        sSearchString &= txtAreaCode.Text.Trim & sC
        sSearchString &= txtPrefix.Text.Trim & sC
        sSearchString &= txtPrime.Text.Trim & sC
        ' The over-ETA field is "0" when checked and empty otherwise.
        sSearchString &= (IIf(cbOverETA.Checked, "0", "") & sC)
        ' Val gives 0 for empty or non-numeric age text, so a number is always sent here.
        sSearchString &= Val(txtCallAge.Text) & sC  'Call_Age_Start
        If cbTimeRange.Checked Then
            ' Only the first two characters (the hour) are compared. Equal start and end hours
            ' pass the check.
            If Val(cmbTimeStart.Text.Substring(0, 2)) > Val(cmbTimeEnd.Text.Substring(0, 2)) Then
                MessageBox.Show("Time Range Limit end time must be later then the start time.", FILE_TAG, MessageBoxButtons.OK)
                Return
            End If
            sSearchString &= "DoIt" & sC
            ' The range is widened by one hour each side: start "08:00" and end "17:00" send 7 and
            ' 18 after the "DoIt" flag field.
            sSearchString &= Val((cmbTimeStart.Text.Substring(0, 2) - 1)) & sC 'Time_Range_Start
            sSearchString &= Val((cmbTimeEnd.Text.Substring(0, 2) + 1)) & sC 'Time_Range_End
        Else
            ' With no time range, three empty fields keep the positions of the fields that follow.
            sSearchString &= sC
            sSearchString &= sC
            sSearchString &= sC
        End If
        sSearchString &= (IIf(ReportModeToolStripMenuItem.Checked, "YES", "") & sC) ' Report Mode
        ' The Boolean is appended as its text, "True" or "False".
        sSearchString &= cbConfirmed.Checked & sC 'confirmed
        Dim tSearchInt As Int32
        ' Maps the date basis to a number sent beside the search string. Dispatched Time and any
        ' unknown text both give 1.
        Select Case cmbSearch_Date.Text
            Case "Dispatched Time"
                tSearchInt = 1
            Case "Completed Time"
                tSearchInt = 3
            Case "Pay Period"
                tSearchInt = 4
            Case "GMT Completed Time"
                tSearchInt = 2
            Case Else
                tSearchInt = 1
        End Select

        lblSearch.Text = "Searching..."
        buttSearch.Enabled = False
        Total_Calls = 0
        ' Results from an earlier search are discarded before the request goes out.
        Pulled_Calls.Clear()
        If (cbHoldValues.Checked = False) Then Stored_Calls.Clear()
        If (ReportModeToolStripMenuItem.Checked = True) Then
            ' Report mode sends four strings. The normal request below also sends "0" and
            ' Accounting_Mode, and alone locks the grid for an in-progress search.
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Services.REQ_Call_Search__RPT, 0, WCF_Engine.Sections.Reporting, My_Page_ID, New String() {sSearchString, tSearchInt.ToString, Date_TS.SDT(dtpStart.Value), Date_TS.SDT(dtpEnd.Value)}, lLocs.ToArray, Nothing)
        Else
            gxData.Enabled = False
            buttStop.Visible = True
            lblSearch.Width = 222
            Search_In_Progress = True
            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Services.REQ_Call_Search, 0, WCF_Engine.Sections.Reporting, My_Page_ID, New String() {sSearchString, tSearchInt.ToString, "0", Date_TS.SDT(dtpStart.Value), Date_TS.SDT(dtpEnd.Value), Accounting_Mode}, lLocs.ToArray, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Compares two ListViewItems by the text of one subitem column.
    ''' </summary>
    Private Class SORTER_Subitem
        Implements IComparer

        Private iTarget As Integer
        Private oDir_ As Boolean

        ''' <summary>
        ''' oDir defaults to False, which sorts the column descending.
        ''' </summary>
        Sub New(ByVal iSubItem As Integer, Optional ByVal oDir As Boolean = False)
            iTarget = iSubItem
            oDir_ = oDir
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim iValue As Integer
            ' When oDir_ is True the larger text gives 1, so the sort is ascending. The other
            ' branch reverses the result.
            If oDir_ = True Then
                If CType(x, ListViewItem).SubItems(iTarget).Text > CType(y, ListViewItem).SubItems(iTarget).Text Then
                    iValue = 1
                ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                    iValue = 0
                Else
                    iValue = -1
                End If
            Else
                If CType(x, ListViewItem).SubItems(iTarget).Text < CType(y, ListViewItem).SubItems(iTarget).Text Then
                    iValue = 1
                ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                    iValue = 0
                Else
                    iValue = -1
                End If
            End If
            Return iValue
        End Function
    End Class
End Class
