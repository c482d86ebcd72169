Imports System.IO
Imports System.Reflection
Imports WelroTra.PRIRELOR
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Shows one report in the list view lvOutput. The report type passed to New decides how the
''' '&lt;'-delimited data string is parsed into columns and rows. Some report types add menu items
''' that rebuild the list from state kept in the fields oCalls and BillingA. The print and export
''' handlers use Current_Report to choose a route, and the Billing_Mass rows can be turned into
''' Excel invoices.
''' </summary>
Public Class frm_Reports_Chart
    ''' <summary>
    ''' The member values are explicit and not contiguous. New and the print handler match on the
    ''' members only, so a caller must pass one of these members for anything to be shown.
    ''' </summary>
    Enum tReports
        Billing_New = 1
        Billing_Old = 2
        Tech_Detail = 3
        Drop_Detail = 4
        Tech_Detail2 = 13
        Drop_Detail2 = 14
        Billing_Mass = 11
        Pipe_Report = 100
        Billing_A = 5
        Billing_Call = 6
        CallCenter_Report = 76
        Quote_Report = 60
        Remote_Usage_Report = 66
        Who_Took_Call = 77
    End Enum

    ''' <summary>
    ''' One dispatcher's counts for the Billing_A report. In the BillingA array, index 0 is kept
    ''' free and is reused by Refresh_Billing_A as the total row of a filtered view.
    ''' </summary>
    Private Structure strucBillingA
        Public Name As String
        Public Core_Complete As Integer
        Public Core_Cancel As Integer
        Public LS_Complete As Integer
        Public LS_Cancel As Integer
    End Structure

    ''' <summary>
    ''' The counter sets for one person in Display_Billing_Call. Con, Orl, Tx and La are each filled
    ''' from eight input fields. Totals holds the sums of those four sets and feeds the rightmost
    ''' column.
    ''' </summary>
    Private Structure strucBillingCall
        Public Name As String
        Public Orl As strucBillingCall_T
        Public Con As strucBillingCall_T
        Public Tx As strucBillingCall_T
        Public La As strucBillingCall_T
        Public Totals As strucBillingCall_T
    End Structure

    ''' <summary>
    ''' One set of call counts. Core_Total and LS_Total are never read from input; they are built as
    ''' the sum of the four matching Comp, Can, Unass and Quote counts. Voided and lTotal are filled
    ''' only by CallCenter_Report, and lTotal decides which rows the call-center views show.
    ''' </summary>
    Private Structure strucBillingCall_T
        Public Core_Comp As Integer
        Public Core_Can As Integer
        Public Core_Unass As Integer
        Public Core_Quote As Integer
        Public LS_Comp As Integer
        Public LS_Can As Integer
        Public LS_Unass As Integer
        Public LS_Quote As Integer
        Public Core_Total As Integer
        Public LS_Total As Integer
        Public Voided As Long
        Public lTotal As Long
    End Structure

    ''' <summary>
    ''' Set once in New and read by PrintToolStripMenuItem_Click to pick the print route.
    ''' </summary>
    Private Current_Report As tReports
    ''' <summary>
    ''' The index of this form's entry in form_shell_ID; the Disposed handler clears that entry.
    ''' </summary>
    Private my_ID As Byte
    ''' <summary>
    ''' The default invoice number offered in the print prompts. After printing it moves to the
    ''' number that follows the last one used. For example, entering 500 for a single invoice leaves
    ''' it at 501.
    ''' </summary>
    Private lInvoice As Long = 0
    ''' <summary>
    ''' A grid indexed by [location index, center index]. CallCenter_Report fills it, and the two
    ''' call-center display routines read it. Row 0 and column 0 also receive records whose names
    ''' matched nothing.
    ''' </summary>
    Private oCalls(,) As strucBillingCall_T
    ''' <summary>
    ''' One entry per dispatcher, counted from index 1. It is grown one record at a time in New and
    ''' filtered by Refresh_Billing_A.
    ''' </summary>
    Private BillingA() As strucBillingA

    Private Sub frm_Reports_Chart_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears this form's slot at my_ID so that form_shell_ID no longer refers to a disposed
        ' form.
        form_shell_ID(my_ID) = 0
    End Sub

    ''' <summary>
    ''' All setup happens in the constructor, so Load has nothing to do.
    ''' </summary>
    Private Sub frm_Reports_Chart_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Builds the whole report from sData for the given type. InitializeComponent must run first so
    ''' that lvOutput exists. Setup_General then switches the list to Details view before any
    ''' columns are added. Each branch reads sData field by field with CutIt, in a fixed order that
    ''' must match what the caller sent.
    ''' </summary>
    Public Sub New(ByVal bID As Byte, ByVal iType As tReports, ByVal sData As String)
        ' This call is required by the designer.
        InitializeComponent()

        my_ID = bID
        Setup_General()
        ' Store the type before the branches run, so the print handler can route correctly later.
        Current_Report = iType

        Dim iItem As ListViewItem

        Select Case iType
            Case tReports.Billing_Old
                ' Setting Me.Width and Me.Height raises the Resize handler, which recomputes the
                ' list size from the form size. 302 - 32 = 270 and 285 - 73 = 212 = 180 + 32, so
                ' the explicit list size and the resize rule agree.
                lvOutput.Width = 270
                lvOutput.Height = 180 + 32
                Me.Width = 302
                Me.Height = 285

                With lvOutput.Columns
                    .Add("Type", 100)
                    .Add("Count", 100)
                End With
                ' The first field becomes the window title. The next fields fill the Count column
                ' row by row in the order the rows are added.
                Me.Text = CutIt(sData, "<")


                iItem = New ListViewItem("EDU")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Completes")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Cancel")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Dead")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Quote")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                ' This row gets no subitem and consumes no field. The next field therefore goes to
                ' "Accepted Calls". In total the branch reads eight fields: the title plus seven
                ' counts.
                iItem = New ListViewItem("Black Berry Usage")
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Accepted Calls")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Closes Calls")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

            ' Three fields, taken in order, fill the Charge, Discounted and Free rows.
            Case tReports.Billing_New
                lvOutput.Width = 270
                lvOutput.Height = 180 + 32
                Me.Width = 302
                Me.Height = 285

                With lvOutput.Columns
                    .Add("Type", 100)
                    .Add("Count", 100)
                End With

                iItem = New ListViewItem("Charge")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Discounted")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Free")
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)


            ' Both detail kinds share one layout and differ only in the window title that is
            ' passed in.
            Case tReports.Tech_Detail
                Display_Tech_Detail(sData, "Tech Detail")

            Case tReports.Drop_Detail
                Display_Tech_Detail(sData, "Drop Detail")

            ' The second-form detail reports read one more field per person for the surcharge
            ' column.
            Case tReports.Tech_Detail2
                Display_Tech_Detail2(sData, "Tech Detail")

            Case tReports.Drop_Detail2
                Display_Tech_Detail2(sData, "Drop Detail")

            Case tReports.Billing_Mass
                ' The Rates item opens the rate form. The rates in use here come from the data
                ' string, not from that form.
                Me.MenuStrip1.Items.Add("&Rates", Nothing, AddressOf Billing_RateClick)

                lvOutput.Width = 768
                lvOutput.Height = 627
                Me.Width = 800
                Me.Height = 700

                ' The column positions matter to the print code, which reads subitems 1-4 as
                ' counts, 5 as print status, 6-8 as rates and 9 as the '*'-separated shipping
                ' address. The zero-width last column keeps the address hidden but still readable.
                With lvOutput.Columns
                    .Add("Location", 100)
                    .Add("Charge", 100)
                    .Add("Discounted", 100)
                    .Add("Free", 100)
                    .Add("Self Dispatched", 100)
                    .Add("Print Status", 150)
                    .Add("Charged", 80)
                    .Add("Discounted", 80)
                    .Add("Self Dispatched", 80)
                    .Add("Shipping Address", 0)
                End With
                Dim iT As Integer
                Dim iReal_Loc As Integer
                ' Element 0 is created but never filled; records are stored from index 1 so that
                ' the index counts records.
                Dim iPers() As ListViewItem = New ListViewItem(0) {}
                iT = 0
                ' Each record takes nine fields: the location name, four counts, three rates and
                ' the address. The loop relies on CutIt shortening sData on every call, so a
                ' record with too few fields simply leaves empty subitems at the end.
                Do While sData <> ""
                    iT = iT + 1
                    ReDim Preserve iPers(iT)
                    iPers(iT) = New ListViewItem(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    ' The print-status column starts blank and consumes no field. Print_Billing
                    ' later writes "Printed" into it.
                    iPers(iT).SubItems.Add("")
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))
                    iPers(iT).SubItems.Add(CutIt(sData, "<"))

                Loop

                ' Rows are added in the order of Locs.Location, not the order of the input. A
                ' record whose name matches no location is never shown. If two records share a
                ' name, only the first is added, because the inner loop exits on the first match.
                For iT = 1 To Locs.Location.GetUpperBound(0)
                    For iReal_Loc = 1 To iPers.GetUpperBound(0)
                        If iPers(iReal_Loc).Text = Locs.Location(iT).Loc_Name Then
                            lvOutput.Items.Add(iPers(iReal_Loc))
                            Exit For
                        End If
                    Next iReal_Loc
                Next iT


            Case tReports.Pipe_Report
                With Me.lvOutput.Columns
                    .Add("Header", 100)
                    .Add("Count", 100)
                    .Add("Total (ms)", 150)
                    .Add("Avg (ms)", 100)
                End With
                ' Three fields per row: a label, a count and a total in milliseconds.
                Do While sData <> ""
                    iItem = New ListViewItem(CutIt(sData, "<"))
                    iItem.SubItems.Add(CutIt(sData, "<"))
                    iItem.SubItems.Add(CutIt(sData, "<"))
                    ' The average is the total divided by the count. For example, a count of 4 and
                    ' a total of 10 gives "2.50".
                    iItem.SubItems.Add(Format(Val(iItem.SubItems.Item(2).Text) / Val(iItem.SubItems.Item(1).Text), "####0.00"))

                    lvOutput.Items.Add(iItem)
                Loop
            Case tReports.Billing_A
                Dim iT As Integer, Now_Name As String

                ' The Filter ID item rebuilds the list from BillingA rather than from sData, which
                ' has been consumed by then.
                MenuStrip1.Items.Add("&Filter ID", Nothing, AddressOf Refresh_Billing_A)

                With lvOutput.Columns
                    .Add("Dispatcher", 220)
                    .Add("Core Completed", 100)
                    .Add("Core Cancelled", 100)
                    .Add("LS Completed", 100)
                    .Add("LS Cancelled", 100)
                End With

                ' The column totals are Long, so they can exceed what a single dispatcher's
                ' Integer fields can hold.
                Dim Cont_Count As Integer = 0
                Dim Core_Complete As Long = 0
                Dim Core_Cancel As Long = 0
                Dim LS_Complete As Long = 0
                Dim LS_Cancel As Long = 0

                ' This first field is taken before the loop and then overwritten on the first
                ' pass, so it is skipped and never shown.
                Now_Name = CutIt(sData, "<").ToUpper
                Do While sData <> ""
                    ' Each record is a login name followed by four counts. The login is
                    ' upper-cased, and a matching Personnel_OLD_LIST login replaces it with "Name
                    ' (ID)". Refresh_Billing_A searches this text, so the ID in parentheses is
                    ' what the ID filter finds. An unmatched login stays upper-case.
                    Now_Name = CutIt(sData, "<").ToUpper

                    For iT = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        If Personnel_OLD_LIST(iT).Login_Name.ToUpper = Now_Name.Trim Then
                            Now_Name = Personnel_OLD_LIST(iT).Per_Name & "   (" & Personnel_OLD_LIST(iT).ID & ")"
                            Exit For
                        End If
                    Next iT

                    Cont_Count += 1
                    ' ReDim Preserve grows the array by one for each record and keeps index 0 free
                    ' for the filtered total row.
                    ReDim Preserve BillingA(Cont_Count)
                    With BillingA(Cont_Count)
                        .Name = Now_Name
                        ' Val turns each count field into a number; a non-numeric field becomes 0.
                        ' Each value is stored for later filtering and also added into the running
                        ' column totals.
                        .Core_Complete = Val(CutIt(sData, "<"))
                        Core_Complete += .Core_Complete
                        .Core_Cancel = Val(CutIt(sData, "<"))
                        Core_Cancel += .Core_Cancel
                        .LS_Complete = Val(CutIt(sData, "<"))
                        LS_Complete += .LS_Complete
                        .LS_Cancel = Val(CutIt(sData, "<"))
                        LS_Cancel += .LS_Cancel

                        iItem = New ListViewItem(.Name)
                        iItem.SubItems.Add(.Core_Complete)
                        iItem.SubItems.Add(.Core_Cancel)
                        iItem.SubItems.Add(.LS_Complete)
                        iItem.SubItems.Add(.LS_Cancel)
                        lvOutput.Items.Add(iItem)

                    End With
                Loop
                ' The Total row is added once after every dispatcher row, so it always sits at the
                ' bottom.
                iItem = New ListViewItem("Total")
                iItem.SubItems.Add(Core_Complete)
                iItem.SubItems.Add(Core_Cancel)
                iItem.SubItems.Add(LS_Complete)
                iItem.SubItems.Add(LS_Cancel)

                lvOutput.Items.Add(iItem)
            Case tReports.Billing_Call
                Display_Billing_Call(sData)
            Case tReports.Quote_Report
                ' Ten fields fill five rows of two columns each, Core first and then Locksmith, in
                ' the order the rows are added.
                With lvOutput.Columns
                    .Add("Type", 100)
                    .Add("Core", 100)
                    .Add("Locksmith", 100)
                End With
                iItem = New ListViewItem("ETA")
                iItem.SubItems.Add(CutIt(sData, "<"))
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("No Tech")
                iItem.SubItems.Add(CutIt(sData, "<"))
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("Price")
                iItem.SubItems.Add(CutIt(sData, "<"))
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("No Service")
                iItem.SubItems.Add(CutIt(sData, "<"))
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

                iItem = New ListViewItem("No Coverage")
                iItem.SubItems.Add(CutIt(sData, "<"))
                iItem.SubItems.Add(CutIt(sData, "<"))
                lvOutput.Items.Add(iItem)

            Case tReports.Remote_Usage_Report
                ' Each record is a location name and two counts. The third column is derived from
                ' those counts.
                Dim Loc_Can, Sig_Can As Integer

                With lvOutput.Columns
                    .Add("Location", 100)
                    .Add("Location Closed", 100)
                    .Add("Sig Comm Closed", 100)
                    .Add("Sig Comm Handled", 100)
                End With
                ' Clears the list so that only this report's rows are shown.
                lvOutput.Items.Clear()

                Do While sData <> ""
                    iItem = New ListViewItem(CutIt(sData, "<"))
                    Loc_Can = Val(CutIt(sData, "<"))
                    Sig_Can = Val(CutIt(sData, "<"))
                    iItem.SubItems.Add(Loc_Can)
                    iItem.SubItems.Add(Sig_Can)
                    ' The share is Sig_Can / (Loc_Can + Sig_Can) * 100 and is not rounded. For
                    ' example, 3 and 1 gives 25%, and 1 and 2 gives 33.3333333333333%. When both
                    ' counts are zero it shows 0% instead of dividing.
                    iItem.SubItems.Add(If((Loc_Can + Sig_Can) = 0, 0, Sig_Can / (Loc_Can + Sig_Can) * 100) & "%")
                    lvOutput.Items.Add(iItem)
                Loop

            Case tReports.CallCenter_Report
                ' Both menu items redraw from oCalls, which CallCenter_Report fills once, so
                ' switching views needs no new data.
                MenuStrip1.Items.Add("&Location View", Nothing, AddressOf Refresh_CallCenter_Location)
                MenuStrip1.Items.Add("&Total View", Nothing, AddressOf Refresh_CallCenter_Center)

                CallCenter_Report(sData)
        End Select
    End Sub

    Private Sub Refresh_CallCenter_Location(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rebuilds the per-location breakdown from the stored grid.
        Display_CallCenter_Loc()
    End Sub
    Private Sub Refresh_CallCenter_Center(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rebuilds the one-row-per-location totals view from the stored grid.
        Display_CallCenter_LocB()
    End Sub


    ''' <summary>
    ''' Parses the call-center data into oCalls and then shows the location view. ReDim sizes the
    ''' grid from the current location bound and center count, and clears every cell. Each record is
    ''' a location name, a center name and ten counts, which fill Core_Comp through lTotal in
    ''' declaration order.
    ''' </summary>
    Private Sub CallCenter_Report(ByVal sData As String)
        ReDim oCalls(Locs.Location.GetUpperBound(0), Dispatch_Centers.Main_List.Count - 1)
        Dim sLoc As String
        Dim sCen As String
        Dim iLoc As Integer
        Dim iCen As Integer

        Do While sData <> ""
            sLoc = CutIt(sData, "<")
            ' A match leaves iLoc at the matching index. With no match the For loop ends one past
            ' the bound, and the next line turns that into 0. Rows from 1 upward are displayed, so
            ' such records land in row 0.
            For iLoc = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(iLoc).Loc_Name = sLoc Then Exit For
            Next iLoc
            If iLoc > Locs.Location.GetUpperBound(0) Then iLoc = 0


            sCen = CutIt(sData, "<")
            ' The same lookup for the center. An unknown center name becomes index 0, which is
            ' also the slot of the first center in Main_List.
            For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                If Dispatch_Centers.Main_List(iCen).Center_Name = sCen Then Exit For
            Next iCen
            If iCen > Dispatch_Centers.Main_List.Count - 1 Then iCen = 0

            ' The fields are assigned, not added. A second record for the same location and center
            ' pair therefore replaces the first.
            With oCalls(iLoc, iCen)
                .Core_Comp = Val(CutIt(sData, "<"))
                .Core_Can = Val(CutIt(sData, "<"))
                .Core_Unass = Val(CutIt(sData, "<"))
                .Core_Quote = Val(CutIt(sData, "<"))
                .LS_Comp = Val(CutIt(sData, "<"))
                .LS_Can = Val(CutIt(sData, "<"))
                .LS_Unass = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))
                .Voided = Val(CutIt(sData, "<"))
                .lTotal = Val(CutIt(sData, "<"))
            End With
        Loop


        ' Because the grid was just cleared by ReDim, += on Core_Total and LS_Total yields exactly
        ' the sum of the four counts. Running this pass twice on the same grid would double them.
        ' Row 0 is skipped.
        For iLoc = 1 To Locs.Location.GetUpperBound(0)
            For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                With oCalls(iLoc, iCen)
                    .Core_Total += .Core_Comp + .Core_Can + .Core_Quote + .Core_Unass
                    .LS_Total += .LS_Comp + .LS_Can + .LS_Quote + .LS_Unass
                End With
            Next iCen
        Next iLoc


        ' The location view is the one shown first.
        Display_CallCenter_Loc()
    End Sub

    ''' <summary>
    ''' Shows one row per location, with one column per center. Each cell is Core and LS completed
    ''' plus cancelled plus unassigned; quoted calls are left out. A location is listed only when at
    ''' least one center has a non-zero value in that sum.
    ''' </summary>
    Private Sub Display_CallCenter_LocB()


        ' The note is shown on every switch to this view, before the list is rebuilt.
        MessageBox.Show("Note that these Totals only include Complete, Cancel, and GOA", "Total", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Dim iLoc As Integer, iCen As Integer

        lvOutput.Items.Clear()
        lvOutput.Columns.Clear()

        lvOutput.Columns.Add("Location", 100)
        ' A blank spacer column keeps the center columns in the same positions as in the location
        ' view.
        lvOutput.Columns.Add("", 100)
        For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
            lvOutput.Columns.Add(Dispatch_Centers.Main_List(iCen).Center_Name, 100)
        Next iCen

        Dim iCen_Count(Dispatch_Centers.Main_List.Count - 1) As Long
        Dim iItem As ListViewItem

        For iLoc = 1 To Locs.Location.GetUpperBound(0)
            ' The loop exits at the first center with a non-zero sum. If every center is zero it
            ' ends at Count, which makes the following test false, and the location is skipped.
            For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                With oCalls(iLoc, iCen)
                    If (.Core_Can + .Core_Comp + .LS_Can + .LS_Comp + .LS_Unass + .Core_Unass) > 0 Then Exit For
                End With
            Next iCen
            If iCen <= Dispatch_Centers.Main_List.Count - 1 Then

                iItem = New ListViewItem(Locs.Location(iLoc).Loc_Name)
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    With oCalls(iLoc, iCen)
                        iItem.SubItems.Add(.Core_Can + .Core_Comp + .LS_Can + .LS_Comp + .LS_Unass + .Core_Unass)
                    End With
                Next iCen
                lvOutput.Items.Add(iItem)
            End If
        Next iLoc
    End Sub

    ''' <summary>
    ''' Lays the grid out the other way round: one block of rows per center, one column per
    ''' location, and a Total column. A center is listed when any location has lTotal above zero.
    ''' Location columns are pruned at the end.
    ''' </summary>
    Private Sub Display_CallCenter_Cen()
        Dim iLoc As Integer

        Dim iCen As Integer
        lvOutput.Columns.Clear()

        lvOutput.Columns.Add("Center", 100)
        For iLoc = 1 To Locs.Location.GetUpperBound(0)
            lvOutput.Columns.Add(Locs.Location(iLoc).Loc_Name, 100)
        Next iLoc
        lvOutput.Columns.Add("Total", 100)
        Dim iLoc_Count(Dispatch_Centers.Main_List.Count - 1) As Long
        Dim iCount As Long
        Dim iItem As ListViewItem
        For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
            ' Finds any location where this center's lTotal is positive. Falling through leaves
            ' iLoc one past the bound, and the center is skipped.
            For iLoc = 1 To Locs.Location.GetUpperBound(0)
                With oCalls(iLoc, iCen)
                    If .lTotal > 0 Then Exit For
                End With
            Next iLoc
            If iLoc <= Locs.Location.GetUpperBound(0) Then


                ' The block header repeats the location names under their columns.
                iItem = New ListViewItem(Dispatch_Centers.Main_List(iCen).Center_Name)
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(Locs.Location(iLoc).Loc_Name)
                Next iLoc
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Completed Calls")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Comp)
                    iCount += oCalls(iLoc, iCen).Core_Comp
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Cancelled Calls")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Can)
                    iCount += oCalls(iLoc, iCen).Core_Can
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Unassigned Calls")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Unass)
                    iCount += oCalls(iLoc, iCen).Core_Unass
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Quoted Calls")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Quote)
                    iCount += oCalls(iLoc, iCen).Core_Quote
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("SubTotal Calls")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Total)
                    iCount += oCalls(iLoc, iCen).Core_Total
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)


                iCount = 0
                iItem = New ListViewItem("Completed L/S")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Comp)
                    iCount += oCalls(iLoc, iCen).LS_Comp
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Cancelled L/S")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Can)
                    iCount += oCalls(iLoc, iCen).LS_Can
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Unassigned L/S")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Unass)
                    iCount += oCalls(iLoc, iCen).LS_Unass
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Quoted L/S")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Quote)
                    iCount += oCalls(iLoc, iCen).LS_Quote
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("SubTotal L/S")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Total)
                    iCount += oCalls(iLoc, iCen).LS_Total
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Grand Total")
                For iLoc = 1 To Locs.Location.GetUpperBound(0)
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Total + oCalls(iLoc, iCen).Core_Total)
                    iCount += oCalls(iLoc, iCen).LS_Total
                    iCount += oCalls(iLoc, iCen).Core_Total

                    ' Accumulates into iLoc_Count, which the pruning loop below reads to decide
                    ' which location columns to remove.
                    iLoc_Count(iLoc) += iCount
                Next iLoc
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                lvOutput.Items.Add("")
                lvOutput.Items.Add("")

            End If

        Next iCen


        'Remove the one that have nothing in them
        For iLoc = lvOutput.Columns.Count - 3 To 1 Step -1
            ' Column iLoc corresponds to location iLoc because column 0 holds the center label.
            ' The loop walks backwards so that a removal does not shift the columns that are still
            ' to be checked.
            If iLoc_Count(iLoc) = 0 Then
                lvOutput.Columns.Remove(lvOutput.Columns(iLoc))
            End If
        Next iLoc

    End Sub

    ''' <summary>
    ''' Shows one block per location, with one column per center and a Total column. A location
    ''' appears when any center has lTotal above zero. Each block has a header row, four Core rows
    ''' and their subtotal, four LS rows and their subtotal, a grand total, and two blank rows as a
    ''' separator. Each row's last cell is its sum across centers.
    ''' </summary>
    Private Sub Display_CallCenter_Loc()
        Dim iLoc As Integer

        Dim iCen As Integer
        ' Both the items and the columns are cleared, because the other call-center view uses a
        ' different column set.
        lvOutput.Items.Clear()
        lvOutput.Columns.Clear()

        lvOutput.Columns.Add("Location", 100)
        lvOutput.Columns.Add("", 100)
        For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
            lvOutput.Columns.Add(Dispatch_Centers.Main_List(iCen).Center_Name, 100)
        Next iCen
        lvOutput.Columns.Add("Total", 100)
        Dim iCen_Count(Dispatch_Centers.Main_List.Count - 1) As Long
        Dim iCount As Long
        Dim iItem As ListViewItem
        For iLoc = 1 To Locs.Location.GetUpperBound(0)
            For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                With oCalls(iLoc, iCen)
                    ' The choice uses lTotal, the last input field, not the counts. This view and
                    ' the totals view can therefore list different locations.
                    If .lTotal > 0 Then Exit For
                End With
            Next iCen
            If iCen <= Dispatch_Centers.Main_List.Count - 1 Then


                iItem = New ListViewItem(Locs.Location(iLoc).Loc_Name)
                ' The empty subitem fills the spacer column so that the center names line up under
                ' their headers.
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(Dispatch_Centers.Main_List(iCen).Center_Name)
                Next iCen
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Completed Calls")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Comp)
                    iCount += oCalls(iLoc, iCen).Core_Comp
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Cancelled Calls")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Can)
                    iCount += oCalls(iLoc, iCen).Core_Can
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Unassigned Calls")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Unass)
                    iCount += oCalls(iLoc, iCen).Core_Unass
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Quoted Calls")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Quote)
                    iCount += oCalls(iLoc, iCen).Core_Quote
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("SubTotal Calls")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).Core_Total)
                    iCount += oCalls(iLoc, iCen).Core_Total
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)


                iCount = 0
                iItem = New ListViewItem("Completed L/S")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Comp)
                    iCount += oCalls(iLoc, iCen).LS_Comp
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Cancelled L/S")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Can)
                    iCount += oCalls(iLoc, iCen).LS_Can
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Unassigned L/S")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Unass)
                    iCount += oCalls(iLoc, iCen).LS_Unass
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Quoted L/S")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Quote)
                    iCount += oCalls(iLoc, iCen).LS_Quote
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("SubTotal L/S")
                iItem.SubItems.Add("")
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Total)
                    iCount += oCalls(iLoc, iCen).LS_Total
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                iCount = 0
                iItem = New ListViewItem("Grand Total")
                iItem.SubItems.Add("")
                ' Each cell is that center's Core_Total plus LS_Total, and iCount carries the
                ' running sum for the last column. For example, center subtotals of 3+1 and 2+0
                ' give cells 4 and 2 and a total of 6.
                For iCen = 0 To Dispatch_Centers.Main_List.Count - 1
                    iItem.SubItems.Add(oCalls(iLoc, iCen).LS_Total + oCalls(iLoc, iCen).Core_Total)
                    iCount += oCalls(iLoc, iCen).LS_Total
                    iCount += oCalls(iLoc, iCen).Core_Total

                    iCen_Count(iCen) += iCount
                Next iCen
                iItem.SubItems.Add(iCount)
                lvOutput.Items.Add(iItem)

                lvOutput.Items.Add("")
                lvOutput.Items.Add("")

            End If
        Next iLoc


    End Sub


    ''' <summary>
    ''' Zeroes the Comp, Can, Unass, Quote and the two Total fields in all five sets of the caller's
    ''' structure, which is passed ByRef. Voided and lTotal are not touched. The reset is needed
    ''' because the Total fields are built with +=, so without it one person's totals would carry
    ''' into the next.
    ''' </summary>
    Private Sub Billing_Call_Empty(ByRef t As strucBillingCall)
        t.Con.Core_Comp = 0
        t.Con.Core_Can = 0
        t.Con.Core_Unass = 0
        t.Con.Core_Quote = 0
        t.Con.LS_Comp = 0
        t.Con.LS_Can = 0
        t.Con.LS_Unass = 0
        t.Con.LS_Quote = 0
        t.Con.LS_Total = 0
        t.Con.Core_Total = 0

        t.Orl.Core_Comp = 0
        t.Orl.Core_Can = 0
        t.Orl.Core_Unass = 0
        t.Orl.Core_Quote = 0
        t.Orl.LS_Comp = 0
        t.Orl.LS_Can = 0
        t.Orl.LS_Unass = 0
        t.Orl.LS_Quote = 0
        t.Orl.LS_Total = 0
        t.Orl.Core_Total = 0

        t.Tx.Core_Comp = 0
        t.Tx.Core_Can = 0
        t.Tx.Core_Unass = 0
        t.Tx.Core_Quote = 0
        t.Tx.LS_Comp = 0
        t.Tx.LS_Can = 0
        t.Tx.LS_Unass = 0
        t.Tx.LS_Quote = 0
        t.Tx.LS_Total = 0
        t.Tx.Core_Total = 0

        t.La.Core_Comp = 0
        t.La.Core_Can = 0
        t.La.Core_Unass = 0
        t.La.Core_Quote = 0
        t.La.LS_Comp = 0
        t.La.LS_Can = 0
        t.La.LS_Unass = 0
        t.La.LS_Quote = 0
        t.La.LS_Total = 0
        t.La.Core_Total = 0

        t.Totals.Core_Comp = 0
        t.Totals.Core_Can = 0
        t.Totals.Core_Unass = 0
        t.Totals.Core_Quote = 0
        t.Totals.LS_Comp = 0
        t.Totals.LS_Can = 0
        t.Totals.LS_Unass = 0
        t.Totals.LS_Quote = 0
        t.Totals.LS_Total = 0
        t.Totals.Core_Total = 0
    End Sub

    ''' <summary>
    ''' Lists per-person call counts in four columns and a Total column. Two leading fields hold
    ''' lists of dispatcher names used for warnings. Each following record is a name and 32 counts:
    ''' eight each for Con, Orl, Tx and La, in that order, each set being four Core counts followed
    ''' by four LS counts.
    ''' </summary>
    Private Sub Display_Billing_Call(ByVal sData As String)
        Dim One_Person, Grand_Total As New strucBillingCall
        Dim iPerson As String
        Dim iItem As ListViewItem

        With lvOutput.Columns
            .Add("Location", (180))

            .Add("Cont", (100))
            .Add("Orl", (100))
            .Add("Tx", (100))
            .Add("La", (100))
            .Add("Total", 100)
        End With
        ' Grid lines separate the stacked blocks, since every person uses the same columns.
        lvOutput.GridLines = True

        ' These two fields are cut with CutIt's default delimiter rather than "<". Each one, when
        ' non-empty, adds a paragraph to the warning text.
        iPerson = CutIt(sData)
        Dim sMsg As String = ""
        If iPerson <> "" Then sMsg += "Dispatchers who have taken calls but do not have a house:" & vbCrLf & iPerson & vbCrLf & vbCrLf & vbCrLf
        iPerson = CutIt(sData)
        If iPerson <> "" Then sMsg += "Dispatchers who have taken calls but are no longer in the system:" & vbCrLf & iPerson & vbCrLf & vbCrLf
        ' The warning appears only when at least one of the two lists is non-empty, and it appears
        ' before any rows are built.
        If sMsg <> "" Then MessageBox.Show(sMsg)

        Do While sData <> ""
            ' Both structures are reset for every record. Grand_Total.Totals therefore holds only
            ' this person's sums across the four sets, not a running total over all people.
            Billing_Call_Empty(Grand_Total)
            Billing_Call_Empty(One_Person)

            ' Two blank rows come before each person's block, so blocks stay visually separate.
            lvOutput.Items.Add("")
            lvOutput.Items.Add("")

            One_Person.Name = CutIt(sData, "<")
            With One_Person.Con
                .Core_Comp = Val(CutIt(sData, "<"))
                .Core_Can = Val(CutIt(sData, "<"))
                .Core_Unass = Val(CutIt(sData, "<"))
                .Core_Quote = Val(CutIt(sData, "<"))

                .LS_Comp = Val(CutIt(sData, "<"))
                .LS_Can = Val(CutIt(sData, "<"))
                .LS_Unass = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))

                ' The fields were just zeroed, so += gives the plain sum. For example, counts of
                ' 2, 1, 0 and 3 give a Core_Total of 6.
                .Core_Total += .Core_Comp + .Core_Can + .Core_Unass + .Core_Quote
                .LS_Total += .LS_Comp + .LS_Can + .LS_Unass + .LS_Quote
            End With

            With One_Person.Orl

                .Core_Comp = Val(CutIt(sData, "<"))
                .Core_Can = Val(CutIt(sData, "<"))
                .Core_Unass = Val(CutIt(sData, "<"))
                .Core_Quote = Val(CutIt(sData, "<"))

                .LS_Comp = Val(CutIt(sData, "<"))
                .LS_Can = Val(CutIt(sData, "<"))
                .LS_Unass = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))

                .Core_Total += .Core_Comp + .Core_Can + .Core_Unass + .Core_Quote
                .LS_Total += .LS_Comp + .LS_Can + .LS_Unass + .LS_Quote
            End With
            With One_Person.Tx

                .Core_Comp = Val(CutIt(sData, "<"))
                .Core_Can = Val(CutIt(sData, "<"))
                .Core_Unass = Val(CutIt(sData, "<"))
                .Core_Quote = Val(CutIt(sData, "<"))

                .LS_Comp = Val(CutIt(sData, "<"))
                .LS_Can = Val(CutIt(sData, "<"))
                .LS_Unass = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))

                .Core_Total += .Core_Comp + .Core_Can + .Core_Unass + .Core_Quote
                .LS_Total += .LS_Comp + .LS_Can + .LS_Unass + .LS_Quote
            End With
            With One_Person.La

                .Core_Comp = Val(CutIt(sData, "<"))
                .Core_Can = Val(CutIt(sData, "<"))
                .Core_Unass = Val(CutIt(sData, "<"))
                .Core_Quote = Val(CutIt(sData, "<"))

                .LS_Comp = Val(CutIt(sData, "<"))
                .LS_Can = Val(CutIt(sData, "<"))
                .LS_Unass = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))

                .Core_Total += .Core_Comp + .Core_Can + .Core_Unass + .Core_Quote
                .LS_Total += .LS_Comp + .LS_Can + .LS_Unass + .LS_Quote
            End With


            With Grand_Total.Totals

                ' Adds the four sets field by field. For example, completed Core counts of 2, 3, 0
                ' and 1 put 6 in the Total column of "Completed Calls".
                .Core_Comp += One_Person.Con.Core_Comp + One_Person.Orl.Core_Comp + One_Person.Tx.Core_Comp + One_Person.La.Core_Comp
                .Core_Can += One_Person.Con.Core_Can + One_Person.Orl.Core_Can + One_Person.Tx.Core_Can + One_Person.La.Core_Can
                .Core_Unass += One_Person.Con.Core_Unass + One_Person.Orl.Core_Unass + One_Person.Tx.Core_Unass + One_Person.La.Core_Unass
                .Core_Quote += One_Person.Con.Core_Quote + One_Person.Orl.Core_Quote + One_Person.Tx.Core_Quote + One_Person.La.Core_Quote

                .LS_Comp += One_Person.Con.LS_Comp + One_Person.Orl.LS_Comp + One_Person.Tx.LS_Comp + One_Person.La.LS_Comp
                .LS_Can += One_Person.Con.LS_Can + One_Person.Orl.LS_Can + One_Person.Tx.LS_Can + One_Person.La.LS_Can
                .LS_Unass += One_Person.Con.LS_Unass + One_Person.Orl.LS_Unass + One_Person.Tx.LS_Unass + One_Person.La.LS_Unass
                .LS_Quote += One_Person.Con.LS_Quote + One_Person.Orl.LS_Quote + One_Person.Tx.LS_Quote + One_Person.La.LS_Quote
            End With

            ' The AliceBlue header row repeats the set names, so each block is labelled even when
            ' the column headers are scrolled away.
            iItem = New ListViewItem(One_Person.Name)
            iItem.BackColor = Color.AliceBlue
            iItem.SubItems.Add("Cont")
            iItem.SubItems.Add("Orl")
            iItem.SubItems.Add("Tx")
            iItem.SubItems.Add("La")

            iItem.SubItems.Add("Total")
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Completed Calls")
            iItem.SubItems.Add(One_Person.Con.Core_Comp)
            iItem.SubItems.Add(One_Person.Orl.Core_Comp)
            iItem.SubItems.Add(One_Person.Tx.Core_Comp)
            iItem.SubItems.Add(One_Person.La.Core_Comp)
            iItem.SubItems.Add(Grand_Total.Totals.Core_Comp)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Cancelled Calls")
            iItem.SubItems.Add(One_Person.Con.Core_Can)
            iItem.SubItems.Add(One_Person.Orl.Core_Can)
            iItem.SubItems.Add(One_Person.Tx.Core_Can)
            iItem.SubItems.Add(One_Person.La.Core_Can)
            iItem.SubItems.Add(Grand_Total.Totals.Core_Can)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Unassigned Calls")
            iItem.SubItems.Add(One_Person.Con.Core_Unass)
            iItem.SubItems.Add(One_Person.Orl.Core_Unass)
            iItem.SubItems.Add(One_Person.Tx.Core_Unass)
            iItem.SubItems.Add(One_Person.La.Core_Unass)
            iItem.SubItems.Add(Grand_Total.Totals.Core_Unass)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Quoted Calls")
            iItem.SubItems.Add(One_Person.Con.Core_Quote)
            iItem.SubItems.Add(One_Person.Orl.Core_Quote)
            iItem.SubItems.Add(One_Person.Tx.Core_Quote)
            iItem.SubItems.Add(One_Person.La.Core_Quote)
            iItem.SubItems.Add(Grand_Total.Totals.Core_Quote)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("SubTotal Calls")
            iItem.BackColor = Color.Honeydew
            iItem.SubItems.Add(One_Person.Con.Core_Total)
            iItem.SubItems.Add(One_Person.Orl.Core_Total)
            iItem.SubItems.Add(One_Person.Tx.Core_Total)
            iItem.SubItems.Add(One_Person.La.Core_Total)
            ' The last cell is recomputed from the four Core counts in Totals, because
            ' Totals.Core_Total itself is never set here.
            iItem.SubItems.Add(Grand_Total.Totals.Core_Unass + Grand_Total.Totals.Core_Can + Grand_Total.Totals.Core_Comp + Grand_Total.Totals.Core_Quote)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Completed L/S")
            iItem.SubItems.Add(One_Person.Con.LS_Comp)
            iItem.SubItems.Add(One_Person.Orl.LS_Comp)
            iItem.SubItems.Add(One_Person.Tx.LS_Comp)
            iItem.SubItems.Add(One_Person.La.LS_Comp)
            iItem.SubItems.Add(Grand_Total.Totals.LS_Comp)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Cancelled L/S")
            iItem.SubItems.Add(One_Person.Con.LS_Can)
            iItem.SubItems.Add(One_Person.Orl.LS_Can)
            iItem.SubItems.Add(One_Person.Tx.LS_Can)
            iItem.SubItems.Add(One_Person.La.LS_Can)
            iItem.SubItems.Add(Grand_Total.Totals.LS_Can)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Unassigned L/S")
            iItem.SubItems.Add(One_Person.Con.LS_Unass)
            iItem.SubItems.Add(One_Person.Orl.LS_Unass)
            iItem.SubItems.Add(One_Person.Tx.LS_Unass)
            iItem.SubItems.Add(One_Person.La.LS_Unass)
            iItem.SubItems.Add(Grand_Total.Totals.LS_Unass)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("Quoted L/S")
            iItem.SubItems.Add(One_Person.Con.LS_Quote)
            iItem.SubItems.Add(One_Person.Orl.LS_Quote)
            iItem.SubItems.Add(One_Person.Tx.LS_Quote)
            iItem.SubItems.Add(One_Person.La.LS_Quote)
            iItem.SubItems.Add(Grand_Total.Totals.LS_Quote)
            lvOutput.Items.Add(iItem)

            iItem = New ListViewItem("SubTotal L/S")
            iItem.BackColor = Color.Honeydew
            iItem.SubItems.Add(One_Person.Con.LS_Total)
            iItem.SubItems.Add(One_Person.Orl.LS_Total)
            iItem.SubItems.Add(One_Person.Tx.LS_Total)
            iItem.SubItems.Add(One_Person.La.LS_Total)
            ' The same recomputation for LS, for the same reason.
            iItem.SubItems.Add(Grand_Total.Totals.LS_Unass + Grand_Total.Totals.LS_Can + Grand_Total.Totals.LS_Comp + Grand_Total.Totals.LS_Quote)
            lvOutput.Items.Add(iItem)

            ' Each cell adds Core and LS totals for one set. The last cell adds all eight counts
            ' in Totals.
            iItem = New ListViewItem("Grand Total")
            iItem.BackColor = Color.PaleGreen
            iItem.SubItems.Add(One_Person.Con.LS_Total + One_Person.Con.Core_Total)
            iItem.SubItems.Add(One_Person.Orl.LS_Total + One_Person.Orl.Core_Total)
            iItem.SubItems.Add(One_Person.Tx.LS_Total + One_Person.Tx.Core_Total)
            iItem.SubItems.Add(One_Person.La.LS_Total + One_Person.La.Core_Total)
            iItem.SubItems.Add(Grand_Total.Totals.LS_Unass + Grand_Total.Totals.LS_Can + Grand_Total.Totals.LS_Comp + Grand_Total.Totals.LS_Quote + _
                               Grand_Total.Totals.Core_Unass + Grand_Total.Totals.Core_Can + Grand_Total.Totals.Core_Comp + Grand_Total.Totals.Core_Quote)
            lvOutput.Items.Add(iItem)

        Loop
    End Sub

    ''' <summary>
    ''' Rebuilds the Billing_A list so it shows only the dispatchers whose display text contains the
    ''' entered ID, ignoring case, plus a total row for just those dispatchers. BillingA(0) is reset
    ''' on each call and used as the accumulator for that total row.
    ''' </summary>
    Private Sub Refresh_Billing_A(ByVal sender As Object, ByVal e As System.EventArgs)
        lvOutput.Items.Clear()
        Dim Cont_Count As Integer
        Dim ID As String
        Dim iItem As ListViewItem

        ' An empty answer, which is also what a cancelled InputBox returns, matches every row,
        ' because String.IndexOf of an empty string returns 0.
        ID = InputBox("Enter ID", "Filter").ToUpper.Trim
        With BillingA(0)
            .Name = "Total"
            .Core_Complete = 0
            .Core_Cancel = 0
            .LS_Complete = 0
            .LS_Cancel = 0
            For Cont_Count = 1 To BillingA.GetUpperBound(0)
                ' The match is a substring test on the text built in New. For example, "12"
                ' matches both "(12)" and "(123)".
                If BillingA(Cont_Count).Name.ToUpper.IndexOf(ID) > -1 Then
                    With BillingA(Cont_Count)
                        iItem = New ListViewItem(.Name)
                        iItem.SubItems.Add(.Core_Complete)
                        iItem.SubItems.Add(.Core_Cancel)
                        iItem.SubItems.Add(.LS_Complete)
                        iItem.SubItems.Add(.LS_Cancel)
                        lvOutput.Items.Add(iItem)

                        BillingA(0).Core_Complete += BillingA(Cont_Count).Core_Complete
                        BillingA(0).Core_Cancel += BillingA(Cont_Count).Core_Cancel
                        BillingA(0).LS_Complete += BillingA(Cont_Count).LS_Complete
                        BillingA(0).LS_Cancel += BillingA(Cont_Count).LS_Cancel
                    End With
                End If
            Next Cont_Count

            ' The Total row is added after the matching rows and covers only those rows.
            With BillingA(0)
                iItem = New ListViewItem(.Name)
                iItem.SubItems.Add(.Core_Complete)
                iItem.SubItems.Add(.Core_Cancel)
                iItem.SubItems.Add(.LS_Complete)
                iItem.SubItems.Add(.LS_Cancel)
                lvOutput.Items.Add(iItem)
            End With
        End With
    End Sub

    Private Sub Billing_RateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the Billing form through the shared form loader.
        FormArray_Load(Forms.Billing)
    End Sub

    ''' <summary>
    ''' Fills the detail report. The first field is the number of people N, and N records follow.
    ''' Each record is a person ID and thirteen values read in this order: account, Ca, cash, check,
    ''' Co, GOA, pay, labor, credit, O, parts, tax, deposited. This order differs from the column
    ''' order, so both must change together.
    ''' </summary>
    Private Sub Display_Tech_Detail(ByVal Data As String, ByVal sTitle As String)
        Dim iNumP As Integer
        Dim iI As Integer, iT As Integer
        Dim sPn As String
        Dim iItem As ListViewItem

        Dim dAccount As Double
        Dim iCa As Integer
        Dim dCash, dCheck As Double
        Dim iCo, iGOA As Integer
        Dim dPay, dLabor, dCredit As Double
        Dim iO As Integer
        Dim dParts, dTax, dDeposited As Double

        Dim dToAccount As Double = 0
        Dim iToCa As Integer = 0
        Dim dToCash As Double = 0
        Dim dToCheck As Double = 0
        Dim iToCo As Integer = 0
        Dim iToGOA As Integer = 0
        Dim dToPay As Double = 0
        Dim dToLabor As Double = 0
        Dim dToCredit As Double = 0
        Dim iToO As Integer = 0
        Dim dToParts As Double = 0
        Dim dToTax As Double = 0
        Dim dToDeposited As Double = 0

        lvOutput.GridLines = True
        lvOutput.FullRowSelect = True

        ' As in the billing branches, the Resize handler keeps these sizes consistent: 1000 - 32 =
        ' 968 and 400 - 73 = 327 = 295 + 32.
        lvOutput.Width = 968
        lvOutput.Height = 295 + 32
        Me.Width = 1000
        Me.Height = 400

        Me.Text = sTitle

        With lvOutput.Columns
            .Add("Name", 115)
            .Add("Cash & Check", 70)
            .Add("Cash", 70)
            .Add("Check", 70)
            .Add("Credit", 70)
            .Add("Account", 70)
            .Add("Collected", 70)

            .Add("Parts", 70)
            .Add("Labor", 70)
            .Add("Tax", 60)
            .Add("Pay", 70)

            .Add("Co", 40, HorizontalAlignment.Center)
            .Add("Ca", 40, HorizontalAlignment.Center)
            .Add("GOA", 40, HorizontalAlignment.Center)
            .Add("O", 40, HorizontalAlignment.Center)
            .Add("Total", 60, HorizontalAlignment.Center)
        End With

        ' The loop runs N times whatever is left in Data. With N = 0 only the blank row and the
        ' grand total are shown.
        iNumP = Val(CutIt(Data, "<"))
        For iI = 1 To iNumP

            sPn = CutIt(Data, "<")
            ' An ID that matches a Personnel_OLD_LIST entry, ignoring case, is shown as that
            ' person's name. An unmatched ID is shown as it was received.
            For iT = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(iT).ID.ToUpper = sPn.ToUpper Then
                    sPn = Personnel_OLD_LIST(iT).Per_Name
                    Exit For
                End If
            Next iT

            dAccount = Val(CutIt(Data, "<"))
            iCa = Val(CutIt(Data, "<"))
            dCash = Val(CutIt(Data, "<"))
            dCheck = Val(CutIt(Data, "<"))
            iCo = Val(CutIt(Data, "<"))
            iGOA = Val(CutIt(Data, "<"))
            dPay = Val(CutIt(Data, "<"))
            dLabor = Val(CutIt(Data, "<"))
            dCredit = Val(CutIt(Data, "<"))
            iO = Val(CutIt(Data, "<"))
            dParts = Val(CutIt(Data, "<"))
            dTax = Val(CutIt(Data, "<"))
            dDeposited = Val(CutIt(Data, "<"))

            dToAccount += dAccount
            iToCa += iCa
            dToCash += dCash
            dToCheck += dCheck
            iToCo += iCo
            iToGOA += iGOA
            dToPay += dPay
            dToLabor += dLabor
            dToCredit += dCredit
            iToO += iO
            dToParts += dParts
            dToTax += dTax
            dToDeposited += dDeposited

            iItem = New ListViewItem(sPn)
            ' "Cash & Check" is cash plus check, and "Collected" also adds credit and account. For
            ' example, cash 10, check 5, credit 20 and account 0 give 15 and 35, formatted as
            ' currency in the current culture.
            iItem.SubItems.Add(String.Format("{0:c}", (dCash + dCheck)))
            iItem.SubItems.Add(String.Format("{0:c}", dCash))
            iItem.SubItems.Add(String.Format("{0:c}", dCheck))
            iItem.SubItems.Add(String.Format("{0:c}", dCredit))
            iItem.SubItems.Add(String.Format("{0:c}", dAccount))
            iItem.SubItems.Add(String.Format("{0:c}", dAccount + dCredit + dCheck + dCash))

            iItem.SubItems.Add(String.Format("{0:c}", dParts))
            iItem.SubItems.Add(String.Format("{0:c}", dLabor))
            iItem.SubItems.Add(String.Format("{0:c}", dTax))

            iItem.SubItems.Add(String.Format("{0:c}", dPay))
            iItem.SubItems.Add(CStr(iCo))
            iItem.SubItems.Add(CStr(iCa))
            iItem.SubItems.Add(CStr(iGOA))
            iItem.SubItems.Add(CStr(iO))
            ' The Total column is the sum of the four counts O, Co, Ca and GOA.
            iItem.SubItems.Add(CStr(iO + iCo + iCa + iGOA))
            lvOutput.Items.Add(iItem)

            ' A Deposited row appears only for a positive deposit. It turns MistyRose when the
            ' deposit is below cash plus check and Honeydew when above, and stays plain when
            ' equal. For example, cash 10, check 5 and deposit 12 is shown MistyRose.
            If dDeposited > 0 Then
                iItem = New ListViewItem("Deposited")
                iItem.SubItems.Add(String.Format("{0:c}", dDeposited))
                If dDeposited < dCash + dCheck Then
                    iItem.BackColor = Color.MistyRose
                ElseIf dDeposited > dCash + dCheck Then
                    iItem.BackColor = Color.Honeydew
                End If
                lvOutput.Items.Add(iItem)
                lvOutput.Items.Add("")
            End If

        Next iI
        lvOutput.Items.Add("")

        ' The grand total row uses the same formulas as each person's row, applied to the running
        ' sums.
        iItem = New ListViewItem("Grand Total")
        iItem.SubItems.Add(String.Format("{0:c}", (dToCash + dToCheck)))
        iItem.SubItems.Add(String.Format("{0:c}", dToCash))
        iItem.SubItems.Add(String.Format("{0:c}", dToCheck))
        iItem.SubItems.Add(String.Format("{0:c}", dToCredit))
        iItem.SubItems.Add(String.Format("{0:c}", dToAccount))
        iItem.SubItems.Add(String.Format("{0:c}", dToAccount + dToCredit + dToCheck + dToCash))

        iItem.SubItems.Add(String.Format("{0:c}", dToParts))
        iItem.SubItems.Add(String.Format("{0:c}", dToLabor))
        iItem.SubItems.Add(String.Format("{0:c}", dToTax))
        iItem.SubItems.Add(String.Format("{0:c}", dToPay))

        iItem.SubItems.Add(CStr(iToCo))
        iItem.SubItems.Add(CStr(iToCa))
        iItem.SubItems.Add(CStr(iToGOA))
        iItem.SubItems.Add(CStr(iToO))
        iItem.SubItems.Add(CStr(iToO + iToCo + iToCa + iToGOA))
        lvOutput.Items.Add(iItem)
    End Sub

    ''' <summary>
    ''' Works like Display_Tech_Detail, but each record has one more field, a surcharge read between
    ''' tax and deposited. The surcharge is parsed with sDecimal as a Decimal and shown through
    ''' Empty_Or_Money in an extra SurCharge column after Tax. That extra column moves Pay and the
    ''' counts one position to the right.
    ''' </summary>
    Private Sub Display_Tech_Detail2(ByVal Data As String, ByVal sTitle As String)
        Dim iNumP As Integer
        Dim iI As Integer, iT As Integer
        Dim sPn As String
        Dim iItem As ListViewItem

        Dim dAccount As Double
        Dim iCa As Integer
        Dim dCash, dCheck As Double
        Dim iCo, iGOA As Integer
        Dim dPay, dLabor, dCredit As Double
        Dim iO As Integer
        Dim dParts, dTax As Double
        Dim dSurcharge As Decimal = 0
        Dim dDeposited As Double

        Dim dToAccount As Double = 0
        Dim iToCa As Integer = 0
        Dim dToCash As Double = 0
        Dim dToCheck As Double = 0
        Dim iToCo As Integer = 0
        Dim iToGOA As Integer = 0
        Dim dToPay As Double = 0
        Dim dToLabor As Double = 0
        Dim dToCredit As Double = 0
        Dim iToO As Integer = 0
        Dim dToParts As Double = 0
        Dim dToTax As Double = 0
        Dim dToSurcharge As Decimal = 0
        Dim dToDeposited As Double = 0


        lvOutput.GridLines = True
        lvOutput.FullRowSelect = True

        lvOutput.Width = 968
        lvOutput.Height = 295 + 32
        Me.Width = 1000
        Me.Height = 400

        Me.Text = sTitle

        With lvOutput.Columns
            .Add("Name", 115)
            .Add("Cash & Check", 70)
            .Add("Cash", 70)
            .Add("Check", 70)
            .Add("Credit", 70)
            .Add("Account", 70)
            .Add("Collected", 70)

            .Add("Parts", 70)
            .Add("Labor", 70)
            .Add("Tax", 60)
            .Add("SurCharge", 60)

            .Add("Pay", 70)

            .Add("Co", 40, HorizontalAlignment.Center)
            .Add("Ca", 40, HorizontalAlignment.Center)
            .Add("GOA", 40, HorizontalAlignment.Center)
            .Add("O", 40, HorizontalAlignment.Center)
            .Add("Total", 60, HorizontalAlignment.Center)
        End With

        iNumP = Val(CutIt(Data, "<"))
        For iI = 1 To iNumP

            sPn = CutIt(Data, "<")
            For iT = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(iT).ID.ToUpper = sPn.ToUpper Then
                    sPn = Personnel_OLD_LIST(iT).Per_Name
                    Exit For
                End If
            Next iT

            dAccount = Val(CutIt(Data, "<"))
            iCa = Val(CutIt(Data, "<"))
            dCash = Val(CutIt(Data, "<"))
            dCheck = Val(CutIt(Data, "<"))
            iCo = Val(CutIt(Data, "<"))
            iGOA = Val(CutIt(Data, "<"))
            dPay = Val(CutIt(Data, "<"))
            dLabor = Val(CutIt(Data, "<"))
            dCredit = Val(CutIt(Data, "<"))
            iO = Val(CutIt(Data, "<"))
            dParts = Val(CutIt(Data, "<"))
            dTax = Val(CutIt(Data, "<"))
            ' The surcharge is parsed as a Decimal with sDecimal, where every other value goes
            ' through Val.
            dSurcharge = sDecimal(CutIt(Data, "<"))
            dDeposited = Val(CutIt(Data, "<"))

            dToAccount += dAccount
            iToCa += iCa
            dToCash += dCash
            dToCheck += dCheck
            iToCo += iCo
            iToGOA += iGOA
            dToPay += dPay
            dToLabor += dLabor
            dToCredit += dCredit
            iToO += iO
            dToParts += dParts
            dToTax += dTax
            dToDeposited += dDeposited
            dToSurcharge += dSurcharge

            iItem = New ListViewItem(sPn)
            iItem.SubItems.Add(String.Format("{0:c}", (dCash + dCheck)))
            iItem.SubItems.Add(String.Format("{0:c}", dCash))
            iItem.SubItems.Add(String.Format("{0:c}", dCheck))
            iItem.SubItems.Add(String.Format("{0:c}", dCredit))
            iItem.SubItems.Add(String.Format("{0:c}", dAccount))
            iItem.SubItems.Add(String.Format("{0:c}", dAccount + dCredit + dCheck + dCash))

            iItem.SubItems.Add(String.Format("{0:c}", dParts))
            iItem.SubItems.Add(String.Format("{0:c}", dLabor))
            iItem.SubItems.Add(String.Format("{0:c}", dTax))

            ' The surcharge cell is filled by Empty_Or_Money rather than by the currency format
            ' used for the other amounts.
            iItem.SubItems.Add(PRIRELOR.Currency.Empty_Or_Money(dSurcharge))
            iItem.SubItems.Add(String.Format("{0:c}", dPay))
            iItem.SubItems.Add(CStr(iCo))
            iItem.SubItems.Add(CStr(iCa))
            iItem.SubItems.Add(CStr(iGOA))
            iItem.SubItems.Add(CStr(iO))
            iItem.SubItems.Add(CStr(iO + iCo + iCa + iGOA))
            lvOutput.Items.Add(iItem)

            If dDeposited > 0 Then
                iItem = New ListViewItem("Deposited")
                iItem.SubItems.Add(String.Format("{0:c}", dDeposited))
                If dDeposited < dCash + dCheck Then
                    iItem.BackColor = Color.MistyRose
                ElseIf dDeposited > dCash + dCheck Then
                    iItem.BackColor = Color.Honeydew
                End If
                lvOutput.Items.Add(iItem)
                lvOutput.Items.Add("")
            End If

        Next iI
        lvOutput.Items.Add("")


        iItem = New ListViewItem("Grand Total")
        iItem.SubItems.Add(String.Format("{0:c}", (dToCash + dToCheck)))
        iItem.SubItems.Add(String.Format("{0:c}", dToCash))
        iItem.SubItems.Add(String.Format("{0:c}", dToCheck))
        iItem.SubItems.Add(String.Format("{0:c}", dToCredit))
        iItem.SubItems.Add(String.Format("{0:c}", dToAccount))
        iItem.SubItems.Add(String.Format("{0:c}", dToAccount + dToCredit + dToCheck + dToCash))

        iItem.SubItems.Add(String.Format("{0:c}", dToParts))
        iItem.SubItems.Add(String.Format("{0:c}", dToLabor))
        iItem.SubItems.Add(String.Format("{0:c}", dToTax))

        ' The grand-total surcharge uses the same formatter as the per-person cells.
        iItem.SubItems.Add(PRIRELOR.Currency.Empty_Or_Money(dToSurcharge))
        iItem.SubItems.Add(String.Format("{0:c}", dToPay))
        iItem.SubItems.Add(CStr(iToCo))
        iItem.SubItems.Add(CStr(iToCa))
        iItem.SubItems.Add(CStr(iToGOA))
        iItem.SubItems.Add(CStr(iToO))
        iItem.SubItems.Add(CStr(iToO + iToCo + iToCa + iToGOA))
        lvOutput.Items.Add(iItem)

    End Sub

    ''' <summary>
    ''' Details view is needed for the columns that New adds to appear. Full-row selection lets the
    ''' Billing_Mass print code act on whole selected rows.
    ''' </summary>
    Public Sub Setup_General()
        With lvOutput
            .FullRowSelect = True

            .View = View.Details
        End With
    End Sub

    ''' <summary>
    ''' Routes printing by report type. Billing_Mass goes to invoice printing, and only when rows
    ''' are selected. Tech_Detail prints the list with the "Tech Detail" title. Every other type,
    ''' including Tech_Detail2 and Drop_Detail, prints with the "Billing" title.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim Print_LV As New cls_Print_Listview


        Select Case Current_Report
            Case tReports.Billing_Mass
                If lvOutput.SelectedItems.Count = 0 Then Exit Sub
                ' The Yes/No answer becomes the Boolean that chooses one combined invoice or one
                ' invoice per selected row.
                Print_Billing(IIf(MessageBox.Show("Print all of the selected on a single invoice?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes, True, False))
            Case tReports.Tech_Detail
                Print_LV.Print_ListView(lvOutput, "Tech Detail", "", True, 0, 0, False, -1)
            Case Else
                Print_LV.Print_ListView(lvOutput, "Billing", "", False, 0, 0, False, -1)
        End Select
    End Sub

    Private Sub ExportToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToExcelToolStripMenuItem.Click
        ' Exports whatever the list currently shows, so a filtered or switched view is exported as
        ' it is on screen.
        PRIRELOR.Export_PHASEOUT.v2(lvOutput, "Report", "", "")
    End Sub

    ''' <summary>
    ''' Makes sure the Excel interop library and the invoice template are in the install folder,
    ''' offering to download each one if it is missing; declining either prompt stops the print. It
    ''' then runs the chosen invoice routine. When that routine returns, every selected row's
    ''' print-status column is set to "Printed".
    ''' </summary>
    Private Sub Print_Billing(ByVal bSingle_Invoice As Boolean)
        Dim i As Integer

        If Not File.Exists(PRIRELOR.Paths.Install & "Interop.Excel.dll") Then
            If MessageBox.Show("Required system file could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            My.Computer.Network.DownloadFile(Path_Web & "Interop.Excel.dll", PRIRELOR.Paths.Install & "Interop.Excel.dll")
        End If

        If Not File.Exists(PRIRELOR.Paths.Install & "binvoice.xml") Then
            If MessageBox.Show("The templete could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Download_File(Path_Web & "docs/binvoice.xml", PRIRELOR.Paths.Install & "binvoice.xml", False, False)
        End If

        If bSingle_Invoice = True Then
            Print_Billing_NewInvoice()
        Else
            Print_Billing_NewInvoices()
        End If

        ' Subitem 5 is the print-status column that New left blank.
        For i = 0 To lvOutput.SelectedItems.Count - 1
            lvOutput.SelectedItems(i).SubItems(5).Text = "Printed"
        Next i

    End Sub


    ''' <summary>
    ''' Puts every selected row on one invoice, spread over sheets of six locations each. The rates
    ''' and the billing address come from the first selected row only. Each location uses four lines
    ''' and a gap, which fills rows 16 to 45 per sheet. Pages after the first get a SUM formula
    ''' covering the same range on every sheet so far.
    ''' </summary>
    Private Sub Print_Billing_NewInvoice()

        Dim iDBlock As Integer
        Dim aCharge As Double
        Dim i As Integer, j As Integer
        Dim iLine As Integer
        Dim dTotal As Double = 0
        Dim lTotal_Calls As Double = 0
        Dim iPrint As Byte
        Dim Invoice_Start As Integer
        Dim dCharged, dDiscounted, dFree As Double
        Dim mPercent() As String = New String(4) {}

        ' Val of the answer is the invoice number, so a cancelled prompt gives 0. The next default
        ' is set to one higher.
        Invoice_Start = Val(InputBox("Enter Invoice Number", "Print", lInvoice))
        lInvoice = Invoice_Start + 1

        Dim iCreditA As Double


        ' A credit is asked for only when the user answers Yes; otherwise it stays 0. The credit
        ' lowers the amount used for the blended rate and is printed as its own line when
        ' positive.
        If MessageBox.Show("Do you want to apply a credit to this invoice?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            iCreditA = Val(InputBox("Enter the amount of credit you want to apply.", "Change", 0))
        End If

        ' Subitems 6, 7 and 8 are the three rates from the hidden columns. dFree holds the
        ' column-8 rate, and it prices the self-dispatched count.
        dCharged = Val(lvOutput.SelectedItems(0).SubItems.Item(6).Text)
        dDiscounted = Val(lvOutput.SelectedItems(0).SubItems.Item(7).Text)
        dFree = Val(lvOutput.SelectedItems(0).SubItems.Item(8).Text)
        mPercent(0) = lvOutput.SelectedItems(0).SubItems.Item(9).Text
        ' The hidden address is split on '*' into four lines, which go to A8 through A11.
        mPercent(1) = CutIt(mPercent(0), "*")
        mPercent(2) = CutIt(mPercent(0), "*")
        mPercent(3) = CutIt(mPercent(0), "*")
        mPercent(4) = CutIt(mPercent(0), "*")

        ' A second check downloads the template without asking. If the file is still missing, the
        ' routine stops before Excel is started.
        If Not File.Exists(PRIRELOR.Paths.Install & "binvoice.xml") Then
            My.Computer.Network.DownloadFile(Path_Web & "docs/binvoice.xml", PRIRELOR.Paths.Install & "binvoice.xml")
        End If

        If Not File.Exists(Paths.Install & "binvoice.xml") Then
            MsgBox("file not found")
            Exit Sub
        End If

        Dim xl As New Excel.Application
        ' The workbook is opened with Excel visible and then hidden while the cells are filled. It
        ' becomes visible again at the end.
        xl.Visible = True
        Dim xlWB As Excel.Workbook = xl.Workbooks.Open(Paths.Install & "binvoice.xml")
        xl.Visible = False

        j = 0
        Dim xlWS_Home As Excel.Worksheet

        ' One copy of sheet 1 is made for every sixth selected row. For example, 6 or 7 rows give
        ' 2 sheets and 12 rows give 3, which matches the page changes made below.
        For i = 1 To lvOutput.SelectedItems.Count
            If i Mod 6 = 0 Then
                j = j + 1
                xlWS_Home = xlWB.Sheets(1)
                xlWS_Home.Copy(Missing.Value, xlWB.Sheets(j))
            End If
        Next i

        xlWS_Home = xlWB.Worksheets(1)

        ' Arrays are sized to Count + 1 and filled from index 1, so the index matches the line
        ' position.
        Dim sDesc(lvOutput.SelectedItems.Count) As String
        Dim iChar(lvOutput.SelectedItems.Count) As Integer
        Dim iDis(lvOutput.SelectedItems.Count) As Integer
        Dim iFre(lvOutput.SelectedItems.Count) As Integer
        Dim iDis_S(lvOutput.SelectedItems.Count) As Integer

        Dim iItem As ListViewItem

        i = 1
        For Each iItem In lvOutput.SelectedItems
            sDesc(i) = iItem.SubItems(0).Text
            iChar(i) = Val(iItem.SubItems(1).Text)
            iDis(i) = Val(iItem.SubItems(2).Text)
            iFre(i) = Val(iItem.SubItems(3).Text)
            iDis_S(i) = Val(iItem.SubItems(4).Text)

            ' Adds up the billed amount and the call count. For example, 10 charged at 2.00, 5
            ' discounted at 1.00 and 5 self-dispatched at 1.00 give 30.00 over 20 calls. Free
            ' calls add to the count but not to the amount.
            lTotal_Calls = lTotal_Calls + iChar(i) * dCharged + iDis(i) * dDiscounted + iDis_S(i) * dFree
            iLine = iLine + (iChar(i) + iDis(i) + iFre(i) + iDis_S(i))

            i = i + 1
        Next

        lTotal_Calls = lTotal_Calls - iCreditA

        xlWS_Home.Range("A8").Value = mPercent(1)
        xlWS_Home.Range("A9").Value = mPercent(2)
        xlWS_Home.Range("A10").Value = mPercent(3)
        xlWS_Home.Range("A11").Value = mPercent(4)
        xlWS_Home.Range("I50").Value = "page 1"
        xlWS_Home.Range("F3").Value = Now.Date
        xlWS_Home.Range("H3").Value = Invoice_Start
        ' E14 gets the name of the previous month. AddMonths handles the step back across a year
        ' boundary.
        xlWS_Home.Range("E14").Value = MonthName(Now.Date.AddMonths(-1).Month)

        j = 0
        iPrint = 1
        iDBlock = 15
        ' The formula is left open so that later pages can append their own ranges before the
        ' closing parenthesis is added.
        Dim sTotal As String = "SUM('Invoice'!I16:I45"
        For i = 1 To sDesc.GetUpperBound(0)
            j = j + 1
            ' A seventh location starts a new page. The outgoing sheet gets the "continues" note,
            ' the new sheet gets the header fields, and its I46 sums I16:I45 on every sheet so
            ' far. For example, page 3's sum covers 'Invoice', 'Invoice (2)' and 'Invoice (3)',
            ' the names Excel gives to copies of a sheet named Invoice.
            If j = 7 Then
                j = 1
                iPrint = iPrint + 1
                xlWS_Home.Range("A46").Value = "Continues to Page " & iPrint
                xlWS_Home.Range("H46").Value = "Sub"
                xlWS_Home = xlWB.Sheets(iPrint)
                xlWS_Home.Range("A8").Value = mPercent(1)
                xlWS_Home.Range("A9").Value = mPercent(2)
                xlWS_Home.Range("A10").Value = mPercent(3)
                xlWS_Home.Range("A11").Value = mPercent(4)
                xlWS_Home.Range("I50").Value = "page 1"
                xlWS_Home.Range("F3").Value = Now.Date
                xlWS_Home.Range("H3").Value = Invoice_Start
                xlWS_Home.Range("E14").Value = MonthName(Now.Date.AddMonths(-1).Month)
                xlWS_Home.Range("I50").Value = "page " & iPrint

                sTotal = sTotal & ",'Invoice (" & iPrint & ")'!I16:I45"
                xlWS_Home.Range("I46").Value = "=" & sTotal & ")"
                iDBlock = 15
            End If
            ' Each location uses rows iDBlock+1 to iDBlock+4 and then skips one row. Starting from
            ' 15, that gives 16-19, 21-24 and so on, up to 41-44 for the sixth location.
            iDBlock = iDBlock + 1
            xlWS_Home.Range("A" & iDBlock).Value = iChar(i)
            xlWS_Home.Range("C" & iDBlock).Value = "Dispatched Completed Calls - " & sDesc(i)
            xlWS_Home.Range("H" & iDBlock).Value = Format(dCharged, "0.00")
            xlWS_Home.Range("I" & iDBlock).Value = Format(dCharged * iChar(i), "###,###0.00")
            iDBlock = iDBlock + 1
            xlWS_Home.Range("A" & iDBlock).Value = iDis(i)
            xlWS_Home.Range("C" & iDBlock).Value = "Dispatched Canceled, GOA, Message Calls"
            xlWS_Home.Range("H" & iDBlock).Value = Format(dDiscounted, "0.00")
            xlWS_Home.Range("I" & iDBlock).Value = Format(dDiscounted * iDis(i), "###,###0.00")
            iDBlock = iDBlock + 1
            xlWS_Home.Range("A" & iDBlock).Value = iDis_S(i)
            xlWS_Home.Range("C" & iDBlock).Value = "Self Dispatched Calls"
            xlWS_Home.Range("H" & iDBlock).Value = Format(dFree, "0.00")
            xlWS_Home.Range("I" & iDBlock).Value = Format(dFree * iDis_S(i), "###,###0.00")

            iDBlock = iDBlock + 1
            xlWS_Home.Range("A" & iDBlock).Value = iFre(i)
            xlWS_Home.Range("C" & iDBlock).Value = "No Charge Calls: EDU/Void/Quotes"
            xlWS_Home.Range("H" & iDBlock).Value = "0.00"
            xlWS_Home.Range("I" & iDBlock).Value = "0.00"
            iDBlock = iDBlock + 1

        Next i

        ' When the last page holds exactly six locations, the credit and summary lines move to the
        ' next sheet, which the copy loop already created.
        If j = 6 Then
            j = 1
            iPrint = iPrint + 1
            xlWS_Home.Range("A46").Value = "Continues to Page " & iPrint
            xlWS_Home.Range("H46").Value = "Sub"
            xlWS_Home = xlWB.Sheets(iPrint)
            xlWS_Home.Range("A8").Value = mPercent(1)
            xlWS_Home.Range("A9").Value = mPercent(2)
            xlWS_Home.Range("A10").Value = mPercent(3)
            xlWS_Home.Range("A11").Value = mPercent(4)
            xlWS_Home.Range("I50").Value = "page 1"
            xlWS_Home.Range("F3").Value = Now.Date
            xlWS_Home.Range("H3").Value = Invoice_Start
            xlWS_Home.Range("E14").Value = MonthName(Now.Date.AddMonths(-1).Month)
            xlWS_Home.Range("I50").Value = "page " & iPrint

            sTotal = sTotal & ",'Invoice (" & iPrint & ")'!I16:I45"
            xlWS_Home.Range("I46").Value = "=" & sTotal & ")"
            iDBlock = 15
        End If

        If iCreditA > 0 Then
            iDBlock = iDBlock + 1
            xlWS_Home.Range("A" & iDBlock).Value = ""
            xlWS_Home.Range("C" & iDBlock).Value = "Credited"
            xlWS_Home.Range("H" & iDBlock).Value = ""
            xlWS_Home.Range("I" & iDBlock).Value = Format(iCreditA, "###,###0.00")

        End If

        ' The blended rate is the credited total divided by all calls. For example, 30.00 over 20
        ' calls shows "1.50".
        iDBlock = iDBlock + 1
        xlWS_Home.Range("A" & iDBlock).Value = iLine
        xlWS_Home.Range("C" & iDBlock).Value = "Average blended rate per call"
        xlWS_Home.Range("H" & iDBlock).Value = Format(lTotal_Calls / iLine, "#0.00")
        xlWS_Home.Range("I" & iDBlock).Value = ""
        iDBlock = iDBlock + 1
        xlWS_Home.Range("A" & iDBlock).Value = ""
        ' A fixed interest line, written after the blended rate.
        xlWS_Home.Range("C" & iDBlock).Value = "* 15 day grace period - 1.5 Interest (18.0% Annual)"
        xlWS_Home.Range("H" & iDBlock).Value = "1.50%"
        xlWS_Home.Range("I" & iDBlock).Value = "0.00"

        ' Excel is left open and visible for the user to review or print; this routine does not
        ' close it.
        xl.Visible = True
    End Sub

    ''' <summary>
    ''' Writes one invoice sheet per selected row, each with that row's own rates, address and
    ''' counts, and with invoice numbers that increase by one per sheet. It opens the template
    ''' without checking for it, so it relies on Print_Billing having ensured the file is there. No
    ''' credit is offered here.
    ''' </summary>
    Private Sub Print_Billing_NewInvoices()
        Dim aCharge As Double
        Dim i As Integer, j As Integer
        Dim iLine As Integer
        Dim lPrint As Integer
        Dim dCharged, dDiscounted, dFree As Double
        Dim mPercent() As String = New String(4) {}
        Dim lTotal_Calls As Double = 0

        Dim Invoice_Start As Integer
        Invoice_Start = Val(InputBox("Enter Start Invoice Number", "Print", lInvoice))

        Dim xl As New Excel.Application
        Dim xlWB As Excel.Workbook = xl.Workbooks.Open(Paths.Install & "binvoice.xml")
        xl.Visible = False
        ' Copies sheet 1 after the previous sheet, Count - 1 times, so there is one sheet per
        ' selected row.
        For i = 2 To lvOutput.SelectedItems.Count
            CType(xlWB.Sheets(1), Excel.Worksheet).Copy(Missing.Value, xlWB.Sheets(i - 1))
        Next i

        i = 0
        Dim xlWS_Home As Excel.Worksheet

        Dim sDesc As String
        Dim iChar, iDis, iFre, iDis_S As Integer
        Dim iItem As ListViewItem

        For Each iItem In lvOutput.SelectedItems
            i = i + 1
            xlWS_Home = xlWB.Sheets(i)

            iChar = Val(iItem.SubItems(1).Text)
            iDis = Val(iItem.SubItems(2).Text)
            iFre = Val(iItem.SubItems(3).Text)
            iDis_S = Val(iItem.SubItems(4).Text)
            sDesc = iItem.SubItems(0).Text
            dCharged = Val(iItem.SubItems(6).Text)
            dDiscounted = Val(iItem.SubItems(7).Text)
            dFree = Val(iItem.SubItems(8).Text)

            ' Both values are reset for each row, so every sheet's blended rate covers only its
            ' own location.
            lTotal_Calls = iChar * dCharged + iDis * dDiscounted + iDis_S * dFree
            iLine = iChar + iDis + iFre + iDis_S


            mPercent(0) = iItem.SubItems(9).Text
            mPercent(1) = CutIt(mPercent(0), "*")
            mPercent(2) = CutIt(mPercent(0), "*")
            mPercent(3) = CutIt(mPercent(0), "*")
            mPercent(4) = CutIt(mPercent(0), "*")

            xlWS_Home.Range("A8").Value = mPercent(1)
            xlWS_Home.Range("A9").Value = mPercent(2)
            xlWS_Home.Range("A10").Value = mPercent(3)
            xlWS_Home.Range("A11").Value = mPercent(4)
            xlWS_Home.Range("F3").Value = Now.Date
            xlWS_Home.Range("H3").Value = Invoice_Start
            xlWS_Home.Range("E14").Value = MonthName(Now.Date.AddMonths(-1).Month)

            ' Lines go to rows 16 to 19. Row 20 stays empty, the blended rate goes to row 21 and
            ' the interest line to row 22.
            lPrint = 15


            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = iChar
            xlWS_Home.Range("C" & lPrint).Value = "Dispatched Completed Calls - " & sDesc
            xlWS_Home.Range("H" & lPrint).Value = Format(dCharged, "0.00")
            xlWS_Home.Range("I" & lPrint).Value = Format(dCharged * iChar, "###,###0.00")
            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = iDis
            xlWS_Home.Range("C" & lPrint).Value = "Dispatched Canceled, GOA, Message Calls"
            xlWS_Home.Range("H" & lPrint).Value = Format(dDiscounted, "0.00")
            xlWS_Home.Range("I" & lPrint).Value = Format(dDiscounted * iDis, "###,###0.00")
            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = iDis_S
            xlWS_Home.Range("C" & lPrint).Value = "Self Dispatched Calls"
            xlWS_Home.Range("H" & lPrint).Value = Format(dFree, "0.00")
            xlWS_Home.Range("I" & lPrint).Value = Format(dFree * iDis_S, "###,###0.00")

            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = iFre
            xlWS_Home.Range("C" & lPrint).Value = "No Charge Calls: EDU/Void/Quotes"
            xlWS_Home.Range("H" & lPrint).Value = "0.00"
            xlWS_Home.Range("I" & lPrint).Value = "0.00"

            lPrint = lPrint + 1
            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = iLine
            xlWS_Home.Range("C" & lPrint).Value = "Average blended rate per call"
            xlWS_Home.Range("H" & lPrint).Value = Format(lTotal_Calls / iLine, "#0.00")
            xlWS_Home.Range("I" & lPrint).Value = ""
            lPrint = lPrint + 1
            xlWS_Home.Range("A" & lPrint).Value = ""
            xlWS_Home.Range("C" & lPrint).Value = "* 15 day grace period - 1.5 Interest (18.0% Annual)"
            xlWS_Home.Range("H" & lPrint).Value = "1.50%"
            xlWS_Home.Range("I" & lPrint).Value = "0.00"

            ' After the loop, lInvoice holds the number after the last one used. For example,
            ' starting at 100 with three rows prints 100, 101 and 102 and leaves 103.
            Invoice_Start = Invoice_Start + 1
            lInvoice = Invoice_Start

        Next
        xl.Visible = True
    End Sub

    ''' <summary>
    ''' Fills a Word invoice template by replacing %-prefixed placeholders throughout the document,
    ''' prints one copy in the foreground, and then closes the document without saving and quits
    ''' Word. The first try block catches a failure to start Word. The second catches errors while
    ''' filling. The third catches errors while printing.
    ''' </summary>
    Private Sub Print_Billing_Invoice(ByVal iCharged As Integer, ByVal iDiscounted As Integer, ByVal iFree As Integer, ByVal iDispatched As Integer, _
        ByVal iInvoiceNumber As Integer, ByVal sLoc As String, ByVal dCharged As Double, ByVal dDiscounted As Double, ByVal dDispatched As Double, ByVal sBilled_To As String)

        Dim wdApp As Object

        Try
            wdApp = New Word.Application
        Catch
            MsgBox("You are required to have Microsoft Office installed to print.", , "Print")
            Exit Sub
        End Try

        Dim iI As Integer
        Dim mPercent() As String = New String(4) {}

        Try
            Dim wdFind As Object


            ' The template is opened read-only and later closed without saving, so the
            ' placeholders in the file are kept for the next run.
            wdApp.Documents.Open(FileName:=Paths.Install & "billinginvoice.doc", ReadOnly:=True, AddToRecentFiles:=False, Format:=Word.WdOpenFormat.wdOpenFormatAuto)

            wdFind = wdApp.Selection.Find
            wdFind.ClearFormatting()
            wdFind.Replacement.ClearFormatting()

            ' Every replacement uses the same Find object and replaces all occurrences, so the
            ' order of the blocks does not matter as long as every placeholder is covered.
            wdFind.Text = "%date"
            wdFind.Replacement.Text = Now.Date()
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%invoice"
            wdFind.Replacement.Text = iInvoiceNumber
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)


            ' The billed-to text is split on '*' into four lines, like the shipping address in the
            ' Excel invoices.
            mPercent(0) = sBilled_To
            mPercent(1) = CutIt(mPercent(0), "*")
            mPercent(2) = CutIt(mPercent(0), "*")
            mPercent(3) = CutIt(mPercent(0), "*")
            mPercent(4) = CutIt(mPercent(0), "*")

            wdFind.Text = "%billto01"
            wdFind.Replacement.Text = mPercent(1)
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%billto02"
            wdFind.Replacement.Text = mPercent(2)
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%billto03"
            wdFind.Replacement.Text = mPercent(3)
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%billto04"
            wdFind.Replacement.Text = mPercent(4)
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan01"
            wdFind.Replacement.Text = iCharged
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan02"
            wdFind.Replacement.Text = iDiscounted
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan03"
            wdFind.Replacement.Text = iFree
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan04"
            wdFind.Replacement.Text = iDispatched
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan05"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan06"
            wdFind.Replacement.Text = iCharged + iDiscounted + iFree + iDispatched
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%quan07"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            ' Blanks placeholders 08 to 28. Format(iI, "00") produces the two-digit suffix, for
            ' example "%quan08", so no unfilled placeholder text is printed.
            For iI = 8 To 28
                wdFind.Text = "%quan" & Format(iI, "00")
                wdFind.Replacement.Text = ""
                wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            Next iI

            wdFind.Text = "%descrip01"
            wdFind.Replacement.Text = "Dispatched Completed Calls"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip02"
            wdFind.Replacement.Text = "Dispatched Canceled, GOA, Message Calls"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip03"
            wdFind.Replacement.Text = "No Charge Calls: EDU/Void/Quotes"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip04"
            wdFind.Replacement.Text = "Self Dispatched Calls"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip05"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip06"
            wdFind.Replacement.Text = "Average blended rate per call"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%descrip07"
            wdFind.Replacement.Text = "1.5% Interest over 30 days"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            For iI = 8 To 28
                wdFind.Text = "%descrip" & Format(iI, "00")
                wdFind.Replacement.Text = ""
                wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            Next iI

            'Located At
            wdFind.Text = "%loca01"
            wdFind.Replacement.Text = sLoc
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            For iI = 2 To 28
                wdFind.Text = "%loca" & Format(iI, "00")
                wdFind.Replacement.Text = ""
                wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            Next iI

            'Rate field and Amount fields
            wdFind.Text = "%rate01"
            wdFind.Replacement.Text = Format(dCharged, "0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate02"
            wdFind.Replacement.Text = Format(dDiscounted, "0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate03"
            wdFind.Replacement.Text = "0.00"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate04"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate05"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate06"
            ' Divides the sum of the two rates by the sum of three counts. For example, rates 2.00
            ' and 1.00 with counts 10, 5 and 5 give 3 / 20, shown as "0.15".
            wdFind.Replacement.Text = Format((dCharged + dDiscounted) / (iCharged + iDiscounted + iFree), "#0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%rate07"
            wdFind.Replacement.Text = "1.50%"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            For iI = 8 To 28
                wdFind.Text = "%rate" & Format(iI, "00")
                wdFind.Replacement.Text = ""
                wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            Next iI

            wdFind.Text = "%amt01"
            wdFind.Replacement.Text = Format(dCharged * iCharged, "###,###0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt02"
            wdFind.Replacement.Text = Format(dDiscounted * iDiscounted, "###,###0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt03"
            wdFind.Replacement.Text = "0.00"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt04"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt05"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt06"
            wdFind.Replacement.Text = ""
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            wdFind.Text = "%amt07"
            wdFind.Replacement.Text = "0.00"
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)

            For iI = 8 To 28
                wdFind.Text = "%amt" & Format(iI, "00")
                wdFind.Replacement.Text = ""
                wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)
            Next iI


            wdFind.Text = "%total"
            ' The total includes the dispatched amount even though its %amt line is left blank.
            ' For example, 10 × 2.00 + 5 × 1.00 + 5 × 1.00 gives "$30.00".
            wdFind.Replacement.Text = "$" & Format(dCharged * iCharged + dDiscounted * iDiscounted + dDispatched * iDispatched, "###,###0.00")
            wdFind.Execute(Replace:=Word.WdReplace.wdReplaceAll)


            wdFind = Nothing
        Catch Err As Exception
            ' When filling fails, Word is closed without saving and nothing is printed.
            MsgBox("print error: " & Err.Message)
            wdApp.Quit(False)
            Exit Sub
        End Try
        Try
            ' With Background set to False, Word finishes sending the print job before the
            ' document is closed below.
            wdApp.ActiveDocument.PrintOut(Range:=Word.WdPrintOutRange.wdPrintAllDocument, Item:=Word.WdPrintOutItem.wdPrintDocumentContent, Copies:=1, Background:=False)
        Catch Err As Exception
            MsgBox("err 2")
            ' When printing fails, the document and Word are both closed without saving.
            wdApp.ActiveDocument.Close(False)
            wdApp.Quit(False)
            Exit Sub
        End Try
        wdApp.ActiveDocument.Close(False)
        wdApp.Quit(False)

        wdApp = Nothing

    End Sub

    ''' <summary>
    ''' Keeps the list view filling the form with fixed margins of 73 pixels in height and 32 in
    ''' width. Any exception is ignored. The constructor's size settings depend on this handler to
    ''' size the list.
    ''' </summary>
    Private Sub frm_Reports_Chart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            lvOutput.Height = Me.Height - 73
            lvOutput.Width = Me.Width - 32
        Catch err As Exception

        End Try
    End Sub
End Class
