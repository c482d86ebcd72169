' Shows one incoming message as a small popup docked near the right edge of the screen, optionally
' tied to a call whose location colours and details decorate it. The caller builds it with the
' message and call Guid, sets Msg_Slot, then shows it. Load claims that slot in the shared
' Msg_Holder and positions the form from it. The Open button toggles between a narrow docked strip
' and a centred wider view.
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Location

Public Class frm_Messaging_Popup

#Region " Member Vars "
    Private Call_UID As Guid
    Public Call_ID As Long
    Public Msg_Slot As Integer
    Private sTech As String, sMsg As String
    Private iCall As Integer, iPer As Integer
    Private Admin_Message As Boolean
    ''' <summary>
    ''' Screen slots in use by open popups (slot, taken); Mark Call frees its slot.
    ''' </summary>
    Public Shared Msg_Holder As New Dictionary(Of Integer, Boolean)
#End Region


    Private Sub buttOpenCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOpenCall.Click

        ' The call is looked up again at click time rather than kept from Load, so nothing opens
        ' if the manager no longer returns it.
        Dim Call_To_Open As Call__Detail = Mgr.Get__Call(Call_UID)
        If Not IsNothing(Call_To_Open) Then
            Dim frmCallScreen As New frm_CallScreen_New(Call_To_Open, frm_CallScreen_New.CallTypes.LanmenixMessage, Nothing)
            frmCallScreen.Visible = True
            frmCallScreen.BringToFront()
        End If

    End Sub

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click
        Me.Dispose()
    End Sub

    Private Sub frm_Messaging_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Msg_Slot must be assigned before the form is shown, since it is claimed here and drives
        ' placement.
        Msg_Holder(Msg_Slot) = True
        Location_Me()

        ' With an empty Guid the popup shows only the message text, with designer defaults
        ' elsewhere.
        If Call_UID <> System.Guid.Empty Then
            buttOpenCall.Enabled = True
            Dim curr_Call As Call__Detail = Mgr.Get__Call(Call_UID)
            If Not IsNothing(curr_Call) Then
                Dim curr_Loc As Location__Detail = Locations.Get_Location(curr_Call.Loc_ID)
                txtTitle.BackColor = curr_Loc.Color_Back
                txtTitle.ForeColor = curr_Loc.Color_Fore

                buttOpen.BackColor = curr_Loc.Color_Back
                buttOpen.ForeColor = curr_Loc.Color_Fore

                txtTitle.Text = curr_Loc.Loc_Name__Full
                Me.Text = "Message From Lanmenix User"
                txtFrom.Text = curr_Call.Task & " for " & curr_Call.Cus_Name & " at " & curr_Call.Address_Full
            End If
        End If

    End Sub

    Private Sub buttOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOpen.Click
        ' The button caption doubles as the expanded/collapsed state, so these literals must match
        ' the designer text.
        If buttOpen.Text = "O P E N" Then
            buttOpen.Text = "H I D E"
            ' Uses the full 392 width before Width is set, so the expanded form lands horizontally
            ' centred.
            Me.Left = ((My.Computer.Screen.WorkingArea.Width / 2) - (392 / 2))
            Me.Top = ((My.Computer.Screen.WorkingArea.Height / 2) - (Me.Height / 2))
            Me.Width = 392
        Else
            buttOpen.Text = "O P E N"
            Me.Width = 48
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
            ' Re-docks the strip in its slot, after Width is back to 48.
            Location_Me()
        End If
    End Sub

    Private Sub buttMarkCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttMarkCall.Click
        ' Freeing the slot lets a later popup reuse this position.
        Msg_Holder(Msg_Slot) = False
        Me.Dispose()
    End Sub

    Public Sub New(ByVal sMsg As String, ByVal Target_Call_UID As Guid)
        InitializeComponent()

        txtMessage.Text = sMsg
        Call_UID = Target_Call_UID
    End Sub

    Private Sub Location_Me()
        Dim Top_Row As Integer = 179
        Dim Bot_Row As Integer = 378
        Dim New_Top As Integer
        Dim New_Left As Integer = 0
        ' Only the last digit matters: odd-ending slots take the top row and even-ending ones the
        ' bottom, so pairs 1–2, 3–4 stack vertically.
        If Msg_Slot.ToString.EndsWith("0") Then
            New_Top = Bot_Row
        ElseIf Msg_Slot.ToString.EndsWith("1") Then
            New_Top = Top_Row
        ElseIf Msg_Slot.ToString.EndsWith("2") Then
            New_Top = Bot_Row
        ElseIf Msg_Slot.ToString.EndsWith("3") Then
            New_Top = Top_Row
        ElseIf Msg_Slot.ToString.EndsWith("4") Then
            New_Top = Bot_Row
        ElseIf Msg_Slot.ToString.EndsWith("5") Then
            New_Top = Top_Row
        ElseIf Msg_Slot.ToString.EndsWith("6") Then
            New_Top = Bot_Row
        ElseIf Msg_Slot.ToString.EndsWith("7") Then
            New_Top = Top_Row
        ElseIf Msg_Slot.ToString.EndsWith("8") Then
            New_Top = Bot_Row
        ElseIf Msg_Slot.ToString.EndsWith("9") Then
            New_Top = Top_Row
        Else
            New_Top = Top_Row
        End If
        ' Pairs share a column: slot 3 gives Fix(1)=1 and slot 4 gives Fix(1.5)=1, both 38 pixels
        ' left of slots 1–2, which get 0.
        New_Left = Fix((Msg_Slot - 1) / 2) * 38
        ' Manual start position keeps the Left/Top set below from being overridden when the form
        ' first shows.
        StartPosition = FormStartPosition.Manual
        Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width - (New_Left) - 20
        Me.Top = New_Top
    End Sub

    Private Sub lblTech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTech.Click

    End Sub

End Class
