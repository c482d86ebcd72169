' Drives a hidden WebView2 page through numbered stages to sign in to a support website, look up
' purchase orders and submit invoices for jobs, reporting each outcome through events. Check and
' Submit_This fill the target_* fields, choose a starting iStage and navigate. Each
' NavigationCompleted reads the page body into HTML_Page and calls Process_Step, which acts on the
' current stage, sets the next one and usually starts another navigation. Start must run first,
' since it loads Settings and the per-location credential list that Check relies on. A second
' handler, using the same stage numbers, works a WebBrowser control and uses one-shot timers for
' its clicks.
Namespace PRIRELOR.Acc_Rec
Public Class Sybevia_Sync
    ''' <summary>
    ''' Created in New and placed on Site_Form; this is the browser that Process_Step scripts, while
    ''' wb is touched only by the WebBrowser handler and the timers.
    ''' </summary>
    Private wv As Microsoft.Web.WebView2.WinForms.WebView2
    Private wb As WebBrowser
    Private Const USE_WEBVIEW_INSTEAD As Boolean = True
    ''' <summary>
    ''' Unescaped body HTML of the last loaded page, written by set_SourceDoc just before it calls
    ''' Process_Step, which then searches it for marker text.
    ''' </summary>
    Private HTML_Page As String = ""

    ''' <summary>
    ''' Current step of the page flow: 0 login page, 1 login result, 5 search, 6 search result, 7
    ''' detour back to search, 20 fill the submit form, 21 read the submit result, 10004 after
    ''' logout, 50 result already reported; -1 or any unlisted value makes Process_Step do nothing.
    ''' </summary>
    Private iStage As Integer
    Private login_user As String
    Private login_pw As String
    ''' <summary>
    ''' True when the next Check must sign in before searching; Start sets it, a login click clears
    ''' it, and in multi-location mode Check sets it only when the account changes.
    ''' </summary>
    Private login_required As Boolean
    Private lblStatus As Label

    Public Event Incorrect_User_PW()
    Public Event Failed()
    Public Event Ready_For_Job()
    Public Event Failed_To_Locate(ByVal uid As Guid)
    Public Event Status_Update(ByVal r As Sybevia_AR__Detail)
    Public Event Tax_Apply__Failed(x As Pull_Detail, reason As String)

    ''' <summary>
    ''' Per-job state read by later stages; each Check or Submit_This overwrites it, so a new call
    ''' replaces whatever job was in progress.
    ''' </summary>
    Private target_PO As String
    Private target_ID As Guid
    Private target_Amt As Decimal
    Private target_Inv_Num As String
    Private target_Mileage As Integer
    Private target_VIN As String
    Private target_Loc_ID As Long
    Private target_SubArea As String

    Private issues_Results As frm_Sybevia_Sync__Results = Nothing
    ''' <summary>
    ''' Credentials per location, rebuilt from Settings.Multi_Loc_Data on each Start and searched by
    ''' Loc_ID in Check.
    ''' </summary>
    Friend Multi_Loc_List As New List(Of User_PW__Detail)
    Private Multi_Loc_Active As Boolean

    ''' <summary>
    ''' Account last chosen in multi-location mode; Check compares against it to skip a new login,
    ''' and Start reuses it as the current credentials.
    ''' </summary>
    Private Last_Login As String = ""
    Private Last_PW As String = ""

    ''' <summary>
    ''' Site_Form is created by its field initializer before this body runs, so it can be filled
    ''' here; it stays hidden until Show, and its Close button only hides it, leaving the control
    ''' and its loaded page in place.
    ''' </summary>
    Public Sub New(ByRef lblStatus_Update As Label)
        lblStatus = lblStatus_Update

        wv = New Microsoft.Web.WebView2.WinForms.WebView2
        Site_Form.Controls.Add(wv)
        Call WebView.Setup(wv, "SybeviaSync")
        wv.Dock = DockStyle.Fill

        Site_Form.Visible = False
        Site_Form.ControlBox = False
        Site_Form.Size = New Size(800, 670)
        Site_Form.Text = "Sybevia Support Website"
        Dim bt As New Button
        Site_Form.Controls.Add(bt)
        bt.Dock = DockStyle.Top
        bt.Text = "Close"
        AddHandler bt.Click, AddressOf Site_Form__Close
        ' Every completed navigation feeds the stage flow through set_SourceDoc.
        AddHandler wv.NavigationCompleted, AddressOf wv__NavigationCompleted
        login_user = ""
        login_pw = ""
    End Sub

