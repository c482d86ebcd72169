''' <summary>
''' Registers a location with the Lanmenix service from an address, phone number and name, then
''' confirms the account with a four-digit code and sends the result to the server as a location
''' setting. Submit must run first: it fills txtCreatedID and enables pVerify, and Verify reads that
''' ID and the phone box again. The location and parent page ID given to the constructor are kept in
''' fields and used only when sending.
''' </summary>
Public Class frm_LanmenixSetup
    Const FILE_TAG As String = "frm_LanmenixSetup"

    Dim lanmenix_number As String = ""
    Dim lanmenix_id As String = ""
    Private is_Verified As Boolean = False
    Private Selected_Location As IDSS.Location.Location__Detail = Nothing
    Private myPageId As Int64

    'Auth
    Private Shared USER_ID As String = "YOUR-USER-ID"

    ''' <summary>
    ''' Verify reads Selected_Location.Loc_ID, so the location passed here is expected to be set.
    ''' </summary>
    Public Sub New(ByVal SelectedLocation As IDSS.Location.Location__Detail, parentPageID As Int64)
        InitializeComponent()
        Selected_Location = SelectedLocation
        myPageId = parentPageID
    End Sub

    Private Sub Frm_LanmenixSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.pulsar40_2
    End Sub

    Private Sub ButtSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        'validate inputs
        If String.IsNullOrEmpty(txtAddress.Text.Trim) Then
            txtAddress.Focus()
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtPhoneNum.Text.Trim) Then
            txtPhoneNum.Focus()
            Exit Sub
        End If

        Dim isLengthValid As Boolean = False
        ' Only dashes, spaces and parentheses are removed, so "(123) 456-7890" becomes
        ' "1234567890" and passes with 10 characters; dots or letters stay and count toward the
        ' length.
        Dim Clean_PNum = txtPhoneNum.Text.Replace("-", "").Replace(" ", "").Replace("(", "").Replace(")", "").Trim
        ' Only lengths 10 and 11 are accepted.
        If (Clean_PNum.Length = 10) = True Then
            isLengthValid = True
        ElseIf (Clean_PNum.Length = 11) = True Then
            isLengthValid = True
        End If

        If isLengthValid = False Then
            txtPhoneNum.Focus()
            MessageBox.Show("Invalid Phone Number", "Submit")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtFirstName.Text.Trim) Then
            txtFirstName.Focus()
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtLastName.Text.Trim) Then
            txtLastName.Focus()
            Exit Sub
        End If

        'set the account
        Dim reply_ As String = IDSS.Extern.Lanmenix.setup_Location(txtTempID.Text, Clean_PNum, txtFirstName.Text.Trim, txtLastName.Text.Trim, txtAddress.Text.Trim)
        ' A null or empty reply is taken as a connection failure.
        If String.IsNullOrEmpty(reply_) Then
            MessageBox.Show("Failed to Connect", "Submit")
            Exit Sub
        End If

        ' The words are matched anywhere in the raw reply, and the service's "message" value is
        ' shown to the user.
        If reply_.Contains("Server Busy") Or reply_.Contains("Error") Then

            Dim js As IDSS.JSUN.jsun = IDSS.JSUN.Parcer.Parce_This(reply_)
            MessageBox.Show("Error: " & js.Search__Return_Value("message"), "Submit")
            Exit Sub 'no info returned.
        End If
        txtreply.Text = reply_
        ' The new account ID is kept and shown in txtCreatedID, which Verify later sends with the
        ' code.
        Dim js2 As IDSS.JSUN.jsun = IDSS.JSUN.Parcer.Parce_This(reply_)
        If IsNothing(js2) = False Then
            lanmenix_id = js2.Search__Return_Value("id")
            txtCreatedID.Text = lanmenix_id
        End If
        ' The verify step is enabled even when the reply could not be parsed.
        pVerify.Enabled = True
    End Sub

    Private Sub ButtVerify_Click(sender As Object, e As EventArgs) Handles buttVerify.Click
        If String.IsNullOrEmpty(txt4DigitCode.Text.Trim) Then
            txt4DigitCode.Focus()
            Exit Sub
        End If

        Dim reply_ As String = IDSS.Extern.Lanmenix.Verify_Account(txtCreatedID.Text.Trim, txt4DigitCode.Text.Trim)
        txtreply.Text = reply_
        Dim js As IDSS.JSUN.jsun = IDSS.JSUN.Parcer.Parce_This(reply_)
        ' OrElse stops the title lookup from running when parsing returned Nothing.
        If IsNothing(js) OrElse js.Search__Return_Value("title") = "Server Busy" Then
            MessageBox.Show("Failed to Verify")
            Exit Sub
        End If

        ' A reply without an "id" is treated as a failed verification.
        If String.IsNullOrEmpty(js.Search__Return_Value("id")) Then
            MessageBox.Show("Failed to Verify")
            Exit Sub
        Else

            If IsNothing(js) = False Then
                Dim Title As String = IDSS.Loggingx.Logger.Title_This("Lanmenix Account ID")
                ' Saved as id*lanmenix_number*phone* with a trailing asterisk, e.g.
                ' "7*42*1234567890*".
                Dim myDATA As String = js.Search__Return_Value("id") & "*" & js.Search__Return_Value("lanmenix_number") & "*" & IDSS.Misc.PhoneNumber_Clean(txtPhoneNum.Text) & "*"
                ' The record is shown in txtJID, and that text is what gets sent to the server.
                txtJID.Text = myDATA
                'send to server
                If txtJID.Text.Length > 0 Then
                    ' The record and its log title go in one string array with the location ID,
                    ' and the form closes only after the send call returns.
                    IDSS.WCF_Engine.SendData(4900, IDSS.WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, myPageId, New String() {txtJID.Text, Title}, New Int64() {Selected_Location.Loc_ID}, Nothing)
                    Me.Close()
                Else
                    MessageBox.Show("Failed to setup account, Please try again.", "Setup Account")
                End If
            Else
                txtJID.Text = ""
            End If
        End If
    End Sub

End Class
