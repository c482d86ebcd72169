' Provides the editor window for one report design: Load builds the grid columns, and
' Refresh_Everything fills the columns, links, sources, conditions and preview grids from the
' shared Selected_Design.Report object. Each edit handler changes that report in place, redraws
' the grids it touches and then calls Change_Made, which sends the whole serialized report to the
' server at once. Server replies arrive on WCF_Engine.Req.Response, are matched to this form by
' myID and marshalled onto the UI thread before being handled by header. The response handler is
' attached in Load and detached in FormClosing. Only the constructor taking a design and a
' Field__Mgr sets Fields, and every source lookup depends on it.
Imports Newtonsoft.Json
Imports WelroTra.mod_GPS_MgmtApp_Com


Namespace PRIRELOR.Reports.Designer

Public Class frmReport_Edit


    ''' <summary>
    ''' Shared by every instance of the form, so the entries Load appends on each open build up for
    ''' the life of the process.
    ''' </summary>
    Public Shared TechList As New List(Of TestTech)
    Public Shared columnData As New List(Of Object)
    ''' <summary>
    ''' Shared across instances; menu__Set_Group_By points it at the report's groupBy list, which is
    ''' also this form's groupList instance.
    ''' </summary>
    Public Shared groupListnew As List(Of String) = New List(Of String)
    Public Shared reportList As New List(Of Column__Detail)
    Public Selected_Design As Report_Designer_Detail = New Report_Designer_Detail
    ''' <summary>
    ''' Seed source for NumberHigh and NumberLow.
    ''' </summary>
    Private rand As New Random()
    Public overview As ReportOverview
    Public selectedcolumn As Column__Detail
    Public groupBY As New List(Of String)
    ''' <summary>
    ''' Each group-by pick appends a field title here. The same list is assigned to the report's
    ''' groupBy.groupBy and handed to the edited column in groupByEditMenuItem_Click, so all of
    ''' these references share one instance.
    ''' </summary>
    Public groupList As New List(Of String)
    Public usedcolumns As New List(Of String)
    Public comboBox2Value As String
    Public conComboBoxValue As String
    Public condTxtBoxValue As String
    ''' <summary>
    ''' Shared flag set to the string "True" when the group-by column editor is opened.
    ''' </summary>
    Public Shared groupbyTF As String

    ''' <summary>
    ''' Catalogue of sources and fields used to resolve titles into Source__Detail objects; assigned
    ''' only by the design constructor.
    ''' </summary>
    Private Fields As Field__Mgr

    Public Event Report_Updated(Deisgn_ID As Long)
    Public Event Report_Published(Deisgn_ID As Long)

    ''' <summary>
    ''' Sent as the page id on every request this form issues; Connection__Response drops replies
    ''' whose Page_ID differs.
    ''' </summary>
    Private myID As Long = Misc.Get_Special_ID
    ''' <summary>
    ''' Resolved objects that mirror Selected_Design.Report.Selected_Sources__Titles. A title with
    ''' no match in Fields is skipped, so this list can be shorter than the title list.
    ''' </summary>
    Private Selected_Sources As New List(Of Source__Detail)


    ''' <summary>
    ''' Rebuilt on every mouse-up over the sources grid.
    ''' </summary>
    Private Menu__Data_Table_Includes As ContextMenu
    Public Event Design_Updated(Design_ID As Long)
    ''' <summary>
    ''' Set by Change_Made and cleared by a manual save.
    ''' </summary>
    Dim Change_Made__Activated As Boolean = False
    ''' <summary>
    ''' When Nothing, the preview shows one computed example row; otherwise it holds the rows
    ''' returned by Run_Today, one preview row per element.
    ''' </summary>
    Dim Report_Result As Newtonsoft.Json.Linq.JArray = Nothing

    Sub New(col As Column__Detail)
        InitializeComponent()
        selectedcolumn = col
    End Sub
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ov As ReportOverview)
        InitializeComponent()
        overview = ov
    End Sub
    ''' <summary>
    ''' The constructor the editing workflow needs: it supplies both the design being edited and the
    ''' field catalogue that Refresh_Everything and the menu builders read.
    ''' </summary>
    Sub New(test As Report_Designer_Detail, _Fields As Field__Mgr)
        InitializeComponent()
        Fields = _Fields
        Selected_Design = test
    End Sub
    ''' <summary>
    ''' Marks unsaved work, re-enables Save, then reorders the columns and sends the full report
    ''' under header 20410 with the design's AutoNum. Every edit is therefore also a save; the 20410
    ''' reply in Connection__Response__Local changes the menu text to "Saved" or "Failed to Save".
    ''' </summary>
    Private Sub Change_Made()
        Change_Made__Activated = True
        SaveToolStripMenuItem.Text = "Save"
        SaveToolStripMenuItem.Enabled = True

        ' Reordering runs before serialization so that the payload carries the column order just
        ' settled.
        Selected_Design.Report.ReOrder_Columns_By_Need()
        Dim Temp As String = JsonConvert.SerializeObject(Selected_Design.Report)
        WCF_Engine.SendData(20410, WCF_Engine.Sections.Location_Settings, 0, myID, {Temp}, {Selected_Design.AutoNum}, Nothing)
    End Sub


    ''' <summary>
    ''' Creates each grid's column set before Refresh_Everything, because the refresh methods
    ''' address cells by these exact keys.
    ''' </summary>
    Private Sub frmReport_Edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A handler on a shared request object; FormClosing removes it so a closed form is no
        ' longer called.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Dim tr As TestTech = New TestTech
        Dim ab As TestTech = New TestTech
        Dim cr As TestTech = New TestTech
        gxConditions.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxConditions.RootTable.Columns.Add("Condition")
        ' Hidden column; refresh_Conditions fills it with an empty string for each row.
        gxConditions.RootTable.Columns.Add("Check").Visible = False
        tr.Name = "Dana"
        ab.Name = "Morgan"
        cr.Name = "Casey"

        TechList.Add(tr)
        TechList.Add(ab)
        TechList.Add(cr)


        Text = Selected_Design.Title


        Dim frequencies = New List(Of String)
        Dim fDate = New List(Of String)

        frequencies.Add("Daily")
        frequencies.Add("Weekly")
        frequencies.Add("Monthly")

        gxCol_Details.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxCol_Details.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Refresh_Column_List and the column menus read these keys. The hidden ID cell holds the
        ' column Guid used for getColumn, and isError drives the red text in FormattingRow.
        gxCol_Details.RootTable.Columns.Add("Report Fields")
        gxCol_Details.RootTable.Columns.Add("Field Type")
        gxCol_Details.RootTable.Columns.Add("Hidden")
        gxCol_Details.RootTable.Columns.Add("ID").Visible = False
        gxCol_Details.RootTable.Columns.Add("isError").Visible = False

        ' These three choices feed the combo; Refresh_Everything then sets its text from the
        ' report's stored frequency.
        rangeComboBox.DataSource = frequencies

        gxLinks.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden ID cell carries the Link__Detail ID that the link menu handlers pass to
        ' getLink.
        gxLinks.RootTable.Columns.Add("ID").Visible = False
        gxLinks.RootTable.Columns.Add("From Source")
        gxLinks.RootTable.Columns.Add("Connection")
        gxLinks.RootTable.Columns.Add("To Source")


        ' No fixed columns here; Refresh_Preview rebuilds them from the report on every refresh.
        gxPreview.RootTable = New Janus.Windows.GridEX.GridEXTable

        gxSources.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxSources.RootTable.Columns.Add("Data Table")


        Refresh_Everything()
    End Sub

    ''' <summary>
    ''' Rebuilds all derived state from Selected_Design.Report: it resolves the source titles,
    ''' reconnects mod-rule targets, redraws every grid and copies the frequency, date type,
    ''' description and title into the controls. Load calls it, and so does Import after replacing
    ''' the report object.
    ''' </summary>
    Private Sub Refresh_Everything()
        Selected_Sources.Clear()
        For Each Src As String In Selected_Design.Report.Selected_Sources__Titles
            Dim Temp As Source__Detail = Fields.getSource(Src)
            If Not IsNothing(Temp) Then
                Selected_Sources.Add(Temp)
            End If
        Next

        'Make sure Mod Columns are Enacted
        For Each Col As Column__Detail In Selected_Design.Report.Columns
            For Each Mod_Rule As Mod__Detail In Col.Mod_Rules
                ' A targeting rule stores its target as Action_Target_Column_ID. When that Guid is
                ' set but the object reference is empty, as after a report is deserialized, the
                ' rule is relinked to the column with the same ID. If no column matches, the
                ' reference stays Nothing.
                If Mod_Rule.isMyTargetingField AndAlso Mod_Rule.Action_Target_Column_ID <> Guid.Empty AndAlso IsNothing(Mod_Rule.Action_Target_Column) Then
                    For Each Col2 In Selected_Design.Report.Columns
                        If Col2.ID = Mod_Rule.Action_Target_Column_ID Then
                            Mod_Rule.Action_Target_Column = Col2
                            Exit For
                        End If
                    Next
                End If
            Next
        Next

        Refresh_Column_List()
        Refresh_Set_Group_Button()
        Refresh_Preview()
        Refresh_Sources()
        Refresh_Links()
        refresh_Conditions()
        ' These assignments come from code, not the user; the combos' SelectedIndexChanged
        ' handlers check Focused so that this does not count as an edit and call Change_Made.
        rangeComboBox.Text = Selected_Design.Report.getReport_Frequency
        cmbType.Text = Selected_Design.Report.Target_Date_Type

        txtDescription.Text = Selected_Design.Description
        txtTitle.Text = Selected_Design.Title


    End Sub
    ''' <summary>
    ''' One row per report link, showing the DB_Source of the source and target fields around the
    ''' link's title.
    ''' </summary>
    Private Sub Refresh_Links()

        gxLinks.ClearItems()

        For Each L As Link__Detail In Selected_Design.Report.Links
            Dim GXR As Janus.Windows.GridEX.GridEXRow = gxLinks.AddItem
            GXR.BeginEdit()
            GXR.Cells("ID").Value = L.ID
            GXR.Cells("From Source").Value = L.Source_Field.DB_Source
            GXR.Cells("Connection").Value = L.getTitle
            GXR.Cells("To Source").Value = L.Target_Field.DB_Source
            GXR.EndEdit()
        Next

        gxLinks.AutoSizeColumns()

    End Sub
    ''' <summary>
    ''' Sorts a copy so that the report's own Columns order stays as it is. For example, Order_IDs
    ''' 3, 1, 2 are shown as 1, 2, 3. List.Sort is not stable, so columns with equal Order_IDs can
    ''' appear in any order.
    ''' </summary>
    Private Sub Refresh_Column_List()
        gxCol_Details.ClearItems()

        Dim TempList As New List(Of Column__Detail)
        TempList.AddRange(Selected_Design.Report.Columns.ToArray)

        TempList.Sort(Function(x As Column__Detail, y As Column__Detail) x.Order_ID.CompareTo(y.Order_ID))

        For Each col As Column__Detail In TempList
            Dim IsError As Boolean = col.isErrored
            Dim GXR As Janus.Windows.GridEX.GridEXRow = gxCol_Details.AddItem
            GXR.BeginEdit()
            ' A leading "!" marks an errored column in the text, in addition to the red formatting
            ' keyed off isError.
            GXR.Cells("Report Fields").Value = IIf(IsError, "!", "") & col.Title
            GXR.Cells("Field Type").Value = col.getColumnType
            GXR.Cells("ID").Value = col.ID
            GXR.Cells("Hidden").Value = IIf(col.Hidden_Column, "Hidden", "")
            GXR.Cells("isError").Value = IsError
            GXR.EndEdit()
        Next


        gxCol_Details.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Shows either a prompt or a two-line caption: the field title, then its source.
    ''' </summary>
    Private Sub Refresh_Set_Group_Button()
        If IsNothing(Selected_Design.Report.getGroup_By_Column) Then
            buttSetGroupBy.Text = "Set Group By Field"
        Else
            Dim col As Column__Detail = Selected_Design.Report.getGroup_By_Column
            buttSetGroupBy.Text = "Group By " & col.Field.Field_Title & vbCrLf & col.Field.DB_Source
        End If
    End Sub

    ''' <summary>
    ''' Replies for other pages are ignored. The rest are marshalled with Invoke because the local
    ''' handler changes controls, and Invoke waits until that handler finishes.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID <> myID Then Exit Sub
        Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Local), r)
    End Sub
    Private Sub Connection__Response__Local(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 20330
                ' On a successful publish, the design is marked Published, listeners are told, a
                ' new subscription record for the design's MA_ID is sent, and the form closes. On
                ' failure, the Publish button is enabled again so the user can retry.
                If r.Result_to_Boolean Then
                    Selected_Design.Status = Report_Designer_Detail.Report_Statuses.Published
                    RaiseEvent Report_Published(Selected_Design.AutoNum)

                    Dim sub1 As Sub__Detail = New Sub__Detail
                    sub1.MA_ID = Selected_Design.MA_ID
                    sub1.Target_ID = Selected_Design.MA_ID
                    sub1.Target_UID = Guid.Empty
                    sub1.AutoNum = 0
                    sub1.DT_Subbed_On = Now.ToUniversalTime()
                    sub1.Progress_Data = ""
                    sub1.Report_ID = Selected_Design.AutoNum
                    sub1.Sub_Status = Sub__Detail.Sub_Statuses.Ready_To_Setup
                    sub1.Target_Type = Sub__Detail.Target_Types.MA_ID

                    ' Sent with page id 0 instead of myID, and the form closes right after, so it
                    ' does not wait for this reply.
                    WCF_Engine.SendData(21600, WCF_Engine.Sections.Location_Settings, 0, 0, {Newtonsoft.Json.JsonConvert.SerializeObject(sub1)}, Nothing, Nothing)

                    Me.Close()
                Else
                    MessageBox.Show("Failed to publish report")
                    buttPublish.Enabled = True
                End If
            ' Reply to the save request sent by Change_Made and by the Save menu item; on failure
            ' Save is enabled again for a retry.
            Case 20410
                If r.Result_to_Boolean Then
                    SaveToolStripMenuItem.Text = "Saved"
                Else
                    SaveToolStripMenuItem.Text = "Failed to Save"
                    SaveToolStripMenuItem.Enabled = True
                End If
            Case 21200
                MsgBox(r.Results)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the preview columns and rows. If any column has an Order_ID above 0, the columns
    ''' are sorted by it; if all are 0, the report's list order is used. Hidden columns never get a
    ''' preview column.
    ''' </summary>
    Private Sub Refresh_Preview()

        Dim has_ordering As Boolean = False
        For Each Col As Column__Detail In Selected_Design.Report.Columns
            If Col.Order_ID > 0 Then
                has_ordering = True
                Exit For
            End If
        Next

        gxPreview.ClearItems()
        gxPreview.RootTable.Columns.Clear()
        If has_ordering Then
            Dim TempList As New List(Of Column__Detail)
            TempList.AddRange(Selected_Design.Report.Columns.ToArray)

            TempList.Sort(Function(x As Column__Detail, y As Column__Detail) x.Order_ID.CompareTo(y.Order_ID))

            For Each Column As Column__Detail In TempList
                If Not Column.Hidden_Column Then
                    ' The grid column key is the column Title, and its Tag keeps the column Guid
                    ' that gxPreview_ColumnMoved reads back.
                    gxPreview.RootTable.Columns.Add(Column.Title).Tag = Column.ID
                End If
            Next
        Else
            For Each Column As Column__Detail In Selected_Design.Report.Columns
                If Not Column.Hidden_Column Then
                    gxPreview.RootTable.Columns.Add(Column.Title).Tag = Column.ID
                End If
            Next
        End If

        ' With no run result, one example row is computed in two passes. Columns not flagged
        ' Run_After_Finished are evaluated first, and the flagged ones afterward. checkMyColumns
        ' is called on every column, hidden ones included, before any value is taken.
        If IsNothing(Report_Result) Then
            Dim GXR As Janus.Windows.GridEX.GridEXRow = gxPreview.AddItem
            GXR.BeginEdit()
            For Each Column As Column__Detail In Selected_Design.Report.Columns
                Column.checkMyColumns(Selected_Design.Report)
                If Not Column.Hidden_Column AndAlso Not Column.Run_After_Finished Then
                    Column.DB_Result = Column.getDB_Result(Nothing, True, False)
                    GXR.Cells(Column.Title).Value = Column.DB_Result
                End If
            Next

            For Each Column As Column__Detail In Selected_Design.Report.Columns
                If Not Column.Hidden_Column AndAlso Column.Run_After_Finished Then
                    Column.DB_Result = Column.getDB_Result(Nothing, False, False)
                    GXR.Cells(Column.Title).Value = Column.DB_Result
                End If
            Next

            GXR.EndEdit()
        Else
            ' Each array element is treated as a JObject and becomes one row. A cell is filled
            ' only when that object has a property named exactly like the column title; the raw
            ' value is passed through applyOutput.
            For Each Result As Newtonsoft.Json.Linq.JObject In Report_Result
                Dim GXR As Janus.Windows.GridEX.GridEXRow = gxPreview.AddItem
                GXR.BeginEdit()


                For Each Column As Column__Detail In Selected_Design.Report.Columns
                    If Not Column.Hidden_Column AndAlso Not IsNothing(Result) AndAlso Result.HasValues AndAlso Not IsNothing(Result(Column.Title)) Then
                        GXR.Cells(Column.Title).Value = Column.applyOutput(Result(Column.Title).ToString)

                    End If
                Next

                GXR.EndEdit()
            Next
        End If
        gxPreview.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Offers the two non-field column types; each menu item opens the column dialog for a new
    ''' column.
    ''' </summary>
    Private Sub addBttn_MouseDown(sender As Object, e As MouseEventArgs) Handles addBttn.MouseDown

        Dim cm As ContextMenu = New ContextMenu

        cm.MenuItems.Add("Calculation", AddressOf menu__Add_Calculation_Column)
        cm.MenuItems.Add("Show Results", AddressOf menu__Add_Results_Column)

        cm.Show(sender, e.Location)
    End Sub
    Private Sub addBttn_Click(sender As Object, e As EventArgs) Handles addBttn.Click

    End Sub

    ''' <summary>
    ''' The menu appears only while a row is selected, since every item works on the selected row's
    ''' ID.
    ''' </summary>
    Private Sub gxCol_Details_MouseDown(sender As Object, e As MouseEventArgs) Handles gxCol_Details.MouseDown

        If gxCol_Details.SelectedItems.Count = 0 Then Exit Sub

        Dim CM As ContextMenu = New ContextMenu
        Dim mi As MenuItem = New MenuItem("Edit")
        AddHandler mi.Click, AddressOf menu__Edit_Column
        CM.MenuItems.Add(mi)
        CM.MenuItems.Add("Duplicate", AddressOf menu__Dup_Column)
        CM.MenuItems.Add("-")
        Dim mi2 As MenuItem = New MenuItem("Delete")
        AddHandler mi2.Click, AddressOf menu__Delete_Column
        CM.MenuItems.Add(mi2)

        CM.Show(sender, e.Location)

    End Sub
    Private Sub gxCol_Details_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxCol_Details.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record AndAlso CBool(e.Row.Cells("isError").Value) = True Then
            e.Row.Cells("Report Fields").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.ForeColor = Color.Red}
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected column through Import, gives it a new Guid and a " Dup" suffix, and sets
    ''' Order_ID to one more than the current maximum so that it sorts last. For example, Order_IDs
    ''' 0, 2, 5 give the copy 6. If every Order_ID is 0, the copy gets 1, which switches
    ''' Refresh_Preview into sorted mode.
    ''' </summary>
    Private Sub menu__Dup_Column(sender As Object, e As EventArgs)
        Dim GXR As Janus.Windows.GridEX.GridEXRow = gxCol_Details.GetRow
        If IsNothing(GXR) Then Exit Sub
        Dim SelectedG As Guid = GXR.Cells("ID").Value

        Dim Col As Column__Detail = Selected_Design.Report.getColumn(SelectedG)
        If IsNothing(Col) Then Exit Sub

        Dim Col2 As Column__Detail = New Column__Detail
        Col2.Import(Col)
        Col2.ID = Guid.NewGuid
        Col2.Title &= " Dup"

        Dim Highest_Order_ID As Integer = 0

        For Each C As Column__Detail In Selected_Design.Report.Columns
            If C.Order_ID > Highest_Order_ID Then Highest_Order_ID = C.Order_ID
        Next
        Highest_Order_ID += 1
        Col2.Order_ID = Highest_Order_ID

        Selected_Design.Report.Columns.Add(Col2)
        Refresh_Column_List()
        Refresh_Preview()

        Change_Made()

    End Sub
    ''' <summary>
    ''' Passes the live column object to the dialog. Only DialogResult.Yes triggers a redraw and a
    ''' save; Link_Updated lets the dialog refresh links and sources while it is still open.
    ''' </summary>
    Private Sub menu__Edit_Column(sender As Object, e As EventArgs)
        Dim GXR As Janus.Windows.GridEX.GridEXRow = gxCol_Details.GetRow
        If IsNothing(GXR) Then Exit Sub
        Dim SelectedG As Guid = GXR.Cells("ID").Value

        Dim Col As Column__Detail = Selected_Design.Report.getColumn(SelectedG)
        If IsNothing(Col) Then Exit Sub

        Dim Col_Info As frmCustomFunctions = New frmCustomFunctions(Col, Fields, Selected_Design.Report, True)
        AddHandler Col_Info.Link_Updated, AddressOf Links_Updated
        If Col_Info.ShowDialog = DialogResult.Yes Then
            Refresh_Column_List()
            Refresh_Preview()
            Change_Made()
        End If
        Col_Info.Dispose()

    End Sub
    ''' <summary>
    ''' Unlike Edit, any result other than Cancel adds the column, including No.
    ''' </summary>
    Private Sub menu__Add_Results_Column(sender As Object, e As EventArgs)
        Dim Col As Column__Detail = New Column__Detail(Report_Designer_and_Related_Classes.Column_Types.Show_Results)


        Dim Col_Info As frmCustomFunctions = New frmCustomFunctions(Col, Fields, Selected_Design.Report, False)
        AddHandler Col_Info.Link_Updated, AddressOf Links_Updated
        If Col_Info.ShowDialog() <> DialogResult.Cancel Then

            Selected_Design.Report.Columns.Add(Col)
            Refresh_Column_List()
            Refresh_Preview()
            Change_Made()
        End If
        Col_Info.Dispose()
    End Sub
    Private Sub menu__Add_Calculation_Column(sender As Object, e As EventArgs)
        Dim Col As Column__Detail = New Column__Detail(Report_Designer_and_Related_Classes.Column_Types.Calculation)

        Dim Col_Info As frmCustomFunctions = New frmCustomFunctions(Col, Fields, Selected_Design.Report, False)
        AddHandler Col_Info.Link_Updated, AddressOf Links_Updated
        If Col_Info.ShowDialog <> DialogResult.Cancel Then
            Selected_Design.Report.Columns.Add(Col)
            Refresh_Column_List()
            Refresh_Preview()
            Change_Made()
        End If
        Col_Info.Dispose()
    End Sub
    ''' <summary>
    ''' Uses the first selected source as the search's starting point, so at least one source title
    ''' must be selected; indexing an empty list throws. The chosen field goes into the Tag of a new
    ''' MenuItem so that menu__Add_Column can read it the same way as a menu click.
    ''' </summary>
    Private Sub meun__Add_Column_From_List(sender As Object, e As EventArgs)

        Dim Src As Field__Detail = New Field__Detail
        Src.DB_Source = Selected_Design.Report.Selected_Sources__Titles(0)

        Dim _frmColSearch As frm_Column_Search = New frm_Column_Search(Selected_Design.Report, Fields, Src)

        If _frmColSearch.ShowDialog() = DialogResult.Yes Then
            menu__Add_Column(New MenuItem With {.Tag = _frmColSearch.getField}, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' sender is late-bound and only its Tag is read. A Nothing tag gives a custom DECIMAL
    ''' calculation column with example "0"; otherwise a regular column is built from the field and
    ''' its example is set from it.
    ''' </summary>
    Private Sub menu__Add_Column(sender As Object, e As EventArgs)


        Dim Field As Field__Detail = sender.Tag

        Dim Col As Column__Detail = New Column__Detail
        If IsNothing(Field) Then
            Col.Field = New Field__Detail
            Col.Field.Data_Type = "DECIMAL"
            Col.Field.DB_Source = "Custom"

            Col.Title = "Custom"
            Col.column_type = Column_Types.Calculation
            Col.Example_Default = "0"

        Else
            Col.Field = Field
            Col.Title = Field.Field_Title
            Col.column_type = Column_Types.Regular_Column
            Col.setExample()
        End If

        ' The Guid is assigned before the dialog opens because all later lookups, such as
        ' getColumn and the grid's ID cell, go by ID.
        Col.ID = Guid.NewGuid

        Dim Col_Info As frmCustomFunctions = New frmCustomFunctions(Col, Fields, Selected_Design.Report, False)
        AddHandler Col_Info.Link_Updated, AddressOf Links_Updated

        If Col_Info.ShowDialog <> DialogResult.Cancel Then

            Selected_Design.Report.Columns.Add(Col)
            Refresh_Column_List()
            Refresh_Preview()
            Change_Made()
        End If
        Col_Info.Dispose()
    End Sub
    ''' <summary>
    ''' Called by the column dialogs when links change; it re-resolves the source titles and redraws
    ''' only the links and sources grids.
    ''' </summary>
    Private Sub Links_Updated()
        Selected_Sources.Clear()
        For Each Src As String In Selected_Design.Report.Selected_Sources__Titles

            Dim Temp As Source__Detail = Fields.getSource(Src)
            If Not IsNothing(Temp) Then
                Selected_Sources.Add(Temp)
            End If
        Next

        Refresh_Links()
        Refresh_Sources()
    End Sub

    ''' <summary>
    ''' Deletes by the Guid in the hidden ID cell, saves, then redraws both grids.
    ''' </summary>
    Private Sub menu__Delete_Column(sender As Object, e As EventArgs)
        Dim GXR As Janus.Windows.GridEX.GridEXRow = gxCol_Details.GetRow
        If IsNothing(GXR) Then Exit Sub
        Dim SelectedG As Guid = GXR.Cells("ID").Value
        Selected_Design.Report.Delete_Column(SelectedG)

        Change_Made()

        Refresh_Preview()
        Refresh_Column_List()
    End Sub
    ''' <summary>
    ''' Builds a one-item menu that opens the group-by column editor.
    ''' </summary>
    Private Sub groupBybttn_MouseDown(sender As Object, e As MouseEventArgs)
        Dim groupByMenu As ContextMenu = New ContextMenu
        Dim editGroupByMenu As MenuItem = New MenuItem("Edit Selected GroupBy")
        AddHandler editGroupByMenu.Click, AddressOf groupByEditMenuItem_Click
        groupByMenu.MenuItems.Add(editGroupByMenu)
        groupByMenu.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Looks up a column through Fields by the report's current groupedBy title, gives it this
    ''' form's groupList as its column values, and opens the editor without blocking. The shared
    ''' groupbyTF flag is set to "True" before the editor is shown.
    ''' </summary>
    Private Sub groupByEditMenuItem_Click(sender As Object, e As EventArgs)
        columnData.Clear()

        Dim editcolumn As Column__Detail = Fields.getdesignrowbyTitle(Selected_Design.Report.groupBy.groupedBy)
        editcolumn.Columns.columnvalues = groupList

        Dim frmcol As frmCustomFunctions = New frmCustomFunctions(editcolumn, Fields, Selected_Design.Report, True)
        AddHandler frmcol.Link_Updated, AddressOf Links_Updated
        groupbyTF = "True"

        frmcol.Show()
        frmcol.BringToFront()
    End Sub

    ''' <summary>
    ''' Pending messages are processed first, then the shared response handler is detached.
    ''' </summary>
    Private Sub frmReport_Edit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        mod_General.DoEvents()

        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    ''' <summary>
    ''' Sends the same request as Change_Made but without reordering the columns. Save stays
    ''' disabled until the 20410 reply arrives.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        SaveToolStripMenuItem.Text = "Saving.."

        Dim Temp As String = JsonConvert.SerializeObject(Selected_Design.Report)

        WCF_Engine.SendData(20410, WCF_Engine.Sections.Location_Settings, 0, myID, {Temp}, {Selected_Design.AutoNum}, Nothing)
        SaveToolStripMenuItem.Enabled = False

        Change_Made__Activated = False
    End Sub


    ''' <summary>
    ''' Adds one submenu per selected source, with each field item tagged by its Field__Detail. A
    ''' source with more than 22 fields is split into groups of 22, each labelled "first - last".
    ''' For example, 50 fields give groups of 22, 22 and 6. When NumbersOnly is set, fields that are
    ''' not numbers are skipped before the count.
    ''' </summary>
    Private Sub menu__Columns__Setup(m As Object, onclick As EventHandler, Optional NumbersOnly As Boolean = False)
        For Each Col As Source__Detail In Fields.Source_List
            If Not Selected_Design.Report.Selected_Sources__Titles.Contains(Col.Title) Then Continue For
            Dim mi As MenuItem = New MenuItem(Col.Title)
            If Col.Fields.Count > 22 Then

                Dim Temp As String = ""
                Dim Temp2 As String = ""
                Dim num As Integer = 0
                Dim New_Column As Boolean = True
                Dim Menu_Item As MenuItem = New MenuItem

                For Each Field As Field__Detail In Col.Fields
                    If NumbersOnly Then
                        If Not Field.isNumber Then Continue For
                    End If

                    If New_Column Then
                        Temp = Field.Field_Title
                        New_Column = False
                        Menu_Item = New MenuItem
                        num = 0
                    End If

                    Menu_Item.MenuItems.Add(Field.Field_Title, onclick).Tag = Field
                    num += 1


                    ' A full group is closed with its label and attached, and the next field
                    ' starts a new group. Any partial group left over is attached after the loop.
                    If num = 22 Then
                        Menu_Item.Text = Temp & "   -   " & Field.Field_Title
                        mi.MenuItems.Add(Menu_Item)
                        New_Column = True
                    End If
                    Temp2 = Field.Field_Title
                Next
                If num > 0 Then
                    Menu_Item.Text = Temp & "   -   " & Temp2
                    mi.MenuItems.Add(Menu_Item)
                End If

            Else
                For Each Field As Field__Detail In Col.Fields
                    mi.MenuItems.Add(Field.Field_Title, onclick).Tag = Field
                Next
            End If
            m.MenuItems.Add(mi)

        Next
    End Sub
    ''' <summary>
    ''' The menu lists the fields of the selected sources; choosing one calls menu__Set_Group_By
    ''' with that field in the item's Tag.
    ''' </summary>
    Private Sub buttSetGroupBy_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttSetGroupBy.MouseUp
        Dim m As ContextMenu = New ContextMenu

        menu__Columns__Setup(m, AddressOf menu__Set_Group_By, False)

        m.Show(DirectCast(sender, Control), e.Location)
    End Sub
    Private Sub buttSetGroupBy_Click(sender As Object, e As EventArgs) Handles buttSetGroupBy.Click


    End Sub


    ''' <summary>
    ''' setGroup_By is called only for the Single_Group_By and Global_Report_By_Location report
    ''' types. Every type still records groupedBy, appends to groupList (repeats included) and makes
    ''' the field's source the primary source.
    ''' </summary>
    Private Sub menu__Set_Group_By(sender As Object, e As EventArgs)

        Dim Sel As Field__Detail = sender.Tag
        If IsNothing(Sel) Then Exit Sub

        If Selected_Design.Report_Type = Report_Types.Single_Group_By Or Selected_Design.Report_Type = Report_Types.Global_Report_By_Location Then
            Selected_Design.Report.setGroup_By(Sel)
        End If

        Selected_Design.Report.groupBy.groupedBy = Sel.Field_Title
        groupList.Add(Sel.Field_Title)
        Selected_Design.Report.groupBy.groupedBy = Sel.Field_Title
        Selected_Design.Report.groupBy.groupBy = groupList
        ' The shared field now refers to the same list instance as groupList.
        frmReport_Edit.groupListnew = Selected_Design.Report.groupBy.groupBy

        Selected_Design.Report.Selected_Sources__Primary = Sel.DB_Source

        Refresh_Set_Group_Button()

        Change_Made()
        Refresh_Column_List()
    End Sub
    ''' <summary>
    ''' The clicked item's text is a source title, resolved through Fields; the object and its title
    ''' are added together so the two lists stay in step.
    ''' </summary>
    Private Sub menu__Data_Table_Includes__New_Source(sender As Object, e As EventArgs)
        Dim Col As Source__Detail = Fields.getSource(sender.Text)
        If IsNothing(Col) Then Exit Sub
        Selected_Sources.Add(Col)
        Selected_Design.Report.Selected_Sources__Titles.Add(Col.Title)

        Refresh_Sources()
        Change_Made()
    End Sub
    Private Sub menu__Data_Table_Includes__Remove_Source(sender As Object, e As EventArgs)
        Dim Col As Source__Detail = Fields.getSource(sender.Text)
        If IsNothing(Col) Then Exit Sub

        Selected_Sources.Remove(Col)
        Selected_Design.Report.Selected_Sources__Titles.Remove(Col.Title)

        Refresh_Sources()
        Change_Made()
    End Sub
    Private Sub Refresh_Sources()
        gxSources.ClearItems()

        For Each S As Source__Detail In Selected_Sources
            Dim GXR As Janus.Windows.GridEX.GridEXRow = gxSources.AddItem
            GXR.BeginEdit()
            GXR.Cells("Data Table").Value = S.Title
            GXR.EndEdit()
        Next
        gxSources.AutoSizeColumns()
    End Sub

    Private Sub gxSources_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSources.MouseUp
        ' Each item's text is the source title that the two menu handlers look up.
        Menu__Data_Table_Includes = New ContextMenu
        Dim mi_Add As MenuItem = Menu__Data_Table_Includes.MenuItems.Add("Add")
        Dim mi_Remove As MenuItem = Menu__Data_Table_Includes.MenuItems.Add("Remove")
        ' Each known source appears exactly once: under Remove if its title is already selected,
        ' and under Add otherwise.
        For Each Src As Source__Detail In Fields.Source_List
            If Selected_Design.Report.Selected_Sources__Titles.Contains(Src.Title) Then
                mi_Remove.MenuItems.Add(Src.Title, AddressOf menu__Data_Table_Includes__Remove_Source)
            Else
                mi_Add.MenuItems.Add(Src.Title, AddressOf menu__Data_Table_Includes__New_Source)
            End If
        Next
        Menu__Data_Table_Includes.Show(sender, e.Location)
    End Sub
    Private Sub gxSources_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxSources.FormattingRow


    End Sub

    ''' <summary>
    ''' NextDouble returns a value in [0, 1), so the result falls between 20 and 30 and is rounded
    ''' to two places. For example, 0.4567 gives 24.567, which rounds to 24.57.
    ''' </summary>
    Public ReadOnly Property NumberHigh As Double
        Get
            Return Math.Round(20 + (rand.NextDouble * 10), 2)
        End Get
    End Property

    ''' <summary>
    ''' Falls between 10 and 20, so it never exceeds NumberHigh, whose range starts at 20.
    ''' </summary>
    Public ReadOnly Property NumberLow As Double
        Get
            Return Math.Round(10 + (rand.NextDouble * 10), 2)
        End Get
    End Property
    ''' <summary>
    ''' The Focused check keeps assignments made in code, such as in Refresh_Everything, from being
    ''' saved as edits.
    ''' </summary>
    Private Sub rangeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rangeComboBox.SelectedIndexChanged
        If rangeComboBox.Focused Then
            Selected_Design.Report.setReport_Frequency(rangeComboBox.Text)
            Change_Made()
        End If

    End Sub
    Private Sub gxLinks_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLinks.FormattingRow
    End Sub
    Private Sub gxLinks_MouseUp(sender As Object, e As MouseEventArgs) Handles gxLinks.MouseUp
        If gxLinks.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The first selected row's hidden ID identifies the link. The link's own title item and
        ' the Edit item both open the editor.
        Dim GX As Link__Detail = Selected_Design.Report.getLink(gxLinks.SelectedItems(0).GetRow().Cells("ID").Value)

        If IsNothing(GX) Then Exit Sub

        Dim cm As ContextMenu = New ContextMenu()
        cm.MenuItems.Add(GX.getTitle, AddressOf menu__Edit_Link)
        cm.MenuItems.Add("-")
        cm.MenuItems.Add("Create New", Sub() menu__Add_Link())
        cm.MenuItems.Add("Edit", AddressOf menu__Edit_Link)
        cm.MenuItems.Add("-")
        cm.MenuItems.Add("Delete", AddressOf menu__Delete_Link)
        cm.Show(sender, e.Location)

    End Sub
    Private Sub buttAddLink_Click(sender As Object, e As EventArgs) Handles buttAddLink.Click

        menu__Add_Link()

    End Sub
    ''' <summary>
    ''' Removes the link, then drops its target source only when hasSource reports that nothing else
    ''' still uses it. If Fields has no match for the source, the raw DB_Source title is removed
    ''' instead.
    ''' </summary>
    Private Sub menu__Delete_Link(sender As Object, e As EventArgs)
        If gxLinks.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim L As Link__Detail = Selected_Design.Report.getLink(gxLinks.SelectedItems(0).GetRow().Cells("ID").Value)
        If IsNothing(L) Then Exit Sub
        Selected_Design.Report.removeLink(L)

        If Not Selected_Design.Report.hasSource(L.Target_Field.DB_Source, L.ID) Then
            Dim temp As Source__Detail = Fields.getSource(L.Target_Field.DB_Source)
            Selected_Sources.Remove(temp)
            Selected_Design.Report.Selected_Sources__Titles.Remove(If(IsNothing(temp), L.Target_Field.DB_Source, temp.Title))
            Refresh_Sources()
        End If

        Refresh_Links()
        Change_Made()
    End Sub
    ''' <summary>
    ''' Requires a group-by column, because the link editor is anchored on that column's source;
    ''' without one, nothing happens. The edited fields are copied onto the existing link, so its ID
    ''' stays the same.
    ''' </summary>
    Private Sub menu__Edit_Link(sender As Object, e As EventArgs)
        If gxLinks.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim L As Link__Detail = Selected_Design.Report.getLink(gxLinks.SelectedItems(0).GetRow().Cells("ID").Value)
        Dim Column As Column__Detail = Selected_Design.Report.getGroup_By_Column()
        If IsNothing(Column) Then Exit Sub

        Dim Column_Source As Source__Detail = Fields.getSource(Column.Field.DB_Source)
        Dim Link_Editor As frm_Link = New frm_Link(Fields, Column_Source, L)
        If Link_Editor.ShowDialog() <> DialogResult.Cancel Then
            Dim Existing_Source As Source__Detail = Fields.getSource(L.Target_Field.DB_Source)
            Dim Temp As Link__Detail = Link_Editor.getLink
            L.Target_Field = Temp.Target_Field
            L.Source_Field = Temp.Source_Field
            L.ExampleDefault = Temp.ExampleDefault

            ' The old target source is dropped only if the target changed and no other link still
            ' uses it; the new target is added below if it is missing.
            If Temp.Target_Field.DB_Source <> Existing_Source.Title AndAlso Not Selected_Design.Report.hasSource(Existing_Source.Title, L.ID) Then
                Selected_Sources.Remove(Existing_Source)
                Selected_Design.Report.Selected_Sources__Titles.Remove(Existing_Source.Title)

            End If

            If Not Selected_Design.Report.Selected_Sources__Titles.Contains(Temp.Target_Field.DB_Source) Then
                Dim t As Source__Detail = Fields.getSource(Temp.Target_Field.DB_Source)
                If Not IsNothing(t) Then
                    Selected_Sources.Add(t)
                    Selected_Design.Report.Selected_Sources__Titles.Add(t.Title)
                End If
            End If

            Refresh_Sources()
            Refresh_Links()

            Change_Made()
        End If
        Link_Editor.Dispose()
    End Sub

    ''' <summary>
    ''' Also needs a group-by column. The new link's target source is selected automatically when
    ''' Fields knows it.
    ''' </summary>
    Private Sub menu__Add_Link()
        Dim Column As Column__Detail = Selected_Design.Report.getGroup_By_Column()
        If IsNothing(Column) Then Exit Sub

        Dim Column_Source As Source__Detail = Fields.getSource(Column.Field.DB_Source)
        Dim Link_Editor As frm_Link = New frm_Link(Fields, Column_Source)
        If Link_Editor.ShowDialog() <> DialogResult.Cancel Then
            Dim Temp As Link__Detail = Link_Editor.getLink
            Selected_Design.Report.Links.Add(Temp)
            If Not Selected_Design.Report.Selected_Sources__Titles.Contains(Temp.Target_Field.DB_Source) Then
                Dim t As Source__Detail = Fields.getSource(Temp.Target_Field.DB_Source)
                If Not IsNothing(t) Then
                    Selected_Sources.Add(t)
                    Selected_Design.Report.Selected_Sources__Titles.Add(t.Title)
                    Refresh_Sources()
                End If
            End If

            Refresh_Links()

            Change_Made()
        End If
        Link_Editor.Dispose()
    End Sub
    ''' <summary>
    ''' Exports only the Report object, not the design's title or description, and then opens the
    ''' folder with the file selected.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Dim Temp As String = JsonConvert.SerializeObject(Selected_Design.Report)

        Dim Save_File_Dialog As SaveFileDialog = New SaveFileDialog With {.Filter = "JSON Files (*.json)|*.json|All Files (*.*)|*.*", .Title = "Export Report", .DefaultExt = "json", .AddExtension = True, .FileName = Selected_Design.Title & ".json"}

        Save_File_Dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If Save_File_Dialog.ShowDialog() = DialogResult.Cancel Then Exit Sub

        System.IO.File.WriteAllText(Save_File_Dialog.FileName, Temp)

        Misc.openFolder_Select(Save_File_Dialog.FileName)

    End Sub

    ''' <summary>
    ''' Replaces the report object as a whole. Refresh_Everything then relinks the mod rules and
    ''' redraws everything. No request is sent, so the server gets the imported report on the next
    ''' edit or Save.
    ''' </summary>
    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click
        Dim Open_File_Dialog As OpenFileDialog = New OpenFileDialog With {.Filter = "JSON Files (*.json)|*.json|All Files (*.*)|*.*", .Title = "Import Report", .DefaultExt = "json", .AddExtension = True, .FileName = Selected_Design.Title & ".json"}


        Open_File_Dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If Open_File_Dialog.ShowDialog() = DialogResult.Cancel Then Exit Sub

        Dim json As String = System.IO.File.ReadAllText(Open_File_Dialog.FileName)

        Selected_Design.Report = JsonConvert.DeserializeObject(Of Report__Detail)(json)
        Refresh_Everything()

    End Sub

    Private Sub gxCol_Details_MouseUp(sender As Object, e As MouseEventArgs) Handles gxCol_Details.MouseUp

    End Sub

    ''' <summary>
    ''' Creates the condition container on first use. The dialog starts from the first selected
    ''' source, so a source must be selected.
    ''' </summary>
    Private Sub buttAddCondition_Click(sender As Object, e As EventArgs) Handles buttAddCondition.Click
        If IsNothing(Selected_Design.Report.Conditions) Then Selected_Design.Report.Conditions = New Condition__Detail


        Dim Src As Field__Detail = New Field__Detail
        Src.DB_Source = Selected_Design.Report.Selected_Sources__Titles(0)
        Src.Field_Title = ""

        Dim frm As frm_Set_Conditions = New frm_Set_Conditions(Fields, Selected_Design.Report, Selected_Design.Report.Conditions, Src)

        If frm.ShowDialog <> DialogResult.Cancel Then
            refresh_Conditions()
            Change_Made()
        End If
    End Sub
    ''' <summary>
    ''' One row per entry in Condition_List, showing its short form; a report without conditions
    ''' leaves the grid empty.
    ''' </summary>
    Private Sub refresh_Conditions()
        gxConditions.ClearItems()
        If Not IsNothing(Selected_Design.Report.Conditions) Then
            For Each con As Condition__Detail In Selected_Design.Report.Conditions.Condition_List
                Dim GXR As Janus.Windows.GridEX.GridEXRow = gxConditions.AddItem
                GXR.BeginEdit()
                GXR.Cells("Condition").Value = con.getShort
                GXR.Cells("Check").Value = ""
                GXR.EndEdit()
            Next
            gxConditions.AutoSizeColumns()
        End If
    End Sub

    Private Sub gxPreview_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxPreview.FormattingRow

    End Sub

    ''' <summary>
    ''' Copies each preview column's position back into the matching report column's Order_ID, so
    ''' dragging the third column to the front gives positions 0, 1, 2. Hidden columns are not in
    ''' the preview and keep their Order_ID.
    ''' </summary>
    Private Sub gxPreview_ColumnMoved(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxPreview.ColumnMoved
        For Each Clm As Janus.Windows.GridEX.GridEXColumn In gxPreview.RootTable.Columns
            Dim ID As Guid = Clm.Tag
            Dim Col As Column__Detail = Selected_Design.Report.getColumn(ID)

            If Not IsNothing(Clm) Then
                Col.Order_ID = Clm.Position
            End If
        Next

        Refresh_Column_List()
        Change_Made()
    End Sub
    ''' <summary>
    ''' The call waits for the answer. A null or empty answer leaves the current preview in place;
    ''' otherwise the answer is parsed as an array and shown as rows.
    ''' </summary>
    Private Sub buttRunReport_Click(sender As Object, e As EventArgs) Handles buttRunReport.Click
        Dim ans As String = WCF_Temp.Run_Today(Selected_Design.AutoNum, Selected_Design.MA_ID)

        If Not String.IsNullOrEmpty(ans) Then
            Report_Result = Newtonsoft.Json.Linq.JArray.Parse(ans)
            Refresh_Preview()
        End If
    End Sub
    Private Sub buttRunReport_Options_Click(sender As Object, e As EventArgs) Handles buttRunReport_Options.Click

    End Sub

    Private Sub buttRunReport_Options_MouseUp(sender As Object, e As MouseEventArgs) Handles buttRunReport_Options.MouseUp
        Dim cm As New ContextMenu


        cm.MenuItems.Add("Show Example instead of Report", AddressOf menu__Report_Clear)

        cm.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Clearing the result makes Refresh_Preview go back to the single example row.
    ''' </summary>
    Private Sub menu__Report_Clear(sender As Object, e As EventArgs)
        Report_Result = Nothing
        Refresh_Preview()
    End Sub

    Private Sub PublishToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same Focused check as the frequency combo, so only user changes are saved.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        If cmbType.Focused Then
            Selected_Design.Report.Target_Date_Type = cmbType.Text
            Change_Made()
        End If

    End Sub

    ''' <summary>
    ''' Only Yes proceeds; No and Cancel do nothing. The request carries the frequency and the
    ''' current user's ID, and its reply is handled under case 20330.
    ''' </summary>
    Private Sub buttPublish_Click(sender As Object, e As EventArgs) Handles buttPublish.Click


        If MessageBox.Show("Are you sure you want to Publish this report?  Once a report has been published it can not be adjusted.", "Publish Report", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            Dim p(1) As String
            p(0) = Selected_Design.Report.getReport_Frequency
            p(1) = mod_Local.My_Settings.MeMe.ID
            WCF_Engine.SendData(20330, WCF_Engine.Sections.Location_Settings, 0, myID, p, {Selected_Design.AutoNum}, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Shows the current length against 500 characters.
    ''' </summary>
    Private Sub txtDescription_TextChanged(sender As Object, e As EventArgs) Handles txtDescription.TextChanged
        lblDescription.Text = txtDescription.Text.Length & " / 500"
    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged

    End Sub
    ''' <summary>
    ''' Compares trimmed text, so a change made only of spaces sends nothing. A changed title goes
    ''' out as its own request under header 20420 instead of the whole report, and Design_Updated is
    ''' raised.
    ''' </summary>
    Private Sub txtTitle_Leave(sender As Object, e As EventArgs) Handles txtTitle.Leave
        If Selected_Design.Title = txtTitle.Text.Trim Then Exit Sub

        Selected_Design.Title = txtTitle.Text.Trim

        Dim p(0) As String
        p(0) = Selected_Design.Title

        WCF_Engine.SendData(20420, WCF_Engine.Sections.Location_Settings, 0, myID, p, {Selected_Design.AutoNum}, Nothing)

        RaiseEvent Design_Updated(Selected_Design.AutoNum)
    End Sub

    ''' <summary>
    ''' Works like txtTitle_Leave, but for the description under header 20430.
    ''' </summary>
    Private Sub txtDescription_Leave(sender As Object, e As EventArgs) Handles txtDescription.Leave
        If Selected_Design.Description = txtDescription.Text.Trim Then Exit Sub

        Selected_Design.Description = txtDescription.Text.Trim
        Dim p(0) As String
        p(0) = Selected_Design.Description

        WCF_Engine.SendData(20430, WCF_Engine.Sections.Location_Settings, 0, myID, p, {Selected_Design.AutoNum}, Nothing)

        RaiseEvent Design_Updated(Selected_Design.AutoNum)

    End Sub
End Class
End Namespace