#Region "Mass Scan Jobs"
    Friend Running_Mass_Scan As Boolean = False
    Friend Mass_Scan_Jobs As New List(Of Pull_Detail)
    Friend Mass_Scan_Target As Pull_Detail = Nothing
    ''' <summary>
    ''' Removes every job with the target's Call_UID; idx only advances when nothing is removed, so
    ''' adjacent matches are not skipped. For [A, T, T, B] with target T, idx 1 removes T twice,
    ''' then B at idx 1 ends the loop with [A, B]. Does nothing when there is no target.
    ''' </summary>
    Friend Sub Mass_Scan__Cleanup_Target()
        If Not IsNothing(Mass_Scan_Target) Then
            Dim idx As Integer = 0
            While idx <= Mass_Scan_Jobs.Count - 1
                If Mass_Scan_Jobs(idx).Call_UID = Mass_Scan_Target.Call_UID Then
                    Mass_Scan_Jobs.RemoveAt(idx)
                Else
                    idx += 1
                End If
            End While
        End If
    End Sub

#End Region

    Private Site_Form As New Form
    ''' <summary>
    ''' Hides rather than closes, so the form and its WebView2 remain usable for later jobs; Close
    ''' is what disposes them.
    ''' </summary>
    Private Sub Site_Form__Close(sender As Object, e As System.EventArgs)
        Me.Site_Form.Visible = False
    End Sub

    Public Sub Show()
        Site_Form.Visible = True
        Site_Form.BringToFront()
    End Sub

    ''' <summary>
    ''' Loaded by Start from My.Settings; Check, Submit_This and stage 20 read the login, mileage
    ''' and tax choices from it.
    ''' </summary>
    Friend Settings As New Settings__Details

    ''' <summary>
    ''' Returns False only in single-account mode when the stored username or password is empty;
    ''' otherwise resets to stage 0, raises Ready_For_Job and returns True.
    ''' </summary>
    Public Function Start() As Boolean
        ' Appending "" turns a Nothing setting into an empty string before parsing.
        Dim tmp As String = My.Settings.Sybevia_Settings & ""
        Call Settings.DeCompile(tmp)

        ' The credentials are picked before Multi_Loc_Active is reloaded below, so this branch
        ' reads the mode from the current settings directly.
        If Settings.Multi_Loc_Enabled Then
            login_user = Last_Login
            login_pw = Last_PW
        Else
            login_user = Settings.Username
            login_pw = Settings.PW

        End If

        Running_Mass_Scan = False
        Mass_Scan_Jobs.Clear()
        login_required = True

        Multi_Loc_Active = Settings.Multi_Loc_Enabled

        tmp = Settings.Multi_Loc_Data
        Multi_Loc_List.Clear()
        While Not String.IsNullOrEmpty(tmp)
            Dim remote As New User_PW__Detail
            Call remote.DeCompile(tmp)
            Multi_Loc_List.Add(remote)
        End While

        ' In multi-location mode empty credentials pass here, because Check picks them per
        ' location.
        If (String.IsNullOrEmpty(login_user) Or String.IsNullOrEmpty(login_pw)) _
            And Not Multi_Loc_Active Then Return False

        iStage = 0
        RaiseEvent Ready_For_Job()
        Return True
    End Function

    ''' <summary>
    ''' Stage -1 matches no case in Process_Step, so a page that still finishes loading is ignored.
    ''' </summary>
    Public Sub Hault()
        iStage = -1
        wv.Stop()
    End Sub

    ''' <summary>
    ''' Starts a purchase-order lookup; the answer arrives later as Status_Update, Failed_To_Locate,
    ''' Incorrect_User_PW or Failed.
    ''' </summary>
    Public Sub Check(ByVal po As String, ByVal UID As Guid, ByVal Loc_ID As Long)
        lblStatus.Text = "Checking on " & po
        target_PO = po
        target_ID = UID
        target_Loc_ID = Loc_ID
        ' In multi-location mode, a Loc_ID with no entry in Multi_Loc_List is reported through
        ' Failed_To_Locate. Signing in again is skipped when
        ' consecutive POs use the same account.
        If Multi_Loc_Active Then
            Dim remote As User_PW__Detail = get_Multi_Loc_Item(target_Loc_ID)
            If IsNothing(remote) Then
                RaiseEvent Failed_To_Locate(target_ID)
                Exit Sub
            End If
            If Last_Login <> remote.User Or Last_PW <> remote.PW Then
                login_required = True
                login_user = remote.User
                login_pw = remote.PW
                Last_Login = remote.User
                Last_PW = remote.PW
            Else
                login_required = False
            End If
        End If
        ' The submit page is the entry point for signing in: stage 0 logs in there, or logs out
        ' first when another account is active. With no login needed, the search page is loaded
        ' straight at stage 5.
        If login_required Then
            iStage = 0
            Goto_Page("https://www.agerosupport.com/Authenticated/Townet/SubmitInvoice.aspx")
        Else
            iStage = 5
            Goto_Page("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
        End If
    End Sub

    ''' <summary>
    ''' When the control already shows exactly this URL, no navigation happens and the current page
    ''' is processed at the present stage; a null Source always navigates.
    ''' </summary>
    Private Sub Goto_Page(ByVal url As String)
        If IsNothing(wv.Source) Then GoTo l0
        If wv.Source.OriginalString = url Then
            Call Process_Step()
            Exit Sub
        End If
l0:
        wv.Source = New Uri(url)
    End Sub

    ''' <summary>
    ''' Returns the first entry for the location, or Nothing; later entries with the same Loc_ID are
    ''' never used.
    ''' </summary>
    Private Function get_Multi_Loc_Item(ByVal loc_id As Long) As User_PW__Detail
        For Each x In Multi_Loc_List
            If x.Loc_ID = loc_id Then Return x
        Next
        Return Nothing
    End Function

    Private Sub wv__NavigationCompleted(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2NavigationCompletedEventArgs)
        set_SourceDoc()
    End Sub

    ''' <summary>
    ''' As an Async Sub it returns to the event at the first Await and reads the page afterwards.
    ''' ExecuteScriptAsync returns JSON: "null" while the body is unavailable, otherwise a quoted,
    ''' escaped string. A null body is retried after 2 seconds, up to six reads in all; if every
    ''' read is null, Process_Step is not called for that navigation.
    ''' </summary>
    Private Async Sub set_SourceDoc()
        Dim tries As Integer = 0
        wv.Refresh()
        DoEvents()
        Do
            tries += 1
            Dim html As String = Await wv.ExecuteScriptAsync("document.body.outerHTML")
            If html = "null" Then
                System.Threading.Thread.Sleep(2000)
                If tries > 5 Then Exit Do
            Else
                ' Unescape turns the JSON escapes back into characters, then the first and last
                ' characters, the JSON quotes, are dropped: "\"<div>a</div>\"" becomes
                ' <div>a</div>.
                html = System.Text.RegularExpressions.Regex.Unescape(html)
                html = html.Remove(0, 1)
                html = html.Remove(html.Length - 1, 1)
                HTML_Page = html
                Process_Step()
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Escapes text for a single-quoted JavaScript literal. Backslashes are replaced first so the
    ''' backslashes added for quotes are not doubled: O'Neil becomes O\'Neil and a\b becomes a\\b.
    ''' Nothing or empty gives "".
    ''' </summary>
    Private Shared Function js_Safe(ByVal s As String) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Return s.Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    ''' <summary>
    ''' Acts on iStage against the page now loaded. Most branches set the next stage before the
    ''' click or navigation that brings the next page, so the following NavigationCompleted reaches
    ''' the right case.
    ''' </summary>
    Private Async Sub Process_Step()
        Select Case iStage
            Case 0
                If HTML_Page.Contains("ctl00_mainBodyPlaceholder_Login1_LoginButton") Then
                    Dim click_Login As String = "document.getElementById('ctl00_mainBodyPlaceholder_Login1_LoginButton').click();"
                    Dim fill_Login As String = "document.getElementById('ctl00_mainBodyPlaceholder_Login1_UserName').value = '" & js_Safe(login_user) & "';document.getElementById('ctl00_mainBodyPlaceholder_Login1_Password').value = '" & js_Safe(login_pw) & "';"
                    Await wv.ExecuteScriptAsync(fill_Login)
                    ' Reads the username back to confirm the fill took effect; the JSON quotes are
                    ' stripped before comparing.
                    Dim user_Check As String = Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_Login1_UserName').value;")
                    user_Check = user_Check.Replace("""", "")
                    ' A still-empty field means the form was not ready, so stage 0 runs again on
                    ' the same page before Login is clicked.
                    If user_Check = "" Or user_Check = "null" Then
                        wv.Refresh()
                        DoEvents()
                        Process_Step()
                        Exit Sub
                    End If
                    Await wv.ExecuteScriptAsync(click_Login)
                    iStage = 1
                    login_required = False
                ElseIf login_required Then
                    Await wv.ExecuteScriptAsync("document.getElementById('ctl00_LoginView2_LoginStatus1').click();")
                    iStage = 10004
                Else
                    lblStatus.Text = "Login Success"
                    iStage = 5
                    wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                End If
            Case 10004
                ' After the logout click, the submit page is loaded again at stage 0 so the login
                ' form is handled.
                wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/SubmitInvoice.aspx")
                iStage = 0
            Case 1
                If HTML_Page.Contains("Invalid username and/or password") Then
                    RaiseEvent Incorrect_User_PW()
                ElseIf HTML_Page.Contains("ctl00_mainBodyPlaceholder_validationSummary") Then
                    lblStatus.Text = "Login Success"
                    iStage = 5
                    wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                ElseIf HTML_Page.Contains("/Scorecard.aspx") Then
                    lblStatus.Text = "Login Success"
                    iStage = 5
                    wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                Else
                    ' An unrecognised page returns to stage 0 and loads the search page, where
                    ' stage 0 logs in if the login form appears.
                    wv.Refresh()
                    DoEvents()
                    System.Threading.Thread.Sleep(2000)
                    iStage = 0
                    wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                End If
            Case 5
                ' The search text is set and the search link clicked; the results page comes back
                ' to stage 6.
                Dim fill_Search As String = "document.getElementById('ctl00_mainBodyPlaceholder_searchTextBox').value = '" & js_Safe(target_PO) & "';"
                Dim click_Search As String = "document.getElementById('ctl00_mainBodyPlaceholder_searchLinkButton').click();"
                Await wv.ExecuteScriptAsync(fill_Search)
                Await wv.ExecuteScriptAsync(click_Search)
                iStage = 6
            Case 6
                ' A body of just "ul" is treated as not ready: stage 7 routes through the submit
                ' page and then reloads the search at stage 5.
                If HTML_Page = "ul" Then
                    iStage = 7
                    Goto_Page("https://www.agerosupport.com/Authenticated/Townet/SubmitInvoice.aspx")
                    Exit Sub
                End If
                ' Stage 50 is set before reporting, so a later navigation with no new Check raises
                ' Failed.
                iStage = 50
                If HTML_Page.Contains("No records found") Then
                    Dim r As New Sybevia_AR__Detail
                    r.Call_UID = target_ID
                    r.Status = "No records found"
                    r.PO = target_PO
                    RaiseEvent Status_Update(r)
                    Exit Sub
                ElseIf Not HTML_Page.Contains("ctl00xmainBodyPlaceholderxsearchDetailsGrid_r_0") Then
                    Dim po_Error As String = Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_lblPoError').innerText;")
                    ' "null" means no error label was found, and an empty label holds no error, so
                    ' the search is run again at stage 5.
                    If po_Error = "null" Or po_Error.Replace("""", "").Trim = "" Then
                        Goto_Page("https://www.agerosupport.com/Authenticated/Townet/SubmitInvoice.aspx")
                        Goto_Page("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                        iStage = 5
                        Exit Sub
                    Else
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = po_Error.Replace("""", "")
                        r.PO = target_PO
                        RaiseEvent Status_Update(r)
                        Exit Sub
                    End If
                End If
                ' The row marker was in the page but the row may not be readable yet; a null row
                ' waits a second and reruns stage 6.
                Dim row_Html As String = Await wv.ExecuteScriptAsync("document.getElementById('ctl00xmainBodyPlaceholderxsearchDetailsGrid_r_0').innerHTML;")
                If row_Html = "null" Then
                    System.Threading.Thread.Sleep(1000)
                    iStage = 6
                    Process_Step()
                Else
                    decompile_Result_New(row_Html)
                End If
            Case 7
                iStage = 5
                Goto_Page("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
            Case 20
                ' Stage 20 expects the submit page opened by Submit_This. With no job mileage,
                ' Custom uses Mileage_Amt and Random gives CInt(Rnd * 12 + 3), so 3 to 15 (Rnd 0.5
                ' gives 9); whatever is still 0 becomes 11.
                Dim tmp_Mileage As Integer = target_Mileage
                If tmp_Mileage = 0 Then
                    If Settings.Mileage_Action = mileage_choice.Custom Then
                        tmp_Mileage = Settings.Mileage_Amt
                    ElseIf Settings.Mileage_Action = mileage_choice.Random Then
                        tmp_Mileage = CInt(Rnd() * 12 + 3)
                    End If
                End If
                If tmp_Mileage = 0 Then
                    tmp_Mileage = 11
                End If

                Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtMilesToSite').value = '" & tmp_Mileage.ToString & "';document.getElementById('ctl00_mainBodyPlaceholder_txtInv').value = '" & js_Safe(target_Inv_Num) & "';")
                Dim responce_VIN As String = Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtVin').value;")
                responce_VIN = responce_VIN.Replace("""", "")
                ' The VIN field is filled only when the page left it empty: a 17-character job VIN
                ' goes in upper case, any other length becomes seventeen zeros.
                If responce_VIN = "null" OrElse String.IsNullOrEmpty(responce_VIN) Then
                    If Not target_VIN.Length = 17 Then
                        Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtVin').value = '00000000000000000';")
                    Else
                        Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtVin').value = '" & js_Safe(target_VIN.ToUpper) & "';")
                    End If
                End If

                ' With Tax_Everything, a sub area that cannot be resolved or has no Tax_Area skips
                ' the job with a status instead of submitting it untaxed.
                If Settings.Tax_Everything Then
                    Dim area As Sub_Areas.Area__Detail = Sub_Areas.Sub_Area_Mgr.Get_SubArea(target_Loc_ID, target_SubArea)
                    If IsNothing(area) Then
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = "Skipped: Invalid Sub Area"
                        RaiseEvent Status_Update(r)
                        Exit Sub
                    ElseIf String.IsNullOrEmpty(area.Tax_Area) Then
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = "Skipped: Invalid Sub Area"
                        RaiseEvent Status_Update(r)
                        Exit Sub
                    End If
                    Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_chkAddCharges').click();")
                    Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_optAmtOne').value = 'X';")

                    Dim tax_Only As Decimal = 0
                    ' When amounts already include tax, the total stays target_Amt and only the
                    ' tax part is extracted; otherwise tax is added on top. If get_Tax_Amount
                    ' gives 8.00 on 100.00, the total field gets 108.00 and the extra-charge field
                    ' 8.00. The "#####0.00" format always gives two decimals, so 0.5 shows as
                    ' 0.50.
                    If Settings.Taxes_Applied__Amounts_Already_Include_Taxes Then
                        Call Accounting.Payroll.get_Tax_Amount_From_EverythingIncludedTotal(target_Amt, area.Tax_Rate, New Decimal, tax_Only)
                        Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtTotInv').value = '" & target_Amt.ToString("#####0.00") & "';")
                    Else
                        Call Accounting.Payroll.get_Tax_Amount(target_Amt, area.Tax_Rate, tax_Only)
                        Dim with_Taxes As Decimal = target_Amt + tax_Only
                        Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtTotInv').value = '" & with_Taxes.ToString("#####0.00") & "';")
                    End If
                    Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtAmtOne').value = '" & tax_Only.ToString("#####0.00") & "';")
                Else
                    Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_txtTotInv').value = '" & target_Amt.ToString("#####0.00") & "';")
                End If
                ' Stage 21 is set before clicking submit, so the page that comes back is read as
                ' the submit result.
                iStage = 21
                Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_submitLinkButton').click();")
            Case 21
                ' Any message without "Updated Successfully" is passed on as the status text;
                ' stage -1 stops further processing until the next job.
                Dim r As New Sybevia_AR__Detail
                Dim monitor_M As String = Await wv.ExecuteScriptAsync("document.getElementById('ctl00_mainBodyPlaceholder_actionMessageLabel').innerHTML;")
                r.Call_UID = target_ID
                iStage = -1
                monitor_M = monitor_M.Replace("""", "")
                If monitor_M.Contains("Updated Successfully") Then
                    r.Status = "Submitted"
                Else
                    r.Status = monitor_M
                End If
                RaiseEvent Status_Update(r)
            ' Reached only by a navigation after stage 6 has already reported, as noted at that
            ' stage.
            Case 50
                RaiseEvent Failed()
        End Select
    End Sub

    ''' <summary>
    ''' Same stage numbers for the WebBrowser control, using DOM calls instead of scripts, with
    ''' one-shot timers clicking buttons a second after fields are filled. Here stage 0 logs in
    ''' whenever the results grid is absent, and a post-login page without the grid fails at stage
    ''' 1.
    ''' </summary>
    Private Sub wb__DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        Select Case iStage
            Case 0

                If IsNothing(wb.Document.GetElementById("ctl00xmainBodyPlaceholderxsearchDetailsGrid_main")) Then
                    wb.Document.All.Item("ctl00_mainBodyPlaceholder_Login1_UserName").InnerText = login_user
                    wb.Document.All.Item("ctl00_mainBodyPlaceholder_Login1_Password").InnerText = login_pw
                    login_required = False

                    Dim tmr As New Timer
                    tmr.Interval = 1000
                    AddHandler tmr.Tick, AddressOf tmr__Login
                    tmr.Start()
                    iStage = 1
                Else
                    If login_required Then
                        Dim tmr As New Timer
                        tmr.Interval = 1000
                        AddHandler tmr.Tick, AddressOf tmr__Logout
                        tmr.Start()
                    Else
                        lblStatus.Text = "Login Success"
                        iStage = 5
                        wb.Navigate("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                    End If
                End If
            ' After a logout, the search page is loaded at stage 0 so the login check runs again.
            Case 10004
                wb.Navigate("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                iStage = 0
            Case 1
                If wb.DocumentText.Contains("Invalid username and/or password") Then
                    RaiseEvent Incorrect_User_PW()
                ElseIf IsNothing(wb.Document.GetElementById("ctl00xmainBodyPlaceholderxsearchDetailsGrid_main")) Then
                    lblStatus.Text = "Login Failed"
                    RaiseEvent Failed()
                    iStage = -1
                Else
                    lblStatus.Text = "Login Success"
                    iStage = 5
                    wb.Navigate("https://www.agerosupport.com/Authenticated/Townet/FindInvoice.aspx")
                End If
            Case 5
                wb.Document.All.Item("ctl00_mainBodyPlaceholder_searchTextBox").InnerText = target_PO
                Dim tmr As New Timer
                tmr.Interval = 1000
                AddHandler tmr.Tick, AddressOf tmr__Search
                tmr.Start()
                iStage = 6
            Case 6
                Dim t As HtmlElement = wb.Document.GetElementById("ctl00xmainBodyPlaceholderxsearchDetailsGrid_main")
                ' Stage -1 is set first, so the result is handled once even if the page reloads.
                iStage = -1
                If IsNothing(t) Then

                    Dim t2 As HtmlElement = wb.Document.GetElementById("ctl00_mainBodyPlaceholder_lblPoError")
                    If IsNothing(t2) Then
                        RaiseEvent Failed()
                    Else
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = t2.InnerText
                        r.PO = target_PO
                        RaiseEvent Status_Update(r)
                    End If
                Else
                    decompile_Result(t.InnerHtml)

                End If
            Case 20
                Dim tmp_Mileage As Integer = target_Mileage
                If tmp_Mileage = 0 Then
                    If Settings.Mileage_Action = mileage_choice.Custom Then
                        tmp_Mileage = Settings.Mileage_Amt
                    ElseIf Settings.Mileage_Action = mileage_choice.Random Then
                        tmp_Mileage = Rnd() * 12 + 3
                    End If
                End If
                If tmp_Mileage = 0 Then
                    tmp_Mileage = 11
                End If

                wb.Document.All("ctl00_mainBodyPlaceholder_txtMilesToSite").InnerText = tmp_Mileage.ToString
                wb.Document.All("ctl00_mainBodyPlaceholder_txtInv").InnerText = target_Inv_Num
                Dim responce_VIN As HtmlElement = wb.Document.All("ctl00_mainBodyPlaceholder_txtVin")
                If Not IsNothing(responce_VIN) Then
                    Try
                        If String.IsNullOrEmpty(responce_VIN.GetAttribute("value")) Then
                            If Not target_VIN.Length = 17 Then
                                wb.Document.All("ctl00_mainBodyPlaceholder_txtVin").InnerText = "00000000000000000"
                            Else
                                wb.Document.All("ctl00_mainBodyPlaceholder_txtVin").InnerText = target_VIN.ToUpper
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If

                If Settings.Tax_Everything Then
                    Dim area As Sub_Areas.Area__Detail = Sub_Areas.Sub_Area_Mgr.Get_SubArea(target_Loc_ID, target_SubArea)
                    If IsNothing(area) Then
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = "Skipped: Invalid Sub Area"
                        RaiseEvent Status_Update(r)
                        Exit Sub
                    ElseIf String.IsNullOrEmpty(area.Tax_Area) Then
                        Dim r As New Sybevia_AR__Detail
                        r.Call_UID = target_ID
                        r.Status = "Skipped: Invalid Sub Area"
                        RaiseEvent Status_Update(r)
                        Exit Sub
                    End If
                    wb.Document.All.Item("ctl00_mainBodyPlaceholder_chkAddCharges").InvokeMember("click")
                    wb.Document.GetElementById("ctl00_mainBodyPlaceholder_optAmtOne").SetAttribute("VALUE", "X")

                    Dim tax_Only As Decimal = 0
                    If Settings.Taxes_Applied__Amounts_Already_Include_Taxes Then
                        Call Accounting.Payroll.get_Tax_Amount_From_EverythingIncludedTotal(target_Amt, area.Tax_Rate, New Decimal, tax_Only)
                        wb.Document.All.Item("ctl00_mainBodyPlaceholder_txtTotInv").InnerText = target_Amt.ToString
                    Else
                        Call Accounting.Payroll.get_Tax_Amount(target_Amt, area.Tax_Rate, tax_Only)
                        Dim with_Taxes As Decimal = target_Amt + tax_Only
                        wb.Document.All.Item("ctl00_mainBodyPlaceholder_txtTotInv").InnerText = with_Taxes.ToString("#####0.00")
                    End If
                    wb.Document.GetElementById("ctl00$mainBodyPlaceholder$txtAmtOne").SetAttribute("VALUE", tax_Only.ToString("#####0.00"))
                Else
                    wb.Document.All.Item("ctl00_mainBodyPlaceholder_txtTotInv").InnerText = target_Amt.ToString("#####0.00")
                End If
                iStage = 21
                Dim tmr3 As New Timer
                tmr3.Interval = 1000
                AddHandler tmr3.Tick, AddressOf tmr__Submit
                tmr3.Start()

            Case 21
                Dim monitor_M As String = wb.Document.All.Item("ctl00_mainBodyPlaceholder_actionMessageLabel").InnerText
                Dim r As New Sybevia_AR__Detail
                r.Call_UID = target_ID
                iStage = -1
                If monitor_M.Contains("Updated Successfully") Then
                    r.Status = "Submitted"
                Else
                    r.Status = monitor_M
                End If
                RaiseEvent Status_Update(r)
            ' Stage 25 raises Failed, while stages 2 to 4 jump past it and do nothing; the Exit
            ' Sub keeps every other case from reaching the Failed label.
            Case 25
                GoTo l0
            Case 2, 3, 4
                GoTo l1

        End Select
        Exit Sub

l0:     RaiseEvent Failed()
l1:
    End Sub

    ''' <summary>
    ''' Closes and disposes the hidden site form along with its browser; any exception is swallowed.
    ''' </summary>
    Friend Sub Close()
        Try
            Site_Form.Close()
            Site_Form.Dispose()
        Catch ex As Exception

        End Try
    End Sub

#Region "Timed Functions"
    ''' <summary>
    ''' Each timer handler fires once: it clicks one control, then stops and disposes its own timer.
    ''' </summary>
    Private Sub tmr__Login(sender As Timer, e As System.EventArgs)
        wb.Document.All.Item("ctl00$mainBodyPlaceholder$Login1$LoginButton").InvokeMember("click")
        sender.Stop()
        sender.Dispose()
    End Sub

    Private Sub tmr__Search(sender As Timer, e As System.EventArgs)
        wb.Document.All.Item("ctl00_mainBodyPlaceholder_searchLinkButton").InvokeMember("click")
        sender.Stop()
        sender.Dispose()
    End Sub

    Private Sub tmr__Submit(sender As Timer, e As System.EventArgs)
        wb.Document.All.Item("ctl00_mainBodyPlaceholder_submitLinkButton").InvokeMember("click")
        sender.Stop()
        sender.Dispose()
    End Sub
    Private Sub tmr__Check_Additional_Charges(sender As Timer, e As System.EventArgs)
        wb.Document.All.Item("ctl00_mainBodyPlaceholder_chkAddCharges").InvokeMember("click")
        sender.Stop()
        sender.Dispose()
    End Sub

    ''' <summary>
    ''' Stage 10004 is set after the logout click, so the page that loads next goes to the 10004
    ''' case.
    ''' </summary>
    Private Sub tmr__Logout(sender As Timer, e As System.EventArgs)
        wb.Document.All.Item("ctl00_LoginView2_LoginStatus1").InvokeMember("click")
        sender.Stop()
        sender.Dispose()
        iStage = 10004
    End Sub
#End Region

    ''' <summary>
    ''' Reads the next table cell from s and moves s past it: the first Cut skips to the next
    ''' "&lt;td", the second takes the rest of the opening tag and the content up to "&lt;/td&gt;",
    ''' and the rebuilt cell has all tags stripped by the non-greedy pattern. For &lt;td
    ''' class=a&gt;12&lt;b&gt;3&lt;/b&gt;&lt;/td&gt;&lt;td&gt;... the result is 123.
    ''' </summary>
    Private Function collect_Value_From_HTML(ByRef s As String) As String
        Cut(s, "<td")
        Return System.Text.RegularExpressions.Regex.Replace("<td" & Cut(s, "</td>") & "</td>", "<.*?>", "")
    End Function
    ''' <summary>
    ''' Parses the first results row from its innerHTML as returned by the script: nine cells in
    ''' column order, from PO to check date. The JSON quotes around the text sit outside the cells,
    ''' so the first Cut discards the opening one. Removing &amp;nbsp; makes blank cells read as
    ''' empty, and an empty string or empty PO cell counts as not found.
    ''' </summary>
    Private Sub decompile_Result_New(ByVal s As String)
        Dim r As New Sybevia_AR__Detail
        r.Call_UID = target_ID
        s = System.Text.RegularExpressions.Regex.Unescape(s)

        If String.IsNullOrEmpty(s) Then
            RaiseEvent Failed_To_Locate(target_ID)
            Return
        Else
            s = s.Replace("&nbsp;", "")
            r.PO = collect_Value_From_HTML(s)
            r.Vendor_ID = collect_Value_From_HTML(s)
            r.Invoice_Num = collect_Value_From_HTML(s)
            r.Date_Service = collect_Value_From_HTML(s)
            r.Date_Submit = collect_Value_From_HTML(s)
            r.Status = collect_Value_From_HTML(s)
            r.Amount = collect_Value_From_HTML(s)
            r.Check_Num = collect_Value_From_HTML(s)
            r.Check_Date = collect_Value_From_HTML(s)
            If String.IsNullOrEmpty(r.PO) Then
                RaiseEvent Failed_To_Locate(target_ID)
                Return
            Else
                RaiseEvent Status_Update(r)
            End If
        End If
    End Sub
    ''' <summary>
    ''' WebBrowser counterpart: reads the nine cells of the first row as child elements by index,
    ''' with the same not-found rule on an empty PO.
    ''' </summary>
    Private Sub decompile_Result(ByVal s As String)
        Dim r As New Sybevia_AR__Detail
        r.Call_UID = target_ID
        Dim e As HtmlElement = wb.Document.GetElementById("ctl00xmainBodyPlaceholderxsearchDetailsGrid_r_0")
        If IsNothing(e) Then
            RaiseEvent Failed_To_Locate(target_ID)
            Return
        Else
            r.PO = e.Children.Item(0).InnerText
            r.Vendor_ID = e.Children.Item(1).InnerText
            r.Invoice_Num = e.Children.Item(2).InnerText
            r.Date_Service = e.Children.Item(3).InnerText
            r.Date_Submit = e.Children.Item(4).InnerText
            r.Status = e.Children.Item(5).InnerText
            r.Amount = e.Children.Item(6).InnerText
            r.Check_Num = e.Children.Item(7).InnerText
            r.Check_Date = e.Children.Item(8).InnerText
            If String.IsNullOrEmpty(r.PO) Then
                RaiseEvent Failed_To_Locate(target_ID)
                Return
            Else
                RaiseEvent Status_Update(r)
            End If
        End If
    End Sub

    ''' <summary>
    ''' target_Loc_ID is set from the call, so the sub-area tax lookup in stage 20 uses the call's
    ''' own location.
    ''' </summary>
    Friend Sub Submit_This(ByVal x As Pull_Detail)
        ' Stage 20 is set before navigating, so the loaded form is filled by Process_Step. In
        ' Figure mode a job mileage of 0 with both GPS coordinates nonzero becomes the distance to
        ' the closest center on the location's map, rounded by Convert.ToInt32 (12.5 gives 12);
        ' anything still 0 takes get_Mileage_Amt.
        iStage = 20
        target_ID = x.Call_UID
        target_Loc_ID = x.Loc_ID
        target_PO = x.Account_PO
        target_Amt = x.Collected_Account
        target_Inv_Num = x.Invoice_Number
        target_VIN = x.Car_Vin
        target_SubArea = x.Sub_Area

        Dim mileage As Integer = x.Tech_Mileage
        If mileage = 0 Then
            If Settings.Mileage_Action = mileage_choice.Figure Then
                If x.GPS_Lat <> 0 AndAlso x.GPS_Lon <> 0 Then
                    Dim mapdev As Mapping.Zone_Map__Detail = Mapping.Map_Manager.Get_Detailv2(x.Loc_ID)
                    If IsNothing(mapdev) Then
                        mileage = Settings.get_Mileage_Amt()
                    Else
                        Dim p As New Mapping.PointD(x.GPS_Lat, x.GPS_Lon)
                        Dim p_Dev As Mapping.PointD = mapdev.get_Closest__Center(p)
                        If Not IsNothing(p_Dev) Then
                            mileage = Convert.ToInt32(Mapping.Bing.get_Distance(p, p_Dev))
                        End If
                    End If
                End If
            End If
        End If
        If mileage = 0 Then
            mileage = Settings.get_Mileage_Amt()
        End If
        target_Mileage = mileage

        lblStatus.Text = "Submitting " & x.Account_PO
        ' The PO number goes in the query string so the submit page opens on that order.
        wv.Source = New Uri("https://www.agerosupport.com/Authenticated/Townet/SubmitInvoice.aspx?poNumber=" & x.Account_PO)
    End Sub

    ''' <summary>
    ''' Lists a job in the issues window unless its status is one of the three done states; the
    ''' comparisons are exact, so other spellings are listed. The window is created and shown on
    ''' first use.
    ''' </summary>
    Friend Sub Note_This(ByVal x As Pull_Detail)
        If x.Sync_Status = "PENDING PAYMENT" Then Exit Sub
        If x.Sync_Status = "SUBMITTED" Then Exit Sub
        If x.Sync_Status = "PAID" Then Exit Sub

        If IsNothing(issues_Results) Then
            issues_Results = New frm_Sybevia_Sync__Results
            AddHandler issues_Results.FormClosing, AddressOf issues_Results__FormClosing
            issues_Results.Visible = True
            issues_Results.BringToFront()
        End If

        With issues_Results.gx.AddItem
            .BeginEdit()
            .Cells.Item("Issue").Value = x.Sync_Status
            .Cells.Item("Customer").Value = x.Customer_Name
            .Cells.Item("Invoice").Value = x.Invoice_Number
            .Cells.Item("PO").Value = x.Account_PO
            .Cells.Item("Issue").Value = x.Sync_Status
            .Cells.Item("Date").Value = x.Pay_Period.ToShortDateString
            .Cells.Item("Processed On").Value = Now()
            .EndEdit()

            issues_Results.gx.AutoSizeColumns()

        End With
    End Sub

    ''' <summary>
    ''' The reference is dropped after disposing, so the next Note_This opens a fresh window.
    ''' </summary>
    Private Sub issues_Results__FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
        Try
            RemoveHandler issues_Results.FormClosing, AddressOf issues_Results__FormClosing
            issues_Results.Dispose()
        Catch ex As Exception

        End Try
        issues_Results = Nothing
    End Sub

    ''' <summary>
    ''' Status record raised through Status_Update; every field is text as read from the page, and
    ''' Call_UID ties it back to the job.
    ''' </summary>
    Public Class Sybevia_AR__Detail
        Public PO As String
        Public Vendor_ID As String
        Public Invoice_Num As String
        Public Date_Service As String
        Public Date_Submit As String
        Public Status As String
        Public Amount As String
        Public Check_Num As String
        Public Check_Date As String

        Public Call_UID As Guid
    End Class

    ''' <summary>
    ''' One location's login, kept in Settings.Multi_Loc_Data. Compile joins the three fields with
    ''' key_mid and closes the record with key_mid plus key_end, so records can be concatenated and
    ''' read back one at a time.
    ''' </summary>
    Public Class User_PW__Detail
        Public User As String
        Public PW As String
        Public Loc_ID As Long

        Private Const key_mid As String = "x5ya"
        Private Const key_end As String = "#a5yn"

        Public Function Compile() As String
            Return "" & User & key_mid & PW & key_mid & Loc_ID & key_mid & key_end
        End Function
        ''' <summary>
        ''' Takes the text up to key_end as one record, then reads User, PW and Loc_ID from it in
        ''' Compile's order.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim str As String = Cut(sBlock, key_end)
            User = Cut(str, key_mid)
            PW = Cut(str, key_mid)
            Loc_ID = sLong(Cut(str, key_mid))
        End Sub
    End Class

    ''' <summary>Settings__Details.Mileage_Action: what mileage a submitted invoice gets when the job has none.</summary>
    Public Enum mileage_choice As Integer
        Custom = 0
        Random = 1
        ''' <summary>
        ''' Ignore has no branch of its own, so the fallbacks apply: get_Mileage_Amt in Submit_This
        ''' and 11 in stage 20.
        ''' </summary>
        Ignore = 2
        Figure = 3
    End Enum

    Public Class Settings__Details
        Public Username As String
        Public PW As String
        ''' <summary>
        ''' Holds a mileage_choice value as an Integer.
        ''' </summary>
        Public Mileage_Action As Integer
        Public Mileage_Amt As Integer
        Public Multi_Loc_Enabled As Boolean
        ''' <summary>
        ''' Held inside this record, so its text must not contain key_mid or key_end, or the fields
        ''' after it would shift.
        ''' </summary>
        Public Multi_Loc_Data As String
        Public Tax_Everything As Boolean
        Public Full_Scan_On_Fails As Boolean
        Public Taxes_Applied__Amounts_Already_Include_Taxes As Boolean
        Public Disable_Filter_Change As Boolean

        ''' <summary>
        ''' Mileage used when nothing else supplies one: 0 maps to 11, and any other value is
        ''' returned unchanged.
        ''' </summary>
        Public Function get_Mileage_Amt() As Integer
            If Mileage_Amt = 0 Then Return 11
            Return Mileage_Amt
        End Function
        Private Const key_mid As String = "lusg"
        Private Const key_end As String = "qy~pd"

        Public Function Compile() As String
            Return "" &
                Username & key_mid &
                PW & key_mid &
                Mileage_Action & key_mid &
                Mileage_Amt & key_mid &
                Multi_Loc_Enabled & key_mid &
                Multi_Loc_Data & key_mid &
                Tax_Everything & key_mid &
                Full_Scan_On_Fails & key_mid &
                Taxes_Applied__Amounts_Already_Include_Taxes & key_mid &
                Disable_Filter_Change & key_mid &
                key_end
        End Function
        ''' <summary>
        ''' Reads the fields in Compile's order. An empty slot for the included-taxes flag reads as
        ''' True, while the other flags go through sBool.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim str As String = Cut(sBlock, key_end)
            Username = Cut(str, key_mid)
            PW = Cut(str, key_mid)
            Mileage_Action = sInt(Cut(str, key_mid))
            Mileage_Amt = sInt(Cut(str, key_mid))
            Multi_Loc_Enabled = sBool(Cut(str, key_mid))
            Multi_Loc_Data = Cut(str, key_mid)
            Tax_Everything = sBool(Cut(str, key_mid))
            Full_Scan_On_Fails = sBool(Cut(str, key_mid))
            Dim temp As String = Cut(str, key_mid)
            If String.IsNullOrEmpty(temp) Then
                Taxes_Applied__Amounts_Already_Include_Taxes = True
            Else
                Taxes_Applied__Amounts_Already_Include_Taxes = sBool(temp)
            End If
            Disable_Filter_Change = sBool(Cut(str, key_mid))
        End Sub
    End Class
End Class
End Namespace
