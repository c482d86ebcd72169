' Sends a ScanPay payment link to a customer by text or by email. Each send looks up the job's
' location, asks the user to confirm the amount and then the destination, and calls
' WCF_Engine.SendData with command 60200. It passes the destination, "True" for SMS or "False" for
' email, the amount, the location and master account IDs, and the call's UID. The Call__Detail
' overloads then mark the call with flag 4. The TextBox overloads fill in the form box and confirm
' with a message. getMemberIDs filters an account's JSON team assignments by tech ID, and
' Account_Header__Detail turns stored account fields into display text.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Master_Account

Namespace PRIRELOR.Digital.ScanPay
Public Class Actions_ScanPay


    ''' <summary>
    ''' Pressing Cancel at a prompt ends the method with nothing sent when it gives a zero amount or
    ''' an empty destination.
    ''' </summary>
    Friend Shared Sub menu__ScanPay__Send_Link__SMS(menu__Selected_Call As Call__Detail, my_ID As Long)

        Dim Loc As Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        If IsNothing(Loc) Then Exit Sub

        Dim Amt As Decimal = Currency.Cleand(InputBox("Confirm amount to charge the customer", "ScanPay Pay Link", menu__Selected_Call.Price_Quoted))
        If Amt = 0 Then Exit Sub

        ' The default is the call's callback number in pretty form. The entry is only trimmed, not
        ' cleaned, before it is sent.
        Dim CallBack As String = InputBox("Confirm text message to the customers number?" & vbCrLf & vbCrLf & "Amt: " & Amt.ToString("c"), "ScanPay Pay Link", PhoneNumber_Pretty(PhoneNumber_Clean(menu__Selected_Call.Phone_CallBack))).Trim
        If String.IsNullOrEmpty(CallBack) Then Exit Sub

        ' Order of the arrays: strings are destination, the SMS flag and the amount; longs are
        ' location ID then master account ID; the Guid is the call's UID.
        WCF_Engine.SendData(60200, WCF_Engine.Sections.Active_Jobs, 0L, my_ID, New String() {CallBack, "True", Amt.ToString},
            New Long() {Loc.Loc_ID, Loc.MA_ID}, New Guid() {menu__Selected_Call.Call_UID})

        ' An existing flag 1 or 2 is left alone rather than replaced by 4.
        If Not menu__Selected_Call.hasFlag(1) AndAlso Not menu__Selected_Call.hasFlag(2) Then
            menu__Selected_Call.update_Flag("4")  ' 4 = waiting payment
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the SMS version, except that the default is the call's email address and
    ''' "False" is sent as the second string.
    ''' </summary>
    Friend Shared Sub menu__ScanPay__Send_Link__Email(menu__Selected_Call As Call__Detail, my_ID As Long)
        Dim Loc As Location__Detail = Locations.Get_Location(menu__Selected_Call.Loc_ID)
        If IsNothing(Loc) Then Exit Sub

        Dim Amt As Decimal = Currency.Cleand(InputBox("Confirm amount to charge the customer", "ScanPay Pay Link", menu__Selected_Call.Price_Quoted))
        If Amt = 0 Then Exit Sub

        Dim Email As String = InputBox("Confirm text message to the customers number?" & vbCrLf & vbCrLf & "Amt: " & Amt.ToString("c"), "ScanPay Pay Link", menu__Selected_Call.Email_Address).Trim
        If String.IsNullOrEmpty(Email) Then Exit Sub

        WCF_Engine.SendData(60200, WCF_Engine.Sections.Active_Jobs, 0L, my_ID, New String() {Email, "False", Amt.ToString},
                New Long() {Loc.Loc_ID, Loc.MA_ID}, New Guid() {menu__Selected_Call.Call_UID})

        If Not menu__Selected_Call.hasFlag(1) AndAlso Not menu__Selected_Call.hasFlag(2) Then
            menu__Selected_Call.update_Flag("4")  ' 4 = waiting payment
        End If
    End Sub

    ' -----
    Friend Shared Sub menu__ScanPay__Send_Link__SMS(ByVal txtCallBack As TextBox, my_ID As Long, Loc_ID As Long, ByVal Price_Quoted As Decimal, ByVal Call_UID As Guid)

        ' This overload takes the form's callback box and the call's values directly. It shows a
        ' confirmation instead of changing any call flag.
        Dim Loc As Location__Detail = Locations.Get_Location(Loc_ID)
        If IsNothing(Loc) Then Exit Sub

        Dim Amt As Decimal = Currency.Cleand(InputBox("Confirm amount to charge the customer", "ScanPay Pay Link", Price_Quoted))
        If Amt = 0 Then Exit Sub

        Dim CallBack As String = ""
        CallBack = InputBox("Confirm text message to the customers number?" & vbCrLf & vbCrLf & "Amt: " & Amt.ToString("c"), "ScanPay Pay Link", PhoneNumber_Pretty(PhoneNumber_Clean(txtCallBack.Text))).Trim
        ' Cleaning happens before the emptiness check, so the number that is sent and written back
        ' is the cleaned form.
        CallBack = PhoneNumber_Clean(CallBack)

        If Not String.IsNullOrEmpty(CallBack) Then
            ' The box is filled only when it was blank, so an existing number there is not
            ' overwritten even if the user typed a different one.
            If String.IsNullOrEmpty(txtCallBack.Text.Trim()) Then
                txtCallBack.Text = CallBack
            End If

            WCF_Engine.SendData(60200, WCF_Engine.Sections.Active_Jobs, 0L, my_ID, New String() {CallBack, "True", Amt.ToString}, New Long() {Loc.Loc_ID, Loc.MA_ID}, New Guid() {Call_UID})

            ' The confirmation is shown only after SendData returns.
            MessageBox.Show(String.Format("PrePay Link for {0} sent to {1}", Amt.ToString("c"), CallBack))

        End If

    End Sub
    Friend Shared Sub menu__ScanPay__Send_Link__Email(ByVal txtEmailAddress As TextBox, my_ID As Long, ByVal Loc_ID As Long, ByVal Price_Quoted As Decimal, ByVal Call_UID As Guid)

        Dim Loc As Location__Detail = Locations.Get_Location(Loc_ID)
        If IsNothing(Loc) Then Exit Sub

        Dim Amt As Decimal = Currency.Cleand(InputBox("Confirm amount to charge the customer", "ScanPay Pay Link", Price_Quoted))
        If Amt = 0 Then Exit Sub

        Dim EmailAddress As String = InputBox("Confirm text message to the customers number?" & vbCrLf & vbCrLf & "Amt: " & Amt.ToString("c"), "ScanPay Pay Link", txtEmailAddress.Text).Trim
        If String.IsNullOrEmpty(EmailAddress) Then Exit Sub

        ' Unlike the SMS version, the box is replaced whenever its current text fails is_Email,
        ' not only when it is blank.
        If Not is_Email(txtEmailAddress.Text.Trim()) Then
            txtEmailAddress.Text = EmailAddress
        End If

        WCF_Engine.SendData(60200, WCF_Engine.Sections.Active_Jobs, 0L, my_ID, New String() {EmailAddress, "False", Amt.ToString}, New Long() {Loc.Loc_ID, Loc.MA_ID}, New Guid() {Call_UID})

        MessageBox.Show(String.Format("PrePay Link for {0} sent to {1}", Amt.ToString("c"), EmailAddress))


    End Sub

    ''' <summary>
    ''' Returns an empty list when the account has no stored assignments. Otherwise it deserializes
    ''' the JSON array and keeps every entry whose P_ID equals the tech ID, so several assignments
    ''' for one tech are all returned.
    ''' </summary>
    Friend Shared Function getMemberIDs(ByVal selected_MA As Master_Account__Detail, ByVal selected_Tech_ID As String) As List(Of Team_Assignment__Detail)
        Dim List_Out As New List(Of Team_Assignment__Detail)
        If String.IsNullOrWhiteSpace(selected_MA.ScanPay__Assignments) Then Return List_Out

        Dim List_All As New List(Of Team_Assignment__Detail)
        List_All = JsonConvert.DeserializeObject(Of List(Of Team_Assignment__Detail))(selected_MA.ScanPay__Assignments)
        For Each detail In List_All
            If detail.P_ID = selected_Tech_ID Then
                List_Out.Add(detail)
            End If
        Next

        Return List_Out
    End Function
End Class

''' <summary>
''' Account header data: a status code, a star-separated list of location IDs, an ID, a title and
''' the targeted services. The get methods turn these into display values.
''' </summary>
Public Class Account_Header__Detail


    Public Status As Integer               '       = e['Status'];
    Public Locs As String                  '       = e['Locs'];
    Public ID As Integer                   '       = e['ID'];
    Public Title As String                 '       = e['Title'];

    Public Targeted_Services As New List(Of Services.Service__Detail)

    ''' <summary>
    ''' Status 0 or 1 gives "Not Activated" and 9 gives "Activated"; any other code is shown as its
    ''' number, for example 5 gives "5".
    ''' </summary>
    Friend Function getStatus() As String
        Select Case Status
            Case 0, 1 : Return "Not Activated"
            Case 9 : Return "Activated"
            Case Else : Return Status.ToString
        End Select
    End Function

    Friend Function getLocations() As String
        getLocations = ""
        Dim s As String = Locs
        Dim Loc_ID As Long
        ' The loop ends only once s is empty, so it depends on Cut taking each star-separated
        ' piece off s.
        Do Until String.IsNullOrEmpty(s)
            Loc_ID = sLong(Cut(s, "*"))
            ' IDs that read as 0 are skipped, so empty pieces add no name.
            If Loc_ID <> 0 Then
                getLocations &= Location.Locations.Get__Name_Full(Loc_ID) & ", "
            End If
        Loop
        If Not String.IsNullOrEmpty(getLocations) Then
            ' Drops the trailing ", ". For IDs 12 and 34 the result is their two full names joined
            ' by ", ".
            getLocations = getLocations.Substring(0, getLocations.Length - 2).Trim
        End If

    End Function

    Friend Function getLocIDs() As List(Of Long)                  '    @Html.Raw(Json.Encode(Model._Scanpay.locs.Select(Function(loc) loc.id).ToList()))
        ' Chr(42) is the asterisk, the same separator getLocations uses.
        Dim Locs_l = Locs.Split(Chr(42))
        getLocIDs = New List(Of Long)
        For Each item In Locs_l
            Dim Loc_ID = sLong(item)
            ' A nonzero Long converts to True, so only IDs other than 0 are added.
            If Loc_ID Then getLocIDs.Add(Loc_ID)
        Next
    End Function

    ''' <summary>
    ''' An empty or null title falls back to "Scanpay Account".
    ''' </summary>
    Friend Function getTitle() As String                          '    @(string.IsNullOrEmpty(Model._Scanpay.title) ? "Scanpay Account" : Model._Scanpay.title);
        If String.IsNullOrEmpty(Title) Then Return "Scanpay Account"

        Return Title
    End Function

End Class
End Namespace
