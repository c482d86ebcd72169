Imports WelroTra.PRIRELOR.Reports

''' <summary>
''' Shows a published report's results for one of its subscriptions, for the current period of the
''' report's frequency: one row per result row, one column per visible report column. The results
''' come from Location_Settings 20600 (the same request as frm_Report_Designer__Chart's 20610 for the
''' current period); Chart opens them in frm_Report_Designer__Chart.
''' </summary>
Public Class frm_Report_Designer_View
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One period's reply: its date and its rows, each row mapping a column's SQL name to its text
    ''' value. Json.NET fills the public fields by name, so dt and Cols must match the reply's keys.
    ''' </summary>
    Private Class Result__Detail
        Public dt As Date
        Public Cols As New List(Of Dictionary(Of String, String))
    End Class

    Private ReadOnly Selected_Design As Designer.Report_Designer_Detail
    Private ReadOnly Subs As List(Of Designer.Sub__Detail)
    ''' <summary>
    ''' Set once per form; Connection_Response compares it with each reply's Page_ID to pick out
    ''' this form's replies from the shared response event.
    ''' </summary>
    Private ReadOnly my_page_id As Long = Get_Special_ID()
    Private Const FILE_TAG As String = "frm_Report_Designer_View"
    ''' <summary>
    ''' Holds the whole parsed reply, every period rather than only the latest, so the chart can use
    ''' it.
    ''' </summary>
    Private Last_Result As Newtonsoft.Json.Linq.JArray = Nothing

    Private WithEvents cmbSub As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 320}
    Private WithEvents buttRefresh As New Button With {.Text = "Refresh"}
    Private WithEvents buttChart As New Button With {.Text = "Chart", .Enabled = False}
    Private lblStatus As New Label With {.AutoSize = True}
    Private dgv As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}

    Public Sub New(ByVal design As Designer.Report_Designer_Detail, ByVal designSubs As List(Of Designer.Sub__Detail), ByVal targetSubID As Long)
        Selected_Design = design
        ' Items are added to cmbSub in the same order as Subs, so Selected_Sub can index Subs by
        ' the combo's SelectedIndex.
        Subs = If(designSubs, New List(Of Designer.Sub__Detail))
        Text = design.Title
        Icon = My.Resources.icon_report
        ClientSize = New Size(820, 500)

        Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .WrapContents = False}
        top.Controls.AddRange({New Label With {.Text = "Subscription", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, cmbSub, buttRefresh, buttChart, lblStatus})
        lblStatus.Margin = New Padding(6, 8, 3, 3)
        Controls.Add(dgv)
        Controls.Add(top)

        ' Hidden columns get no grid column. Each grid column's Name is the SQL name, which
        ' Show_Results uses as the key into a result row.
        For Each c As Designer.Column__Detail In design.Report.Columns
            If c.Hidden_Column Then Continue For
            dgv.Columns.Add(c.getSQLName, c.Title)
        Next

        For Each s As Designer.Sub__Detail In Subs
            cmbSub.Items.Add(s.Target_Title & " (" & s.getStatus & ")")
            ' Setting SelectedIndex here does not send a request, because the handle does not
            ' exist yet; Load makes the first request.
            If s.AutoNum = targetSubID Then cmbSub.SelectedIndex = cmbSub.Items.Count - 1
        Next
        ' If no subscription matches targetSubID, the first one is shown.
        If cmbSub.SelectedIndex < 0 AndAlso cmbSub.Items.Count > 0 Then cmbSub.SelectedIndex = 0
    End Sub

    Private Sub frm_Report_Designer_View_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The handler is on a shared event, so it is removed in FormClosing; otherwise a closed
        ' form would keep receiving replies.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        Refresh__Data()
    End Sub

    Private Sub frm_Report_Designer_View_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Function Selected_Sub() As Designer.Sub__Detail
        If cmbSub.SelectedIndex < 0 Then Return Nothing
        Return Subs(cmbSub.SelectedIndex)
    End Function

    ''' <summary>Start of the report's current period: today, this week, this month or this year.</summary>
    Private Function Period_Start() As Date
        Select Case Selected_Design.Report.Report_Freq
            Case Designer.Report__Detail.Report_Frequencies.Weekly
                Return Weekly.get_Week(Now).Start_Date
            Case Designer.Report__Detail.Report_Frequencies.Monthly
                Return New Date(Now.Year, Now.Month, 1)
            Case Designer.Report__Detail.Report_Frequencies.Yearly
                Return New Date(Now.Year, 1, 1)
            Case Else
                Return Today
        End Select
    End Function

    Private Sub Refresh__Data()
        Dim s As Designer.Sub__Detail = Selected_Sub()
        If IsNothing(s) Then
            lblStatus.Text = "No subscription"
            Exit Sub
        End If

        ' Every column, hidden ones included, is sent as a name with a trailing comma. Columns A
        ' (data), B (calculation) and C (data) give "A,C," and "B,".
        Dim cols_Data_Retreive_F As String = ""
        Dim cols_Calculate_F As String = ""
        For Each ro As Designer.Column__Detail In Selected_Design.Report.Columns
            If ro.column_type = Designer.Column_Types.Calculation Then
                cols_Calculate_F &= ro.getSQLName() & ","
            Else
                cols_Data_Retreive_F &= ro.getSQLName() & ","
            End If
        Next

        Dim startDate As Date = Period_Start()
        ' Stays disabled until the reply arrives, so repeated clicks cannot stack up requests.
        buttRefresh.Enabled = False
        lblStatus.Text = "Loading..."
        WCF_Engine.SendData(20600, WCF_Engine.Sections.Location_Settings, 0L, my_page_id,
                            {SDT(startDate), cols_Calculate_F, cols_Data_Retreive_F, SDT(startDate)},
                            {Selected_Design.AutoNum, s.Target_ID}, Nothing)
    End Sub

    Private Sub Connection_Response(r As WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Return
            ' Replies may arrive off the UI thread; Invoke runs the handling on the form's thread
            ' before it touches any controls.
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection_Response", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Connection_Response__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 20600
                    buttRefresh.Enabled = True
                    Show_Results(r.Results)
            End Select
        Catch ex As Exception
            lblStatus.Text = "Could not read the results"
            Loggingx.Logger.Record(ex, "Connection_Response__Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>Shows the rows of the latest period in the reply.</summary>
    Private Sub Show_Results(ByVal data As String)
        dgv.Rows.Clear()
        ' A null or empty reply becomes an empty array, so the "No results yet" path runs instead
        ' of a parse error.
        Last_Result = If(String.IsNullOrEmpty(data), New Newtonsoft.Json.Linq.JArray, Newtonsoft.Json.Linq.JArray.Parse(data))
        Dim results As List(Of Result__Detail) = Last_Result.ToObject(Of List(Of Result__Detail))()
        buttChart.Enabled = results.Count > 0
        If results.Count = 0 Then
            lblStatus.Text = "No results yet"
            Exit Sub
        End If

        ' When two periods share a date, OrderBy keeps their order, so the one that comes later in
        ' the reply wins.
        Dim latest As Result__Detail = results.OrderBy(Function(x) x.dt).Last
        For Each row As Dictionary(Of String, String) In latest.Cols
            Dim cells As New List(Of Object)
            For Each c As DataGridViewColumn In dgv.Columns
                Dim v As String = ""
                ' When a key is missing, TryGetValue sets v to Nothing and the cell shows empty.
                ' Extra keys that have no visible column are ignored.
                row.TryGetValue(c.Name, v)
                cells.Add(v)
            Next
            dgv.Rows.Add(cells.ToArray)
        Next
        lblStatus.Text = latest.dt.ToShortDateString & ": " & latest.Cols.Count & " rows"
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Refresh__Data()
    End Sub

    Private Sub cmbSub_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSub.SelectedIndexChanged
        ' Stops the constructor's selection from firing a request; after that, each change of
        ' subscription reloads the grid.
        If IsHandleCreated Then Refresh__Data()
    End Sub

    Private Sub buttChart_Click(sender As Object, e As EventArgs) Handles buttChart.Click
        Dim s As Designer.Sub__Detail = Selected_Sub()
        ' Last_Result can still belong to the previous subscription if a new request has not been
        ' answered yet.
        If IsNothing(s) OrElse IsNothing(Last_Result) Then Exit Sub
        Dim frm As New frm_Report_Designer__Chart(Selected_Design, Designer.Chart__Detail.Chart_Types.Line, s, Last_Result)
        frm.Show()
        frm.BringToFront()
    End Sub

End Class
