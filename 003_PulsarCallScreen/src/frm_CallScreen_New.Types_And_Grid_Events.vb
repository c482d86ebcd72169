Imports Janus.Windows.GridEX
Imports System.Threading
Imports System.Net.Mail
Imports System.Text
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Pulsar_Call_Screen.IDSS
Imports System.Drawing.Printing
Imports Pulsar_Call_Screen.Goodies
Imports Pulsar_Call_Screen.Fax_Imaging


Partial Public Class frm_CallScreen_New
    Inherits Form
#Region "Variables"

    Public Enum CallTypes As Byte
        New_Call = 1
        CallView_Active = 2
        CallView_Storage = 3
        New_Digital = 4
        Transfer = 5
    End Enum

    ''' <summary>
    ''' Values are explicit and not in declaration order. Keep each number unchanged when adding or
    ''' moving members. Byte limits them to 0 to 255.
    ''' </summary>
    Private Enum Services As Byte
        CDU = 1
        Trunk = 11
        Gas = 2
        Jump = 3
        TireChange = 4
        Air = 5
        Pick = 6
        Ult_Lock = 14
        Battery = 7
        Message = 13
        LS_Auto = 9
        LS_Bus = 10
        LS_Res = 8
        Tow = 12
        VI = 15
    End Enum

    Private Structure strucScreen_Detail
        'All information about what the screen is doing at the moment.
        Public Calling_From As String

        Public Calling_Number As String

        Public CallInfo As strucCallInfo
        Public CallType As CallTypes
        Public SubArea_Filter As String
        Public Current_Task As String
        Public Call_Lon As Double
        Public Call_Lat As Double

        Public New_Call_Info As strucCallInfo

        Public Calling_Line As Phone_Lines

    End Structure

    Public Structure strucFaxInfo
        Public Fax_Img As Image

        Public Arrived As Date
        Public Veh_Color As String
        Public Veh_Plate As String
        Public Veh_Make As String
        Public Veh_Model As String
        Public Veh_Year As String
        Public Veh_Vin As String
        Public Account_PO As String 'This is the authorization number that is sent with the call.
        Public Account_Mem As String 'This is the member number.
        Public CallBack As String
        Public Cus_Name As String
        Public Address As String
        Public Address_Cross As String 'This is the cross street off of the fax. Not to be confused with the cross streets in the area.
        Public Extra_Info As String 'Information on the fax not set into a previous category.

        'GPS Coords
        Public Lat As Double
        Public Lon As Double

        Public Confirmed_PO As String

        Public Auto_ID As Long
    End Structure

    Private Structure strucZones
        Public Name As String
        Public NoAccounts As Boolean
        Public NoCore As Boolean
        Public NoLocksmith As Boolean

        Public Message As String
        Public Add_Mins As Int32
        Public Add_Price As Double
        Public NoCore_Start As Date
        Public NoCore_End As Date
        Public NoLS_Start As Date
        Public NoLS_End As Date
        Public NoPick As Boolean

    End Structure

#End Region
#Region "Designer variables"



    Friend WithEvents txtDiscountInfo, txtDiscountCode As System.Windows.Forms.TextBox
    Friend WithEvents buttApplyDiscount, buttCheckDiscount As System.Windows.Forms.Button

#End Region

