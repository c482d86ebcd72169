' Lists the assessments of a selected master account in a grid, and lets the user create a
' questionnaire or open an existing assessment. Each request goes out through
' IDSS.WCF_Engine.SendData with a header code (8700 create, 8710 list, 8720 open) and this page's
' id. Replies arrive on a shared Response event, are filtered by page id, and are then handled on
' the UI thread. Loading is deferred: Refresh_Screen only sets a flag while the control is hidden,
' and Screen_Viewed does the pending load.
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR.Assessments

Public Class uc_Assessment__Setup


    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Const FILE_TAG As String = "uc_Customer_Page"
    ''' <summary>
    ''' Tags every outgoing request so that Connection_Response can drop replies meant for other
    ''' pages listening to the same event.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()
    ''' <summary>
    ''' Starts True so the first Screen_Viewed loads the list, which requires Refresh_Screen to have
    ''' set Selected_MA beforehand, because Refresh_Assessments reads its AutoNum.
    ''' </summary>
    Private Refresh_Needed As Boolean = True


    ''' <summary>
    ''' Guards Setup_Screen so that Load and Screen_Viewed together attach the Response handler only
    ''' once.
    ''' </summary>
    Private Screen_Setup As Boolean = False
    Private Screen_InView As Boolean = False

    Private Sub uc_Assessment__Setup_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Screen_Setup Then
            Setup_Screen()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub
    Public Sub Shutdown()
        ' Detaches the handler attached in Setup_Screen, so replies stop reaching this control.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    Public Sub Setup_Screen()
        Screen_Setup = True

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response

        ' These column keys must match the cell names used in Refresh_List, gx_MouseUp and
        ' menu__Open_Ass; AutoNum is hidden but is read back to identify the chosen row.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Services").Caption = "Target Services"
        gx.RootTable.Columns.Add("Assessment_Type").Caption = "Assessment Type"
        gx.RootTable.Columns.Add("Last Updated")

    End Sub
    Public Sub Screen_Viewed()
        Screen_InView = True
        If Not Screen_Setup Then Setup_Screen()

        If Refresh_Needed Then
            Refresh_Assessments()
            Refresh_Needed = False
        End If
    End Sub
    Public Sub Screen_Unviewed()
        Screen_InView = False
    End Sub
    Public Sub Refresh_Screen(ByRef MA As IDSS.Master_Account.Master_Account__Detail)
        ' The first call always stores the account, and a later call reloads only when the AutoNum
        ' differs, so passing the same account again does nothing.
        If IsNothing(Selected_MA) OrElse Selected_MA.AutoNum <> MA.AutoNum Then
            Selected_MA = MA
            If Screen_InView Then
                Refresh_Assessments()
                Refresh_Needed = False
            Else
                Refresh_Needed = True
            End If
        End If


    End Sub

    Private Sub Refresh_Assessments()
        IDSS.WCF_Engine.SendData(8710, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {Selected_MA.AutoNum}, Nothing)
    End Sub

    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Exit Sub

            Select Case r.Section
                Case IDSS.WCF_Engine.Sections.Location_Settings
                    ' Invoke runs the handler on the control's UI thread and waits for it, since
                    ' the handler touches the grid, buttons and forms.
                    Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)


            End Select

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try


    End Sub
    Private Delegate Sub Connection_Response__ActionDel(r As IDSS.WCF_Engine.Request_Details)
    Private Sub Connection_Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Try
            Select Case r.Section
                Case IDSS.WCF_Engine.Sections.Location_Settings
                    Select Case r.header
                        Case 8700 'New_Assess__Request
                            ' The list is reloaded after a create.
                            buttNewAssignment.Enabled = True
                            ' Header 8700 confirms a create; re-enabling the button ends the lock
                            ' set in the menu click, and the list is reloaded to show the new
                            ' entry.
                            Refresh_Assessments()

                        Case 8710 'Assessment List
                            Decompile_Result(r.Results)

                        ' Header 8720 carries one assessment's content, with "X" marking failure;
                        ' r.l(0) holds the id sent by menu__Open_Ass and is matched against
                        ' Ass_List, and if no entry matches, nothing opens.
                        Case 8720
                            If r.Results = "X" Then
                                MessageBox.Show("Failed to load", "Open Template")
                            Else
                                For Each a In Ass_List
                                    If a.AutoNum = r.l(0) Then
                                        Dim t As New frm_Assessment(a, r.Results)
                                        t.Show()
                                        Exit Sub
                                    End If
                                Next


                            End If

                    End Select

            End Select
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try


    End Sub
    Private Sub Decompile_Result(data As String)

        ' Each reply replaces the whole list; an empty reply leaves the list empty and clears the
        ' grid.
        Ass_List.Clear()

        While data <> ""
            Dim A As New Assessment__Detail
            A.DeCompile(data)
            Ass_List.Add(A)
        End While

        Refresh_List()

    End Sub
    Private Sub Refresh_List()
        gx.ClearItems()
        For Each a In Ass_List
            Dim r As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("AutoNum").Value = a.AutoNum
            r.Cells("Assessment_Type").Value = a.getAssessment_Type
            r.Cells("Title").Value = a.Title
            r.Cells("Services").Value = a.getTarget_Services
            ' The stamp is stored as GMT and shown in local time.
            r.Cells("Last Updated").Value = a.GMT_Stamp.ToLocalTime
            r.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub

    Private Ass_List As New List(Of Assessment__Detail)
    Private Grid_Menu As ContextMenu


    Private Sub QuestionnaireToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuestionnaireToolStripMenuItem.Click
        Dim a As New Assessment__Detail
        a.Assessment_Type = 1
        a.MA_ID = Selected_MA.AutoNum
        a.Target_Services = ""
        a.Title = "New Questionnaire"

        a.Cus_Page__Enable = False
        ' The default send time is 08:00 today, local time.
        a.Cus_Page__Send_Time = New Date(Now.Year, Now.Month, Now.Day, 8, 0, 0)
        a.Cus_Page__Template = 0

        ' Stays disabled until the 8700 reply arrives, which stops duplicate creates while a
        ' request is pending.
        buttNewAssignment.Enabled = False
        IDSS.WCF_Engine.SendData(8700, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, {a.Compile}, Nothing, Nothing)


    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Exit Sub

        ' A new menu is built on every mouse-up, so the previous one is disposed here, and the
        ' Disposed handler frees the last one.
        If Grid_Menu IsNot Nothing Then Grid_Menu.Dispose()
        Dim menu As New ContextMenu()
        Grid_Menu = menu
        With menu.MenuItems
            .Add("Open " & gx.SelectedItems(0).GetRow.Cells("Title").Value, AddressOf menu__Open_Ass)

        End With
        menu.Show(sender, e.Location)
    End Sub

    Private Sub uc_Assessment__Setup_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Grid_Menu IsNot Nothing Then Grid_Menu.Dispose()
        Grid_Menu = Nothing
    End Sub

    Private Sub menu__Open_Ass(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' Reads the hidden AutoNum column to get the id of the assessment to request.
        Dim id As Long = gx.SelectedItems(0).GetRow.Cells("AutoNum").Value

        IDSS.WCF_Engine.SendData(8720, IDSS.WCF_Engine.Sections.Location_Settings, 0, my_page_id, Nothing, {id}, Nothing)

    End Sub
End Class
