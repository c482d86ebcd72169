' A form for filing two kinds of report, chosen in cmbBugType, which also switches between the two
' group boxes. An area report is built as plain text and sent over TCP_Con under a personnel ID. A
' common-location report is built as a strucAccounts record, serialized by Accounts_Compile and
' sent. Load fills both location combos from Locs.Location. Picking a location in cmbLocLoc then
' refills cmbArea, which Get_Screen reads when the account is built.
Option Explicit On


Public Class frm_BugReport

    Private Sub frm_BugReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbBugType.Items.Clear()
        cmbBugType.Items.Add("Incorrect/Missing Area")
        cmbBugType.Items.Add("Add Common Location")
        cmbBugType.Text = "Incorrect/Missing Area"

        cmbLoc.Items.Clear()
        ' The loop starts at index 1, so element 0 of Locs.Location is never listed.
        For I As Integer = 1 To Locs.Location.GetUpperBound(0)
            cmbLoc.Items.Add(Locs.Location(I).Loc_Name)
            cmbLocLoc.Items.Add(Locs.Location(I).Loc_Name)
        Next
    End Sub

    Private Sub buttareaSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttareaSend.Click


        Dim I As Integer
        For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(I).ID = "364" Then
                Exit For
            End If
        Next

        ' This is only true when the loop exited early on a match. Otherwise nothing is sent and
        ' the form stays open without any message.
        If I <= Personnel_OLD_LIST.GetUpperBound(0) Then
            Dim msg As String = "Bug Report - Incorrect/Missing Area" & vbNewLine
            msg = msg & "Loc: " & cmbLoc.Text & vbNewLine
            msg = msg & "Area: " & txtAreaName.Text.Trim & vbNewLine

            If rbCover.Checked Then
                msg = msg & "Cover: Yes" & vbNewLine
            Else
                msg = msg & "Cover: No" & vbNewLine
            End If

            msg = msg & vbNewLine & "notes: " & txtExtra.Text.Trim
            ' The payload is the "03100" prefix, the matched ID, a "<" separator and then the
            ' multi-line message.
            TCP_Con.Send_Data("03100" & Personnel_OLD_LIST(I).ID & "<" & msg)
            Me.Close()
        End If
    End Sub

    Private Sub cmbBugType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBugType.SelectedIndexChanged

        ' Any other text typed into the combo leaves both group boxes as they were.
        Select Case cmbBugType.Text
            Case "Incorrect/Missing Area"
                gbCommonLoc.Visible = False
                gbArea.Visible = True

            Case "Add Common Location"
                gbCommonLoc.Visible = True
                gbArea.Visible = False

            Case Else


        End Select

    End Sub

    ''' <summary>
    ''' Only the text boxes are reset. The combos and the cover radio buttons keep their values.
    ''' </summary>
    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click
        txtAddress.Text = ""
        txtAreaName.Text = ""
        txtBusinessTitle.Text = ""
        txtExtra.Text = ""
        txtMainInter.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub buttSendCommonLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSendCommonLocation.Click
        Dim z As Integer

        ' This searches by name for the index of the chosen location. The loop ends one past the
        ' upper bound when the text matches no name.
        For z = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(z).Loc_Name = cmbLocLoc.Text Then Exit For
        Next

        If z > Locs.Location.GetUpperBound(0) Then
            MsgBox("You must select a location.")
            Exit Sub
        End If

        ' This value is stored as the record's Account_Type by Get_Screen.
        Dim bLoad As Byte
        bLoad = 1
        If MsgBox("Are you sure you want to add this new common location in?", MsgBoxStyle.YesNo, "New Account") = MsgBoxResult.Yes Then
            ' The record is sent only after the user answers Yes. The location's ID_String is
            ' converted to Single to fit the nID parameter.
            TCP_Con.Send_Data("10102" & Accounts_Compile(Get_Screen(Locs.Location(z).ID_String, bLoad)))
            MsgBox("New Account Sent to Server", MsgBoxStyle.OkOnly, "New Account")
        End If
    End Sub

    ''' <summary>
    ''' Copies the common-location fields into a new record. Every fee, flag and other field is set
    ''' to zero, False or an empty string.
    ''' </summary>
    Private Function Get_Screen(ByVal nID As Single, ByVal bType As Byte) As strucAccounts
        Dim Account As New strucAccounts
        Account.Account_Name = txtName.Text.Trim     'Account
        Account.Business = txtBusinessTitle.Text.Trim     'Business Name
        Account.Address = txtAddress.Text.Trim     'Address OF Business
        Account.Location = cmbLocLoc.Text     'Location
        Account.Area = cmbArea.Text     'Area
        Account.Cross_Street = txtMainInter.Text.Trim     'Main Intersection
        Account.Init = ""     'Whose Account
        Account.COD = False     'Cash on Delivery (Cash/Check)
        Account.IsRC = False     'Retail Courtesy
        Account.Business_CB = ""     'Business Contact
        Account.Requirements = ""     'Special Reqs/Deliveries
        Account.Charge_CDU = 0.0    'CDU Fee
        Account.Charge_JS = 0.0    'Jump Fee
        Account.Charge_GOA = 0.0    'GOA Fee
        Account.Charge_Gas = 0.0    'Gas Fee
        Account.Charge_Tire = 0.0    'Tire Change Fee
        Account.Charge_Battery = 0.0    'Battery Change Fee
        Account.Charge_LockPick = 0.0    'Lock Pick Fee
        Account.Charge_Discount = ""     'Discounts
        Account.Show_Charge = False     'Show Charges
        Account.Accept_LS = False     'Accept Linehaul or Stops?
        Account.Accept_Pick = False     'Accept Meter or Airline?
        Account.Loc_ID__OLD = nID
        Account.Account_Type = bType
        Get_Screen = Account
    End Function

    Private Sub cmbLocLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocLoc.SelectedIndexChanged
        cmbArea.Items.Clear()
        For I As Integer = 1 To Locs.Area.GetUpperBound(0)
            ' Location_Pointer indexes Locs.Location. Each area whose location's name equals the
            ' selected text is listed.
            If Locs.Location(Locs.Area(I).Location_Pointer).Loc_Name = cmbLocLoc.Text Then
                cmbArea.Items.Add(Locs.Area(I).Area_Name)
            End If
        Next
    End Sub
End Class