#Region "GUI Controls"

    Private Sub dtpSchTech_ValueChanged(sender As Object, e As EventArgs) Handles dtpSchTech.ValueChanged
        'This allows a user to change the time of their tech, to be in the local time and not the time of the launch city.

        If dtpSchTech.Focused = False Then Exit Sub

        ' Only user edits convert. A programmatic change leaves the picker unfocused and exits
        ' above, so the local picker is not pushed again.
        Dim tempTime_ As Date = dtpSchTech.Value
        ' The picker shows the launch city's time. Removing the location's TimeAdj and adding this
        ' operator's Time_Zone gives local time. With TimeAdj 2 and Time_Zone -1, 14:00 becomes
        ' 12:00 and then 11:00.
        tempTime_ = tempTime_.AddHours(Locs.Location(Selected_Location).TimeAdj * -1)
        tempTime_ = tempTime_.AddHours(My_Settings.Time_Zone)

        dtpSchTech_Local.Value = tempTime_

    End Sub

    Private Sub txtMem_TextChanged(sender As Object, e As EventArgs) Handles txtMem.TextChanged

    End Sub

    Private Sub buttChangeTime_Click(sender As Object, e As EventArgs) Handles buttChangeTime.Click

        ' Applies the chosen time as the screen's current time, then rebuilds the services list
        ' against it.
        NowTime = TempTime
        lvServices__Item_Check("", False, False)

    End Sub

    Private Sub tmrTransfer_Tick(sender As Object, e As EventArgs) Handles tmrTransfer.Tick

        ' The timer stops before closing so it cannot tick again while the form closes.
        If Transfer_Check() = True Then
            tmrTransfer.Stop()
            Let_This_Close = True
            Close()
        End If

    End Sub

    Private Sub txtEventLog_TextChanged(sender As Object, e As EventArgs) Handles txtEventLog.TextChanged

    End Sub

    Private Sub gxEventLog_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxEventLog.MouseDoubleClick

        'Make the add event thing editable
        txtEdit.Visible = True
        ' The grid and the edit box take turns on screen. Showing one always hides the other.
        gxEventLog.Visible = False

    End Sub

    Private Sub buttCheckDiscount_Click(sender As Object, e As EventArgs) Handles buttCheckDiscount.Click

        If txtDiscountCode.Text.Trim = "" Then
            MessageBox.Show("You must enter a discount code", "Discount Lookup")
            Exit Sub
        End If

        buttCheckDiscount.Enabled = False
        buttCheckDiscount.Text = "Please Wait..."
        Dim C_Thread As New Threading.Thread(AddressOf Discount_Lookup__Thread)

        ' A new Thread is a foreground thread by default. The process stays alive until the lookup
        ' returns.
        C_Thread.Start()

    End Sub

    Private Sub Discount_Lookup__Thread()

        Dim Thread_Msg As String = ""
        Dim Lookup_Failed As Boolean = False

        Try
            ' Dashes, brackets and spaces are removed before the lookup. "AB-12 (3)" is sent as
            ' "AB123". Any exception is reported to the operator as a failed lookup.
            Thread_Msg = Encoding.UTF8.GetString(My.WebServices.Pulsar_Call_Screen_com_torbeRia_Service1.Discount_Promotions__Lookup_v2("YOUR_SERVICE_KEY", txtDiscountCode.Text.Trim.Replace("-", "").Replace("(", "").Replace(")", "").Replace(" ", "")))
        Catch ex As Exception
            Lookup_Failed = True
            Thread_Msg = ex.Message
        End Try

        ' Invoke runs the result on the UI thread. It runs after the Try, so the lookup button is
        ' re-enabled even when the call fails. A closed form is skipped.
        Try
            If Me.IsDisposed = False Then
                If Lookup_Failed = True Then
                    Me.Invoke(New Goodies.PassStringDelegate(AddressOf Discount_Lookup__Failed), Thread_Msg)
                Else
                    Me.Invoke(New Goodies.PassStringDelegate(AddressOf Discount_Lookup__Finished), Thread_Msg)
                End If
            End If
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try

    End Sub

    Private Sub Discount_Lookup__Failed(s As String)

        txtDiscountInfo.Text = "Discount lookup failed: " & s
        Discount__Viewing = Nothing
        buttApplyDiscount.Enabled = False
        buttCheckDiscount.Enabled = True
        buttCheckDiscount.Text = "Lookup Discount"

    End Sub

    Private Sub Discount_Lookup__Finished(s As String)

        If s <> "" Then
            Try
                Discount__Viewing = Nothing
                Discount__Viewing.DeCompile(s)

                txtDiscountInfo.Text = Discount__Viewing.Description

                buttApplyDiscount.Enabled = (Discount__Viewing.AutoNum > 0)

            Catch ex As Exception

            End Try
        Else
            txtDiscountInfo.Text = "No Discount Found"
            Discount__Viewing = Nothing
            ' After the reset AutoNum is at its default. Apply stays disabled unless AutoNum is
            ' above 0.
            buttApplyDiscount.Enabled = (Discount__Viewing.AutoNum > 0)

        End If

        ' Restored on both paths so the operator can look up again.
        buttCheckDiscount.Enabled = True
        buttCheckDiscount.Text = "Lookup Discount"

    End Sub

    Private Sub buttApplyDiscount_Click(sender As Object, e As EventArgs) Handles buttApplyDiscount.Click

        ' The button caption holds the toggle state. The caption text must stay exactly "Remove
        ' Discount" for removal to work.
        If buttApplyDiscount.Text = "Remove Discount" Then
            Discount__Selected = Nothing
            Discount__Selected.AutoNum = 0
            buttApplyDiscount.Text = "Apply Discount"
        Else
            'Apply discount lookup. 
            Discount__Selected = Discount__Viewing
            buttApplyDiscount.Text = "Remove Discount"
        End If
        Refresh__Screen()

    End Sub

    Private Sub txtEdit_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles txtEdit.MouseDoubleClick

        'Make the add event thing editable
        gxEventLog.Visible = True
        gxEventLog.Focus()
        txtEdit.Visible = False

    End Sub

    Private Sub txtEdit_TextChanged(sender As Object, e As EventArgs) Handles txtEdit.TextChanged

    End Sub

    Private Sub gxEventLog_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxEventLog.FormattingRow

    End Sub

    Private Sub gxEventLog_MouseDown(sender As Object, e As MouseEventArgs) Handles gxEventLog.MouseDown

    End Sub

    Private Sub buttQuote_NoArea_Click(sender As Object, e As EventArgs) Handles buttQuote_NoArea.Click

        'Close call as an no area visit
        'This is done if a user can not find an area in the system.
        'This will change the disposition to "AREA QUOTE"
        Dim x_Area As String

        ' InputBox returns an empty string on Cancel, so Cancel and a blank entry both exit below.
        x_Area = InputBox("Please enter the name of the area you could not find", "No Area Quote", txtArea.Text.Trim).Trim

        If x_Area = "" Then
            Exit Sub
        End If

        ' For this dispatch center the operator is told to transfer, and the quote closes with no
        ' Yes/No step.
        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Then
            MessageBox.Show("Please transfer this call to Central Dispatch by xyz.", "Transfer Call", MessageBoxButtons.OK)
            GoTo Go_Ahead
        Else
            ' Only Yes continues. No and Cancel fall through to Exit Sub.
            If MessageBox.Show("Are you sure you want to close this call as a ""Unknown Area Quote""?" & vbCrLf & vbCrLf & x_Area, "Close Quote", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then GoTo Go_Ahead
        End If
        Exit Sub

Go_Ahead:
        txtArea.Text = x_Area

        If Screen_Detail.Current_Task = "" Then Screen_Detail.Current_Task = ""

        ' The form closes only when the quote close reports success. Otherwise the operator stays
        ' on the call.
        If Other__Close_Quoted(9, "") = True Then Me.Close()


    End Sub

    Private Sub buttQuoteRequestPhone_Click(sender As Object, e As EventArgs) Handles buttQuoteRequestPhone.Click

        'Close the call as a Quote

        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If

        If MsgBox("Close call as a Request Phone Call Quote, Are you sure?", vbOKCancel Or vbAbortRetryIgnore Or vbQuestion, "Close Quote") = vbYes Then
            If Other__Close_Quoted(11, "") = True Then Me.Close()
        End If

    End Sub

    Private Sub buttLookup_Click(sender As Object, e As EventArgs) Handles buttLookup.Click

    End Sub

    Private Sub WebBrowser1_DocumentTitleChanged(sender As Object, e As EventArgs) Handles WebBrowser1.DocumentTitleChanged

        Dim coords As String = sender.DocumentTitle

        ' The page title is expected as "lat,lon". A title without a comma keeps the last mapped
        ' coordinates. Val returns 0 for text that does not start with a number.
        If coords.Contains(",") = True Then
            'The Document Title is equal to the vehicle's GPS coordinates. 
            Mapped_GPS__Lat = Val(Cut(coords, ","))
            Mapped_GPS__Lon = Val(coords)
        End If

    End Sub

    ''' <summary>
    ''' All three radio buttons share this handler. CheckedChanged fires for the button losing the
    ''' check and for the one gaining it. All three prefixes are stripped before one is added, so
    ''' repeat runs give the same text and switching replaces the prefix, e.g. "Cancellation Main
    ''' St" becomes "ETA Request Main St".
    ''' </summary>
    Private Sub rbETAReq_CheckedChanged(sender As Object, e As EventArgs) Handles rbCancellation.CheckedChanged, rbUpdateInformation.CheckedChanged, rbETAReq.CheckedChanged

        'This is for changing the call type to an ETA Req, Cancellation or Info Update.

        'Remove any previous call types from both the name and address boxes.
        txtCusName.Text = txtCusName.Text.Replace("ETA Request", "").Trim
        txtAddress.Text = txtAddress.Text.Replace("ETA Request", "").Trim

        txtCusName.Text = txtCusName.Text.Replace("Cancellation", "").Trim
        txtAddress.Text = txtAddress.Text.Replace("Cancellation", "").Trim

        txtCusName.Text = txtCusName.Text.Replace("Updated Info", "").Trim
        txtAddress.Text = txtAddress.Text.Replace("Updated Info", "").Trim
        'Add the current call type to the name and address.
        If rbETAReq.Checked = True Then
            If txtCusName.Text.Contains("ETA Request") = False Then
                txtCusName.Text = ("ETA Request " & txtCusName.Text).Trim
            End If
            If txtAddress.Text.Contains("ETA Request") = False Then
                txtAddress.Text = ("ETA Request " & txtAddress.Text).Trim
            End If
            buttSubmit_Misc.Text = "Submit ETA Request"
        ElseIf rbCancellation.Checked = True Then
            If txtCusName.Text.Contains("Cancellation") = False Then
                txtCusName.Text = ("Cancellation " & txtCusName.Text).Trim
            End If
            If txtAddress.Text.Contains("Cancellation") = False Then
                txtAddress.Text = ("Cancellation " & txtAddress.Text).Trim
            End If
            buttSubmit_Misc.Text = "Submit Cancellation"
        ElseIf rbUpdateInformation.Checked = True Then
            If txtCusName.Text.Contains("Updated Info") = False Then
                txtCusName.Text = ("Updated Info " & txtCusName.Text).Trim
            End If
            If txtAddress.Text.Contains("Updated Info") = False Then
                txtAddress.Text = ("Updated Info " & txtAddress.Text).Trim
            End If
            buttSubmit_Misc.Text = "Submit Updated Info"
        End If

        ' Any type choice enables Submit, even when the name and address are still empty.
        buttSubmit_Misc.Enabled = True

    End Sub

    Private Sub gxETACalls_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxETACalls.FormattingRow

    End Sub

    Private Sub buttSubmit_Misc_Click(sender As Object, e As EventArgs) Handles buttSubmit_Misc.Click
        If Selected_Call > 0 Then
            If rbETAReq.Checked = True Or rbCancellation.Checked = True Or rbUpdateInformation.Checked = True Then
            End If
        End If

        Add_Call(True)

    End Sub

    Private Sub buttCloseNav_Click(sender As Object, e As EventArgs) Handles buttCloseNav.Click

        'Close any created navs on this call.
        Dim Call_ID As Int32
        Dim Flush__CallInfo As strucCallInfo = Other__Get_Screen(Call_ID)
        'Change the call type to that of the viewed type.
        Flush__CallInfo.Call_Type = sThe_CallType
        Flush__CallInfo.Task = "Nav"
        'Override the call address if the call was a transfer.
        If Flush__CallInfo.Address.IndexOf("Referral") > -1 Then Flush__CallInfo.Address = ""

        Dim nav_Type As Int32 = 1

        Select Case nav_Type
            Case 1
                Flush__CallInfo.Extra_Notes &= " (NAV-Update Info)"
            Case 2
                Exit Select
        End Select

        Flush__CallInfo.Status = Call_Status.Navigate

        Flush__CallInfo = Nothing
        Call_ID = 0

        ' This copy holds no request that stores a nav record (004's sends it to the server as 02012),
        ' so the operator is not told that it was recorded.
        If MessageBox.Show(Me, "Navigate has not been recorded, Close Screen?", "Complete Nav", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            Let_This_Close = True
            Me.Close()
        Else
            ' Keeping the screen open restarts the time tracker and disables the nav grid so the
            ' same nav is not picked again.
            Time_Tracker = Now
            txtArea.Focus()
            gxNav.Enabled = False
        End If

    End Sub

    Private Sub gxNav_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxNav.FormattingRow

    End Sub

    Private Sub gxNav_MouseUp(sender As Object, e As MouseEventArgs) Handles gxNav.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        'Refresh Screen

        Refresh__Special_Screen()

    End Sub

    Private Sub cmbSwitchLock_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSwitchLock.SelectedIndexChanged

        'This is a combobox on the left side of the screen that will allow the user to switch the location being viewed.
        If cmbSwitchLock.Text = "" Then Exit Sub

        ' The search starts at index 1, so entry 0 of Locs.Location is never matched. The first
        ' location with that name wins.
        For C1 As Int32 = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(C1).Loc_Name = cmbSwitchLock.Text Then
                Selected_Location = C1
                Area_Selected(True)
                Exit For
            End If
        Next

    End Sub

    Private Sub Digital_Screen()

    End Sub

    Private Sub gxSearch_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxSearch.FormattingRow

    End Sub

    Private Sub gxSearch_SelectionChanged(sender As Object, e As EventArgs) Handles gxSearch.SelectionChanged

        'Selects information based on the selected row.

        If gxSearch.SelectedItems.Count = 0 Then Exit Sub

        Dim X_Area As String

        Dim X_Location As String

        X_Area = gxSearch.SelectedItems(0).GetRow.Cells("Area").Text
        X_Location = gxSearch.SelectedItems(0).GetRow.Cells("Location").Text

        ' Add-button state is refreshed before the lookup, so it updates even when no location or
        ' area is found.
        Refresh__AddEnable()

        'Set Selected Location
        Selected_Location = 0

        ' Zero marks "no location" and is checked below. The index search starts at 1 as in the
        ' location switcher.
        For C1 As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(C1).Loc_Name = X_Location Then
                Selected_Location = C1
                Exit For
            End If
        Next

        If Selected_Location = 0 Then Exit Sub 'We could not find the selected location

        'Set Selected Area
        Selected_Area = 0

        ' The area must match both the selected location and the name. The same area name under
        ' another location is never picked.
        For C1 As Integer = 0 To Locs.Area.Count - 1
            With Locs.Area(C1)
                If .Location_Pointer = Selected_Location And Locs.Area(C1).Area_Name = X_Area Then
                    Selected_Area = C1
                    Exit For
                End If
            End With
        Next

        ' Zero is the not-found value here, so a match found at index 0 is treated as not found as
        ' well.
        If Selected_Area = 0 Then Exit Sub 'We could not find the selected area

        txtArea.Text = X_Area
        Area_Selected(True)

    End Sub

    Private Sub buttFill_Click(sender As Object, e As EventArgs) Handles buttFill.Click
        'This button will take a selected row from the ETA tab's data grid view. The data gathered in the row is then used to fill in the areaInfo box with existing member and vehicle data.

        If gxETACalls.SelectedItems.Count = 0 Then Exit Sub

        ' Name is filled only when it is empty or holds just a type prefix, so the prefix stays in
        ' front. From an empty box the result begins with a space.
        If txtCusName.Text = "" Or txtCusName.Text.Trim = "ETA Request" Or txtCusName.Text.Trim = "Cancellation" Or txtCusName.Text.Trim = "Updated Info" Then
            txtCusName.Text = txtCusName.Text.Trim & " " & gxETACalls.SelectedItems(0).GetRow.Cells("Customer Name").Text
        End If

        If txtAddress.Text = "" Or txtAddress.Text.Trim = "ETA Request" Or txtAddress.Text.Trim = "Cancellation" Or txtAddress.Text.Trim = "Updated Info" Then
            txtAddress.Text = txtAddress.Text.Trim & " " & gxETACalls.SelectedItems(0).GetRow.Cells("Address").Text
        End If

        ' Callback and extra notes are filled only when empty, so operator entries are never
        ' overwritten.
        If txtCallBack.Text = "" Then

            txtCallBack.Text = gxETACalls.SelectedItems(0).GetRow.Cells("CallBack").Text
        End If

        If txtExtra.Text = "" Then
            txtExtra.Text &= gxETACalls.SelectedItems(0).GetRow.Cells("Task").Text
        End If

        ' Remembers which earlier call this entry relates to.
        Selected_Call = sLong(gxETACalls.SelectedItems(0).GetRow.Cells("ID").Text)

    End Sub

    Private Sub gxETACalls_SelectionChanged(sender As Object, e As EventArgs) Handles gxETACalls.SelectionChanged
        'This is used to enabled the fill call information with previous notes button as well as the check event log.

        buttFill.Enabled = True
        buttEventLog.Enabled = True

    End Sub

    Private Sub buttEventLog_Click(sender As Object, e As EventArgs) Handles buttEventLog.Click

        'This is used to gather the event log for a first call taker that is selected on the ETA Tab.

        If gxETACalls.SelectedItems.Count = 0 Then Exit Sub

        Screen_Detail.CallInfo.Call_ID_Tracker = sLong(gxETACalls.SelectedItems(0).GetRow.Cells("TID").Text)
        Refresh_EventLog()
        tcView.SelectedTab = tpEventlog

    End Sub

    Private Sub buttEventLog2_Click(sender As Object, e As EventArgs) Handles buttEventLog2.Click

        'This is used to gather the event log for a first call taker that is selected on the Nav Tab.

        If gxNav.SelectedItems.Count = 0 Then Exit Sub

        Screen_Detail.CallInfo.Call_ID_Tracker = sLong(gxNav.SelectedItems(0).GetRow.Cells("TID").Text)
        Refresh_EventLog()
        tcView.SelectedTab = tpEventlog

    End Sub

    Private Sub gxNav_SelectionChanged(sender As Object, e As EventArgs) Handles gxNav.SelectionChanged

        buttEventLog2.Enabled = True

    End Sub

    Private Sub lvCommonLocList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCommonLocList.SelectedIndexChanged


    End Sub

    Private Sub txtPO_TextChanged(sender As Object, e As EventArgs) Handles txtPO.TextChanged

        ' Waiting for an authorization e-mail needs a PO number to match against.
        buttWaitforEmail.Enabled = (txtPO.Text <> "")
    End Sub

    Private Sub buttWaitforEmail_Click(sender As Object, e As EventArgs) Handles buttWaitforEmail.Click
        'Waits for an email to arrive. 

        Me.Text = "Waiting for Email"
        ' The window state is saved before minimizing so it can be restored when the e-mail
        ' arrives.
        Last_Windowstate = Me.WindowState
        Me.WindowState = FormWindowState.Minimized

        ' Interval is in milliseconds: 30000 is 30 seconds.
        tmrWaitForEmail.Interval = 30000
        tmrWaitForEmail.Start()

    End Sub

    Private Sub tmrWaitForEmail_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWaitForEmail.Tick

    End Sub

    Public Sub Wait_for_Email__Arrived(ByVal s As String)

        tmrWaitForEmail.Stop()

    End Sub

    Public Sub Refresh_Emails__Arrived(ByVal s As String)

        buttRefresh_Emails.Enabled = True

    End Sub

    Private Sub buttRefresh_Emails_Click(sender As Object, e As EventArgs) Handles buttRefresh_Emails.Click
        buttRefresh_Emails.Enabled = False

    End Sub

    Private Sub buttCheckPrice_Click(sender As Object, e As EventArgs) Handles buttCheckPrice.Click

        ' The green back colour of the model box is the only sign that a model can be priced. Any
        ' other colour forces an inspection and disables Apply.
        If cmbModel.BackColor <> Color.LightGreen Then
            txtLSPrice.Text = "Locksmith Inspection Required"
            txtBreakdown.Text = ""
            buttApplyPrice.Enabled = False
            Exit Sub
        End If


        buttCheckPrice.Enabled = False
        Dim xModel As VModel
        Dim xL_ID As Long
        Dim Mo_Name As String = cmbModel.Text
        ' Text after "--" in the model name is dropped before matching. "ABC -- note" becomes
        ' "ABC".
        If Mo_Name.Contains("--") = True Then
            Mo_Name = Mo_Name.Substring(0, Mo_Name.IndexOf("--")).Trim
        End If
        For Each xModel In Goodies.MM.LSModels
            If xModel.Make.Name = cmbMake.Text Then
                If xModel.Name = Mo_Name Then
                    xL_ID = 201012281135264137
                    Exit For
                End If
            End If
        Next
    End Sub

    Public Sub LS_Price_Arrived(ByVal data As String)

        buttCheckPrice.Enabled = True
        ' The breakdown is split out of the data first. The trimmed data is then used as the price
        ' text.
        Dim breakDown As String = Cut(data, "(,y}{").Trim
        Dim Price As String = ""

        Price = data.Trim
        ' The sentinel is compared case-insensitively. On a match it is shown as an inspection
        ' message and the price cannot be applied.
        If Price.ToUpper = "INVALID LS ENTRY" Then
            Price = "Locksmith Inspection Required"
            buttApplyPrice.Enabled = False
        Else
            buttApplyPrice.Enabled = True
        End If

        txtLSPrice.Text = Price
        txtBreakdown.Text = breakDown

    End Sub

    Private Sub buttApplyPrice_Click(sender As Object, e As EventArgs) Handles buttApplyPrice.Click

        ' The caption holds the lock state. Locking makes price and breakdown read-only and
        ' disables Check Price, so a new lookup cannot overwrite a locked price.
        If buttApplyPrice.Text = "Lock In Price" Then
            buttApplyPrice.Text = "Unlock Price"
            buttCheckPrice.Enabled = False
            txtBreakdown.ReadOnly = True
            txtLSPrice.ReadOnly = True
        Else
            buttApplyPrice.Text = "Lock In Price"
            txtBreakdown.ReadOnly = False
            txtLSPrice.ReadOnly = False
            buttCheckPrice.Enabled = True
        End If

    End Sub

#End Region

End Class
