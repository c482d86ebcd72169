' Lists a master account's report designs in a grid and lets the user create, edit, duplicate,
' delete and run them, with every piece of data coming from request and reply exchanges with a
' server. Each request goes out through WCF_Engine.SendData with a numeric header and this
' control's myID. Replies arrive on Connection__Response, are dropped unless their Page_ID matches
' myID, and are handled on the UI thread by a Select on the same header. Report_List is the shared
' state: server replies replace or change it, and Refresh_GX redraws the grid from it. Running a
' report takes two exchanges, and the first reply stores datas, timeframe and startDate for the
' second reply to use.
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports System.Web
Imports Microsoft.VisualBasic
Imports Janus.Data
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports WelroTra.PRIRELOR.Personnel

Namespace PRIRELOR.Reports.Designer
''' <summary>
''' The grid's hidden AutoNum column ties each row back to its entry in Report_List and supplies the
''' ID for every per-report server request.
''' </summary>
Public Class ucReport_Designer

    ''' <summary>
    ''' isSetup makes Setup_Screen run only once, isLoaded blocks setup until the Load event, and
    ''' firstRefresh records that a refresh was actually sent so that setup does not send it a
    ''' second time.
    ''' </summary>
    Private isSetup As Boolean = False
    Private isLoaded As Boolean = False
    Private firstRefresh As Boolean = False
    ''' <summary>
    ''' The account whose AutoNum goes with the list, field and create requests; the menus and reply
    ''' cases that read it need it set first by Refresh_Screen.
    ''' </summary>
    Private Selected_MA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail
    Private Const FILE_TAG = "ucMA_Empty_Temp"
    Dim SQL As String

    Public overview As ReportOverview
    Friend Fields As New Field__Mgr

    ''' <summary>
    ''' Identifies this control's requests. The server echoes it as Page_ID, and
    ''' Connection__Response ignores any reply carrying a different value, so several designers can
    ''' share the one response event.
    ''' </summary>
    Dim myID As Long = Misc.Get_Special_ID()

    ''' <summary>
    ''' Local copy of the designs returned by the list request; the grid is only a view of it,
    ''' rebuilt by Refresh_GX.
    ''' </summary>
    Private Report_List As New List(Of Report_Designer_Detail)

    Private Sub ucReport_Designer_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set before Setup_Screen runs, because Setup_Screen exits early until this flag is True.
        isLoaded = True

        Setup_Screen()
    End Sub


    ''' <summary>
    ''' Builds the grid columns and subscribes to server replies, once. If Refresh_Screen was called
    ''' before the control loaded, it stored the account but sent nothing, so that pending refresh
    ''' is replayed here.
    ''' </summary>
    Friend Sub Setup_Screen()

        If isSetup = True Then Exit Sub
        If isLoaded = False Then Exit Sub


        ' A fresh root table replaces any existing layout. The column keys added below are the
        ' names that Refresh_GX and the menu handlers use to read cells.
        gx.RootTable = New GridEXTable


        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")

        gx.RootTable.Columns.Add("Status")
        gx.RootTable.Columns.Add("Report Type")


        gx.RootTable.Columns.Add("Time").Caption = "Last Updated"


        gx.RootTable.Columns.Add("Deleted By").Visible = False
        ' Holds the Report_Designer_Detail itself, hidden, next to the displayed fields.
        gx.RootTable.Columns.Add("obj").Visible = False


        ' Subscribed only after the columns exist, so no reply is drawn into a grid that lacks
        ' them; Shutdown removes this same delegate.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        isSetup = True

        If IsNothing(Selected_MA) = False AndAlso firstRefresh = False Then
            Refresh_Screen(Selected_MA)
        End If

    End Sub


   
    ''' <summary>
    ''' Detaches the reply handler. Without it, the shared response event keeps this control
    ''' reachable and keeps running its handler.
    ''' </summary>
    Friend Sub Shutdown()
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub


    ''' <summary>
    ''' Stores the account. Once setup is done, it also asks the server for the field list and the
    ''' report list; the two replies arrive separately, in either order. Before setup, only the
    ''' account is stored.
    ''' </summary>
    Friend Sub Refresh_Screen(selectedMA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail)
        Selected_MA = selectedMA

        If isSetup Then
            firstRefresh = True

            'Send to server
            WCF_Engine.SendData(20100, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {Selected_MA.AutoNum}, Nothing)
            WCF_Engine.SendData(20200, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {Selected_MA.AutoNum}, Nothing)

            ' The global by-location menu is shown for one specific account AutoNum and hidden for
            ' all others.
            If Selected_MA.AutoNum = 100000171 Then
                GlobalReportByLocationToolStripMenuItem.Visible = True
            Else
                GlobalReportByLocationToolStripMenuItem.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on whichever thread raises the response event. After the Page_ID filter, Invoke moves
    ''' the work onto the control's UI thread and waits for it, since the handlers touch grid and
    ''' menu controls.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID <> myID Then Exit Sub

        Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Local), r)

    End Sub

    Private Sub Connection__Response__Local(r As WCF_Engine.Request_Details)

        Select Case r.header

            ' Reply to a create request (both new-report menus send this header); the list is
            ' requested again so the new design appears.
            Case 20000


                'Send to server
                WCF_Engine.SendData(20200, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {Selected_MA.AutoNum}, Nothing)

            ' The field list must arrive before a design can be made, so the New Report menu is
            ' enabled only here, after the fields are read.
            Case 20100

                'Read in Fields list
                Fields.Setup_Fields(r.Results)

                listoffields = Fields

                NewReportToolStripMenuItem.Enabled = True

                Exit Sub

            Case 20200

                ' Deserialize gives Nothing for a "null" or empty payload (a send that failed
                ' comes back with Results ""), and the list and grid are then kept as they were.
                Dim Back_List = JsonConvert.DeserializeObject(Of List(Of Report_Designer_Detail))(r.Results)

                If IsNothing(Back_List) Then Exit Sub
                ' The whole list is replaced, so designs removed on the server also disappear on
                ' the next redraw.
                Report_List = Back_List

                Refresh_GX()

            ' Reply to Edit Report: Results holds the design body and l(0) the design's AutoNum,
            ' which OpenReport1 uses to find the list entry.
            Case 20310

                OpenReport1(r.Results, r.l(0))


            Case 20320

                ' On a successful duplicate, the list is fetched again so the copy appears; on
                ' failure, only a message is shown.
                If r.Result_to_Boolean Then

                    'Send to server
                    WCF_Engine.SendData(20200, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {Selected_MA.AutoNum}, Nothing)

                Else
                    System.Windows.MessageBox.Show("Failed to dupliate report", "Duplicate Report")

                End If
            ' Second step of running a report: Results holds the data rows. datas, timeframe and
            ' startDate are the values OpenReport4 stored when it sent this request, so this case
            ' depends on that request having run first.
            Case 20500

                openreport5(datas, "100000005", timeframe, startDate, r.Results)


            Case 20600
                MsgBox("testing")

            ' First step of running a report: Results is the report definition. The AutoNum is
            ' read from the grid's current selection, not from the reply.
            Case 20700
                Dim selectedAutoNum As Long = gx.SelectedItems(0).GetRow.Cells("AutoNum").Value
                OpenReport4(selectedAutoNum, r.Results)

            Case 20800

                OpenReport1_1(r.Results)

            ' Delete reply: on success, the first entry whose AutoNum equals l(0) is removed.
            ' Leaving the loop right after Remove stops the enumeration from continuing over the
            ' changed list.
            Case 21000

                If r.Result_to_Boolean Then
                    For Each r1 In Report_List
                        If r1.AutoNum = r.l(0) Then
                            Report_List.Remove(r1)

                            Exit For
                        End If
                    Next


                    Refresh_GX()

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds every grid row from Report_List in list order, so the row order follows the
    ''' server's order, and then sizes the columns to the new content.
    ''' </summary>
    Private Sub Refresh_GX()
        gx.ClearItems()

        For Each r In Report_List


            Dim cl As GridEXRow = gx.AddItem()

            ' Cells are set between BeginEdit and EndEdit so that the row's values are committed
            ' together.
            cl.BeginEdit()
            cl.Cells("Title").Value = r.Title

            cl.Cells("Time").Value = r.GMT_Stamp.ToString

            cl.Cells("Status").Value = r.getStatus
            cl.Cells("Report Type").Value = r.getReport_Type
            ' AutoNum is stored as text; the handlers that read it convert it back through Long
            ' variables.
            cl.Cells("AutoNum").Value = r.AutoNum.ToString

            cl.Cells("Deleted By").Value = r.Deleted_By

            cl.Cells("obj").Value = r

            cl.EndEdit()

        Next


        gx.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Linear search of Report_List that returns the first design with the given AutoNum, or
    ''' Nothing when none matches.
    ''' </summary>
    Private Function getReport(id As Long) As Report_Designer_Detail

        For Each o In Report_List
            If o.AutoNum = id Then

                Return o

            End If


        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns a new empty list on every call; it does not read Report_List.
    ''' </summary>
    Public Function GetAllReportDesignerDetails() As List(Of Report_Designer_Detail)
        Return New List(Of Report_Designer_Detail)
    End Function

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow


    End Sub

    ''' <summary>
    ''' Builds a new context menu on each mouse press over the grid, for the first selected row, so
    ''' the menu reflects that design's current status.
    ''' </summary>
    Private Sub gx_MouseDown(sender As Object, e As MouseEventArgs) Handles gx.MouseDown

        If gx.SelectedItems.Count = 0 Then
            Exit Sub
        Else


            Dim menu As New ContextMenu


            Dim report__Designer__Detail As Report_Designer_Detail = getReport(gx.SelectedItems(0).GetRow.Cells("Autonum").Value)


            ' No menu is shown when the selected row has no matching design in Report_List.
            If IsNothing(report__Designer__Detail) Then
                Exit Sub
            Else


                ' A published design cannot be edited from here: its item is shown disabled and
                ' has no handler. Duplicate and Delete are offered for every status.
                If report__Designer__Detail.Status = Report_Designer_Detail.Report_Statuses.Published Then

                    menu.MenuItems.Add("Edit Report (Published)").Enabled = False
                Else
                    menu.MenuItems.Add("Edit Report", AddressOf menu__Edit_Report)
                End If

                menu.MenuItems.Add("Duplicate Report", AddressOf menu__Duplicate_Report)
                menu.MenuItems.Add("-")
                menu.MenuItems.Add("Delete", AddressOf menu__Delete_Report)


                ' e.Location is in the grid's coordinates, so the menu is placed relative to the
                ' grid that raised the event.
                menu.Show(sender, e.Location)

            End If

        End If
    End Sub


    ''' <summary>
    ''' Sends the selected design's AutoNum and the current account's AutoNum; the 20320 reply
    ''' decides whether the list is reloaded.
    ''' </summary>
    Private Sub menu__Duplicate_Report(sender As Object, e As EventArgs)

        If gx.SelectedItems.Count = 0 Then
            Exit Sub
        Else

            WCF_Engine.SendData(20320, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {gx.SelectedItems(0).GetRow.Cells("Autonum").Value, Selected_MA.AutoNum}, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Only an explicit Yes sends the request; No and Cancel both leave everything unchanged. The
    ''' current user's ID goes with the design ID, and the row stays in the grid until the 21000
    ''' reply reports success.
    ''' </summary>
    Private Sub menu__Delete_Report(sender As Object, e As EventArgs)


        If gx.SelectedItems.Count = 0 Then
            Exit Sub
        Else


            Dim deletereport As String = gx.SelectedItems(0).GetRow.Cells("Title").Value

            If System.Windows.MessageBox.Show(String.Format("Are you sure you want to delete {0}?", deletereport), "Delete Report", System.Windows.MessageBoxButton.YesNoCancel) = System.Windows.MessageBoxResult.Yes Then

                Dim report_designers_id As Long = gx.SelectedItems(0).GetRow.Cells("AutoNum").Value


                WCF_Engine.SendData(21000, WCF_Engine.Sections.Location_Settings, 0, myID, {mod_Local.My_Settings.MeMe.ID}, {report_designers_id}, Nothing)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Requests the full design of the selected row; the editor opens from the 20310 reply, not
    ''' from here.
    ''' </summary>
    Private Sub menu__Edit_Report(sender As Object, e As EventArgs)

        If gx.SelectedItems.Count = 0 Then
            Exit Sub
        Else

            WCF_Engine.SendData(20310, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {gx.SelectedItems(0).GetRow.Cells("Autonum").Value}, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Written by OpenReport4 when a run is requested and read back by the 20500 reply, which
    ''' passes them to openreport5. A second run started before the first reply arrives overwrites
    ''' them.
    ''' </summary>
    Public timeframe As String
    Public startDate As String


    ''' <summary>
    ''' Builds and shows a result grid: one row per group value, then one column per report column
    ''' filled group by group, then a date column. dbliststring is the JSON row data from the
    ''' server, and data is the definition stored by OpenReport4.
    ''' </summary>
    Private Sub openreport5(data As Report__Detail, ma_id As String, timeframe As String, startdate As String, dbliststring As String)


        Dim dblist As List(Of DB_Columns) = JsonConvert.DeserializeObject(Of List(Of DB_Columns))(dbliststring)


        ' The group values are recomputed from the returned rows. The grouped-by title is mapped
        ' to its database field name, and that field's distinct values become
        ' data.groupBy.groupBy, which groups refers to below.
        data.groupBy.groupBy = Functions.GetDistinctValuesObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist)


        'This line of code sets the ColumnSetA to the max number of values found in the columns.ColumnValues dictionary object
        Dim ColumnSetA As Integer = 0


        'Create the report (report__Reader) and setting up the GridEX's rootTable
        Dim Report As New frmReport_Reader
        ' A new root table, so the grid shows only the columns added below; the grouping column
        ' comes first.
        Report.ReportGridEX.RootTable = New GridEXTable

        'Grab the grouping of values that will determin the groupings for each column to look at and the number of rows to look at. cListGroupBy(which was made above)
        Dim groups As New List(Of String)
        'groups will equal the column to group by
        groups = data.groupBy.groupBy


        'Create the new column and add it to the report
        Dim GroupingColumn As New GridEXColumn(data.groupBy.groupedBy)
        Report.ReportGridEX.RootTable.Columns.Add(GroupingColumn)

        Dim groups_A As New List(Of String)
        ' For the technician grouping, rows show display names instead of raw values. Each
        ' technician value from the data is looked up in the personnel manager, except a value
        ' made only of blank padding, which is kept as it is. The other columns' values are still
        ' computed from groups and placed by position.
        If data.groupBy.groupedBy = "Technician Assigned" Then
            Dim values As List(Of String)
            values = Functions.GetTechs(dblist)
            For Each i In values

                If i = "                                                  " Then
                    groups_A.Add(i)
                    Continue For
                End If

                ' Spaces are removed before the lookup, so a padded value such as " 12 " is looked
                ' up as "12".
                i = i.Replace(" ", "")

                Dim personnel As Personnel__Detail = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(i)
                groups_A.Add(personnel.Display_Name)

            Next


            For Each v As String In groups_A

                'Create the new row and fill in the current value
                Dim cl As GridEXRow = Report.ReportGridEX.AddItem()
                cl.BeginEdit()

                cl.Cells(GroupingColumn).Value = v
                cl.EndEdit()

            Next


        Else

            For Each v As String In groups


                'Create the new row and fill in the current value
                Dim cl As GridEXRow = Report.ReportGridEX.AddItem()
                cl.BeginEdit()

                cl.Cells(GroupingColumn).Value = v
                cl.EndEdit()

            Next

        End If

        'Step 2, Create the new column and add it to the report for each column in the binded data
        '----------------------------


        For Each c As Column__Detail In data.Columns


            'This if checks if there is an equation and if there is that the equation can only find it's refernce from the field title/column name
            If c.Columns.Operations.equation IsNot Nothing Then

                ' A column whose equation contains "References" gets a header only. Its equation
                ' is split on " to ", so "References A to B" gives "References A" and "B", and no
                ' cells are written for it. This branch needs the equation to contain " to ",
                ' because values(1) is read.
                If c.Columns.Operations.equation.Contains("References") Then


                    Dim values = c.Columns.Operations.equation.Split(New String() {" to "}, StringSplitOptions.None)

                    Dim o As String = values(0)
                    Dim s As String = values(1)


                    Dim Column As New GridEXColumn(c.Field.Field_Title.ToString)
                    Report.ReportGridEX.RootTable.Columns.Add(Column)

                    If c.Columns IsNot Nothing Then
                        If c.Columns.columnvalues IsNot Nothing Then
                            ' ColumnSetA keeps the largest columnvalues count seen across all
                            ' columns.
                            Dim cCount = c.Columns.columnvalues.Count
                            If cCount > ColumnSetA Then
                                ColumnSetA = cCount
                            End If
                        End If
                    End If
                Else
                    'Create the new column and then add to the report grid
                    Dim Column As New GridEXColumn(c.Field.Field_Title.ToString)
                    Report.ReportGridEX.RootTable.Columns.Add(Column)

                    If c.Columns IsNot Nothing Then
                        If c.Columns.columnvalues IsNot Nothing Then
                            Dim cCount = c.Columns.columnvalues.Count
                            If cCount > ColumnSetA Then
                                ColumnSetA = cCount
                            End If

                            ' i is the row index: the value for the i-th group goes into row i, in
                            ' the order the rows were added above. When there are more groups than
                            ' rows, a new row is appended that holds only this column's value.
                            Dim i As Integer = 0


                            For Each x As String In groups

                                Dim innervalue As String

                                ' A percent column multiplies the evaluated ratio by 100 and
                                ' appends a sign, so a result of 0.25 shows as "25%".
                                If c.Columns.Percent = "Yes" Then


                                    Dim g As Double
                                    g = 100 * (Functions.EvaluateExObject(Fields.Field_List, dblist, c.Columns.Operations.equation, x, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), c.Columns.Operations, c.Field.Field_Name))

                                    innervalue = g.ToString & ("%")

                                ElseIf c.Field.Field_Name = "Task_ID" Then
                                    ' A Task_ID column matches this group against the first Task
                                    ' entry of the column's operations.
                                    innervalue = Functions.getDBaseCallTaskIDObject(dblist, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), x, c.Columns.Operations.Task(0))

                                ElseIf c.Field.Field_Name = "Status" Then
                                    ' A Status column counts by call status. "Completed" and any
                                    ' other first Status entry both use Call_Status.Complete; only
                                    ' "Canceled" uses Call_Status.Canceled.
                                    If c.Columns.Operations.Status(0) = "Completed" Then

                                        innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Complete)

                                    ElseIf c.Columns.Operations.Status(0) = "Canceled" Then

                                        innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Canceled)

                                    Else
                                        innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Complete)
                                    End If

                                Else
                                    ' Every other column evaluates its equation for this group
                                    ' value through EvaluateExObject.
                                    innervalue = Functions.EvaluateExObject(Fields.Field_List, dblist, c.Columns.Operations.equation, x, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), c.Columns.Operations, c.Field.Field_Name)

                                End If

                                If i < Report.ReportGridEX.RowCount Then
                                    Report.ReportGridEX.GetRow(i).BeginEdit()
                                    Report.ReportGridEX.GetRow(i).Cells(Column).Value = innervalue
                                    Report.ReportGridEX.GetRow(i).EndEdit()
                                Else
                                    Dim cl As GridEXRow = Report.ReportGridEX.AddItem

                                    cl.BeginEdit()
                                    cl.Cells(Column).Value = innervalue
                                    cl.EndEdit()
                                End If

                                i += 1
                            Next


                        End If

                    End If

                End If
            Else
                'This is just for entering into the groupedby column
                'Create the new column and then add to the report grid
                Dim Column As New GridEXColumn(c.Field.Field_Title.ToString)
                ' A column with no equation follows the same per-group path as above, and the
                ' Nothing equation is passed on to the evaluator.
                Report.ReportGridEX.RootTable.Columns.Add(Column)

                If c.Columns IsNot Nothing Then
                    If c.Columns.columnvalues IsNot Nothing Then
                        Dim cCount = c.Columns.columnvalues.Count
                        If cCount > ColumnSetA Then
                            ColumnSetA = cCount
                        End If

                        Dim i As Integer = 0

                        For Each x As String In groups

                            Dim innervalue As String


                            If c.Columns.Percent = "Yes" Then


                                Dim r1 As Double
                                r1 = 100 * (Functions.EvaluateExObject(Fields.Field_List, dblist, c.Columns.Operations.equation, x, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), c.Columns.Operations, c.Field.Field_Name))

                                innervalue = r1.ToString & ("%")

                            ElseIf c.Field.Field_Name = "Task_ID" Then
                                innervalue = Functions.getDBaseCallTaskIDObject(dblist, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), x, c.Columns.Operations.Task(0))

                            ElseIf c.Field.Field_Name = "Status" Then
                                If c.Columns.Operations.Status(0) = "Completed" Then

                                    innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Complete)

                                ElseIf c.Columns.Operations.Status(0) = "Canceled" Then
                                    innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Canceled)


                                Else
                                    innervalue = Functions.getDBaseCallStatusObject(Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), dblist, x, Call_Status.Complete)

                                End If

                            Else
                                innervalue = Functions.EvaluateExObject(Fields.Field_List, dblist, c.Columns.Operations.equation, x, Functions.FindFieldByName(data.groupBy.groupedBy, Fields.Field_List), c.Columns.Operations, c.Field.Field_Name)

                            End If

                            If i < Report.ReportGridEX.RowCount Then
                                Report.ReportGridEX.GetRow(i).BeginEdit()
                                Report.ReportGridEX.GetRow(i).Cells(Column).Value = innervalue
                                Report.ReportGridEX.GetRow(i).EndEdit()
                            Else
                                Dim cl As GridEXRow = Report.ReportGridEX.AddItem

                                cl.BeginEdit()
                                cl.Cells(Column).Value = innervalue
                                cl.EndEdit()
                            End If

                            i += 1
                        Next


                    End If

                End If

            End If
        Next

        ' The last column is titled from the timeframe, for example "weekly Date". Existing rows
        ' get startdate alone, while rows added here, when groups outnumber the existing rows, get
        ' startdate followed by the timeframe.
        Dim Column01 As New GridEXColumn(timeframe & " " & "Date")
        Report.ReportGridEX.RootTable.Columns.Add(Column01)

        Dim k As Integer = 0

        For Each x As String In groups


            If k < Report.ReportGridEX.RowCount Then
                Report.ReportGridEX.GetRow(k).BeginEdit()
                Report.ReportGridEX.GetRow(k).Cells(Column01).Value = startdate
                Report.ReportGridEX.GetRow(k).EndEdit()

            Else
                Dim cl As GridEXRow = Report.ReportGridEX.AddItem
                cl.BeginEdit()
                cl.Cells(Column01).Value = startdate & " " & timeframe
                cl.EndEdit()
            End If

            k += 1
        Next

        ' Shown without blocking, so the designer stays usable while the result window is open.
        Report.Show()

    End Sub

    ''' <summary>
    ''' First step of running the selected design: asks the server for its definition, and
    ''' OpenReport4 continues from the 20700 reply.
    ''' </summary>
    Private Sub OpenReport3(sender As Object, e As EventArgs)

        If gx.SelectedItems.Count = 0 Then
            System.Windows.MessageBox.Show("No row selected. Please select a row to open.")

            Exit Sub

        Else

            Dim selectedAutoNum As Long = gx.SelectedItems(0).GetRow.Cells("AutoNum").Value

            WCF_Engine.SendData(20700, WCF_Engine.Sections.Location_Settings, 0, myID, Nothing, {selectedAutoNum}, {Nothing})


        End If


    End Sub

    ''' <summary>
    ''' Uses only the first design in the returned list. It gathers the database columns the report
    ''' needs, stores the design in datas, and requests rows for a date window chosen by the
    ''' design's timeFrame; the 20500 reply then goes to openreport5.
    ''' </summary>
    Private Sub OpenReport4(selectedAutonum As Integer, reportData As String)


        Dim data As List(Of Report__Detail) = JsonConvert.DeserializeObject(Of List(Of Report__Detail))(reportData)


        Dim newDBColumnList As New List(Of String)


        ' Each column's usedColumns are merged in first-seen order, with duplicates skipped; the
        ' grouped-by field and Tech_Assigned are then added after the loop.
        For Each c As Column__Detail In data(0).Columns
            For Each u As String In c.Columns.Operations.usedColumns
                If newDBColumnList.Contains(u) = False Then
                    newDBColumnList.Add(u)
                End If
            Next
        Next

        'this will add the groupedby column name
        newDBColumnList.Add(Functions.FindFieldByName(data(0).groupBy.groupedBy, Fields.Field_List))


        'this will add the assigned technician column to the database results
        newDBColumnList.Add("Tech_Assigned")


        ' Must be set before the 20500 reply arrives, because that reply's handler reads datas.
        datas = data(0)


        Dim newDBJSON As String = JsonConvert.SerializeObject(newDBColumnList)

        ' Every window ends at the start of tomorrow, except Hourly, which ends now. On day D,
        ' Daily sends D to D+1, Weekly D-6 to D+1 (seven whole days), Monthly one month before D
        ' to D+1, and Hourly the last hour. Any other or missing timeFrame falls to the yearly
        ' window, a year before D to D+1. startDate keeps the window start, converted to text.
        If datas.groupBy.timeFrame = "Daily" Then

            startDate = (DateTime.Today)

            WCF_Engine.SendData(20500, WCF_Engine.Sections.Location_Settings, 0, myID, {"100000005", newDBJSON, DateTime.Today.ToString, (DateTime.Today.AddDays(+1)).ToString}, Nothing, {Nothing})

            timeframe = "daily"

        ElseIf datas.groupBy.timeFrame = "Weekly" Then

            startDate = (DateTime.Today.AddDays(-6))

            WCF_Engine.SendData(20500, WCF_Engine.Sections.Location_Settings, 0, myID, {"100000005", newDBJSON, (DateTime.Today.AddDays(-6).ToString), (DateTime.Today.AddDays(+1)).ToString}, Nothing, {Nothing})
            timeframe = "weekly"

        ElseIf datas.groupBy.timeFrame = "Monthly" Then
            startDate = (DateTime.Today.AddMonths(-1))

            WCF_Engine.SendData(20500, WCF_Engine.Sections.Location_Settings, 0, myID, {"100000005", newDBJSON, (DateTime.Today.AddMonths(-1)).ToString, (DateTime.Today.AddDays(+1)).ToString}, Nothing, {Nothing})

            timeframe = "monthly"

        ElseIf datas.groupBy.timeFrame = "Hourly" Then
            startDate = (DateTime.Now.AddHours(-1))

            WCF_Engine.SendData(20500, WCF_Engine.Sections.Location_Settings, 0, myID, {"100000005", newDBJSON, DateTime.Now.AddHours(-1).ToString, (DateTime.Now).ToString}, Nothing, {Nothing})

            timeframe = "hourly"


        Else
            startDate = (DateTime.Today.AddYears(-1))

            WCF_Engine.SendData(20500, WCF_Engine.Sections.Location_Settings, 0, myID, {"100000005", newDBJSON, (DateTime.Today.AddYears(-1)).ToString, (DateTime.Today.AddDays(+1)).ToString}, Nothing, {Nothing})
            timeframe = "yearly"


        End If
    End Sub

    Private Sub OpenReport(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Attaches the fetched design body to its list entry and opens an editor on that entry with
    ''' Fields. The editor's publish and update events feed back into Report_List and the grid. Only
    ''' the first matching entry is used; if none matches, an error message is shown instead.
    ''' </summary>
    Private Sub OpenReport1(results As String, AutoNum As Long)

        For Each s In Report_List
            If s.AutoNum = AutoNum Then

                s.Report = JsonConvert.DeserializeObject(Of Report__Detail)(results)

                Dim rpt As New frmReport_Edit(s, Fields)
                AddHandler rpt.Report_Published, AddressOf Report__Published
                AddHandler rpt.Design_Updated, AddressOf Report__Design_Updated

                rpt.Show()
                rpt.BringToFront()


                Exit Sub
            End If

        Next

        System.Windows.MessageBox.Show("Failed to load Report Design")

        Dim fieldMgr As New Field__Mgr

    End Sub

    ''' <summary>
    ''' Redraws from the local Report_List; the server is not asked for a fresh list.
    ''' </summary>
    Private Sub Report__Design_Updated(Design_ID As Long)
        Refresh_GX()
    End Sub

    ''' <summary>
    ''' Marks the matching design as Published locally, so the grid and the next context menu show
    ''' it without fetching the list again.
    ''' </summary>
    Private Sub Report__Published(Design_ID As Long)

        For Each r In Report_List
            If r.AutoNum = Design_ID Then
                r.Status = Report_Designer_Detail.Report_Statuses.Published

                Refresh_GX()

                Exit For
            End If
        Next
    End Sub

    Private Sub OpenReport1_1(reportData As String)


    End Sub

    Private Sub OpenReport2(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' datas is the design being run, set by OpenReport4; listoffields is set from Fields when the
    ''' field list arrives.
    ''' </summary>
    Public datas As Report__Detail
    Public listoffields As Field__Mgr

    ''' <summary>
    ''' Binds a JSON table to a grid: the JSON is read into a DataTable, and RetrieveStructure then
    ''' builds the grid's columns from that table's columns.
    ''' </summary>
    Private Sub FillGridEXWithData(jsonString As String, gridEX As Janus.Windows.GridEX.GridEX)

        Dim dataTable As System.Data.DataTable = JsonConvert.DeserializeObject(Of System.Data.DataTable)(jsonString)

        gridEX.DataSource = dataTable

        gridEX.RetrieveStructure()
        gridEX.Refresh()
    End Sub

    Private Sub NewReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewReportToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so nothing is sent without a title.
    ''' </summary>
    Private Sub GroupByReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GroupByReportToolStripMenuItem.Click


        Dim Title = InputBox("Please enter report title: ")


        If String.IsNullOrEmpty(Title) = False Then

            ' A new design starts as a single group-by over Call Storage, grouped on
            ' Tech_Assigned, with monthly frequency. It is sent as JSON with the title and the
            ' group-by designer type, and the 20000 reply reloads the list.
            Dim report As New Report__Detail


            report.Report_Type = Report_Types.Single_Group_By
            report.Selected_Sources__Titles.Add("Call Storage")


            report.setGroup_By(Fields.getField("Call Storage", "Tech_Assigned"))
            report.Report_Freq = Report__Detail.Report_Frequencies.Monthly




            Dim reportdata = JsonConvert.SerializeObject(report)
            WCF_Engine.SendData(20000, WCF_Engine.Sections.Location_Settings, 0, myID, {Title, reportdata, CStr(Report_Designer_Detail.Report_Designer_Types.Group_By)}, {Selected_MA.AutoNum}, {Nothing})

        End If


    End Sub


    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Friend Sub Highlight_Report(report_ID As Long)

    End Sub

    ''' <summary>
    ''' Creates a by-location design from a fixed JSON definition instead of building a
    ''' Report__Detail. It is sent under the same 20000 header with the Location designer type, so
    ''' the same reply path reloads the list.
    ''' </summary>
    Private Sub GlobalReportByLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalReportByLocationToolStripMenuItem.Click

        Dim Title = InputBox("Please enter report title: ")
        If String.IsNullOrEmpty(Title) = False Then

            ' The definition is sent exactly as written, so changing it means editing this string,
            ' which must remain one valid JSON document.
            Dim reportJSON As String = "{""groupBy"":{""groupedBy"":""Location ID"",""groupBy"":[""Location ID""],""groupByNew"":[],""timeFrame"":null},""usedColumns"":[],""Columns"":[{""Title"":""Location ID"",""ID"":""9fcce6ad-4c26-4c2c-a024-bd3c4de7ed87"",""Mod_Rules"":[],""Example_Default"":""Jordan"",""column_type"":5,""Field"":{""DB_Source"":""Call Storage"",""Field_Name"":""Loc_ID"",""Field_Type"":0,""Field_Title"":""Location ID"",""Linked_Set"":false,""Data_Typev"":1,""DB_Result"":"""",""Data_Type"":""bigint""},""Columns"":{""columnname"":null,""columnvalues"":[],""Operations"":{""initialvalue"":null,""equation"":null,""Operations"":[],""countOrSum"":[],""Task"":[],""Status"":[],""usedColumns"":null,""ConditionName"":null,""Condition"":null,""Convitionvalue"":null},""Percent"":null,""DollarValue"":null},""Hidden_Column"":true,""Condition"":{""ID"":""8acba7cb-d515-4f51-bc54-caf989451117"",""Target_Field"":null,""Condition_Type"":0,""Condition_List"":[],""Check_Method"":0,""Formula_Type"":0,""Target_Value"":"""",""Check__Case_Sensitive"":false},""Output_Format"":null,""Output_DigitsAfterDec"":2,""Order_ID"":0,""Run_After_Finished"":false},{""Title"":""Location"",""ID"":""37258001-ddeb-48cc-a5a0-035b200b8534"",""Mod_Rules"":[{""ID"":""b3eb6315-6041-4633-8361-305aac339a1a"",""Result_Type"":0,""Action"":30000,""Example_Value"":""Location Name"",""Action_Target_Column_ID"":""00000000-0000-0000-0000-000000000000"",""Action_Target_Field"":{""DB_Source"":""Location"",""Field_Name"":""Location_Title"",""Field_Type"":0,""Field_Title"":""Title"",""Linked_Set"":false,""Data_Typev"":2,""DB_Result"":""Casey"",""Data_Type"":""VARCHAR""}}],""Example_Default"":"""",""column_type"":8,""Field"":{""DB_Source"":""Custom"",""Field_Name"":null,""Field_Type"":0,""Field_Title"":null,""Linked_Set"":false,""Data_Typev"":13,""DB_Result"":"""",""Data_Type"":""STRING""},""Columns"":{""columnname"":null,""columnvalues"":[],""Operations"":{""initialvalue"":null,""equation"":null,""Operations"":[],""countOrSum"":[],""Task"":[],""Status"":[],""usedColumns"":null,""ConditionName"":null,""Condition"":null,""Convitionvalue"":null},""Percent"":null,""DollarValue"":null},""Hidden_Column"":false,""Condition"":{""ID"":""a5177793-2170-41b8-8dc0-ea92da11ca1f"",""Target_Field"":null,""Condition_Type"":0,""Condition_List"":[],""Check_Method"":0,""Formula_Type"":0,""Target_Value"":"""",""Check__Case_Sensitive"":false},""Output_Format"":null,""Output_DigitsAfterDec"":2,""Order_ID"":0,""Run_After_Finished"":false},{""Title"":""Total CDUs"",""ID"":""9d1dc005-14fe-46a0-9297-6321d27f5e2f"",""Mod_Rules"":[{""ID"":""ff7407c4-56ca-4259-bdde-27683de96563"",""Result_Type"":1,""Action"":21001,""Example_Value"":""22"",""Action_Target_Column_ID"":""00000000-0000-0000-0000-000000000000"",""Action_Target_Field"":{""DB_Source"":""Call Storage"",""Field_Name"":""Task"",""Field_Type"":2,""Field_Title"":""Task"",""Linked_Set"":false,""Data_Typev"":2,""DB_Result"":""22"",""Data_Type"":""VARCHAR""}}],""Example_Default"":""0"",""column_type"":7,""Field"":{""DB_Source"":""Custom"",""Field_Name"":null,""Field_Type"":0,""Field_Title"":null,""Linked_Set"":false,""Data_Typev"":14,""DB_Result"":"""",""Data_Type"":""DECIMAL""},""Columns"":{""columnname"":null,""columnvalues"":[],""Operations"":{""initialvalue"":null,""equation"":null,""Operations"":[],""countOrSum"":[],""Task"":[],""Status"":[],""usedColumns"":null,""ConditionName"":null,""Condition"":null,""Convitionvalue"":null},""Percent"":null,""DollarValue"":null},""Hidden_Column"":false,""Condition"":{""ID"":""c6a860cf-0c8d-407c-8eeb-0e0627f79571"",""Target_Field"":null,""Condition_Type"":2,""Condition_List"":[{""ID"":""bbe88516-e0d6-4e39-8a14-8be41b4afd97"",""Target_Field"":{""DB_Source"":""Call Storage"",""Field_Name"":""Task"",""Field_Type"":2,""Field_Title"":""Task"",""Linked_Set"":false,""Data_Typev"":2,""DB_Result"":""22"",""Data_Type"":""VARCHAR""},""Condition_Type"":1,""Condition_List"":[],""Check_Method"":0,""Formula_Type"":202,""Target_Value"":""CDU"",""Check__Case_Sensitive"":false}],""Check_Method"":1,""Formula_Type"":0,""Target_Value"":"""",""Check__Case_Sensitive"":false},""Output_Format"":null,""Output_DigitsAfterDec"":2,""Order_ID"":0,""Run_After_Finished"":false},{""Title"":""Total Jobs"",""ID"":""6e7ca88d-25ab-4597-832f-f08aaf349ba0"",""Mod_Rules"":[{""ID"":""221eeafe-86b7-4f00-b0e1-65180f65152e"",""Result_Type"":1,""Action"":30001,""Example_Value"":""0"",""Action_Target_Column_ID"":""00000000-0000-0000-0000-000000000000"",""Action_Target_Field"":null}],""Example_Default"":""44"",""column_type"":7,""Field"":{""DB_Source"":""Custom"",""Field_Name"":null,""Field_Type"":0,""Field_Title"":null,""Linked_Set"":false,""Data_Typev"":14,""DB_Result"":"""",""Data_Type"":""DECIMAL""},""Columns"":{""columnname"":null,""columnvalues"":[],""Operations"":{""initialvalue"":null,""equation"":null,""Operations"":[],""countOrSum"":[],""Task"":[],""Status"":[],""usedColumns"":null,""ConditionName"":null,""Condition"":null,""Convitionvalue"":null},""Percent"":null,""DollarValue"":null},""Hidden_Column"":false,""Condition"":{""ID"":""e4b98038-f3e4-482b-ac63-e9af607fed9b"",""Target_Field"":null,""Condition_Type"":0,""Condition_List"":[],""Check_Method"":0,""Formula_Type"":0,""Target_Value"":"""",""Check__Case_Sensitive"":false},""Output_Format"":null,""Output_DigitsAfterDec"":2,""Order_ID"":0,""Run_After_Finished"":false}],""Report_Type"":2,""Links"":[{""ExampleDefault"":"""",""ID"":""c54576b3-1537-4df7-ba9b-17241c03d35a"",""Source_Field"":{""DB_Source"":""Call Storage"",""Field_Name"":""Loc_ID"",""Field_Type"":0,""Field_Title"":""Location ID"",""Linked_Set"":false,""Data_Typev"":1,""DB_Result"":"""",""Data_Type"":""bigint""},""Target_Field"":{""DB_Source"":""Location"",""Field_Name"":""Loc_ID"",""Field_Type"":0,""Field_Title"":""ID"",""Linked_Set"":false,""Data_Typev"":1,""DB_Result"":"""",""Data_Type"":""BIGINT""}}],""Selected_Sources__Titles"":[""Call Storage"",""Location""],""Selected_Sources__Primary"":""Call Storage"",""Target_Date_Type"":""Dispatched"",""Conditions"":null,""Report_Freq"":3}"

            'Send the report to the server
            WCF_Engine.SendData(20000, WCF_Engine.Sections.Location_Settings, 0, myID, {Title, reportJSON, CStr(Report_Designer_Detail.Report_Designer_Types.Location)}, {Selected_MA.AutoNum}, {Nothing})
        End If


    End Sub
End Class
End Namespace
