Imports WelroTra.PRIRELOR.Digital

''' <summary>
''' Asks the dispatcher why a digital job is rejected (NewCall_Interface.buttRejectDigital):
''' Response is the reason sent to the club, Response_Notes the free text that goes with it.
''' TowMagic takes its own reason codes (TowMagic.Reject_Reason).
''' </summary>
Public Class frm_Digital_Client__Reject
    Inherits System.Windows.Forms.Form

    Public Account As String = ""
    ''' <summary>
    ''' Response and Response_Notes are filled only by buttOK_Click, and the caller reads them once
    ''' the dialog returns OK.
    ''' </summary>
    Public Response As String = ""
    Public Response_Notes As String = ""

    ''' <summary>
    ''' Given in the constructor; Load uses its is_TowMagic flag to decide which reason list to
    ''' show.
    ''' </summary>
    Private ReadOnly Selected_Digital_Account As Account__Detail
    Private ReadOnly Tracking_ID As String

    ''' <summary>
    ''' DropDown lets the user type a reason of their own; Load switches it to DropDownList for the
    ''' coded reason list.
    ''' </summary>
    Private cmbReason As New ComboBox With {.Width = 300, .DropDownStyle = ComboBoxStyle.DropDown}
    Private txtNotes As New TextBox With {.Width = 300, .Height = 80, .Multiline = True}
    Private WithEvents buttOK As New Button With {.Text = "Reject Job", .AutoSize = True}
    ''' <summary>
    ''' Because this button carries DialogResult.Cancel, it closes a modal dialog without any
    ''' handler, and making it the CancelButton lets Esc do the same.
    ''' </summary>
    Private buttCancel As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    Public Sub New(selected_Digital_Account As Account__Detail, account_Tracking_ID As String)
        Me.Selected_Digital_Account = selected_Digital_Account
        Me.Tracking_ID = account_Tracking_ID
        Text = "Reject Job"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ' A single-column table stacks the controls in the order they are added, and the
        ' auto-sizing form grows to fit them.
        Dim lay As New TableLayoutPanel With {.ColumnCount = 1, .AutoSize = True, .Dock = DockStyle.Fill, .Padding = New Padding(8)}
        lay.Controls.Add(New Label With {.Text = "Reason", .AutoSize = True})
        lay.Controls.Add(cmbReason)
        lay.Controls.Add(New Label With {.Text = "Notes", .AutoSize = True})
        lay.Controls.Add(txtNotes)
        Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
        buttons.Controls.Add(buttOK) : buttons.Controls.Add(buttCancel)
        lay.Controls.Add(buttons)
        Controls.Add(lay)
        AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
        CancelButton = buttCancel
    End Sub

    Private Sub frm_Digital_Client__Reject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Selected_Digital_Account.is_TowMagic Then
            ' For this kind of account, only these four coded reasons can be picked, because the
            ' list is locked against typing.
            cmbReason.Items.AddRange({TowMagic.Reject_Reason.OutOfArea, TowMagic.Reject_Reason.NoUnitsAvailable,
                                      TowMagic.Reject_Reason.BackLoggedETAsTooLong, TowMagic.Reject_Reason.RefusedPaymentIssue})
            cmbReason.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            ' Other accounts get a fixed list, and the user may also type any other reason.
            cmbReason.Items.AddRange({"Out of area", "No units available", "ETA too long", "Payment issue", "Other"})
        End If
    End Sub

    Private Sub buttOK_Click(sender As Object, e As EventArgs) Handles buttOK.Click
        ' The text is trimmed, so a reason made only of spaces is rejected below.
        Response = cmbReason.Text.Trim
        Response_Notes = txtNotes.Text.Trim
        If String.IsNullOrEmpty(Response) Then
            MessageBox.Show(Me, "Please choose a reason", Text)
            Exit Sub
        End If
        ' buttOK sets no DialogResult of its own, so a failed check leaves the dialog open.
        ' Setting DialogResult here closes it with OK.
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>
''' Swoop's own rejection reasons, fetched from Swoop for the job. isGood is True once a reason
''' was chosen; "Other" needs notes, which Swoop then receives as the reason.
''' </summary>
Public Class frm_Digital_Client__Reject_Swoop
    Inherits System.Windows.Forms.Form

    Public Account As String = ""
    Public Response As String = ""
    Public Response_Notes As String = ""
    Public isGood As Boolean = False

    Private ReadOnly Selected_Digital_Account As Account__Detail
    Private ReadOnly Tracking_ID As String

    ''' <summary>
    ''' DropDownList means only the fetched reasons, or "Other", can be chosen.
    ''' </summary>
    Private cmbReason As New ComboBox With {.Width = 300, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private txtNotes As New TextBox With {.Width = 300, .Height = 80, .Multiline = True}
    Private WithEvents buttOK As New Button With {.Text = "Reject Job", .AutoSize = True}
    Private buttCancel As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    Public Sub New(selected_Digital_Account As Account__Detail, account_Tracking_ID As String)
        Me.Selected_Digital_Account = selected_Digital_Account
        Me.Tracking_ID = account_Tracking_ID
        Text = "Reject Swoop Job"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Dim lay As New TableLayoutPanel With {.ColumnCount = 1, .AutoSize = True, .Dock = DockStyle.Fill, .Padding = New Padding(8)}
        lay.Controls.Add(New Label With {.Text = "Swoop reason", .AutoSize = True})
        lay.Controls.Add(cmbReason)
        lay.Controls.Add(New Label With {.Text = "Notes", .AutoSize = True})
        lay.Controls.Add(txtNotes)
        Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
        buttons.Controls.Add(buttOK) : buttons.Controls.Add(buttCancel)
        lay.Controls.Add(buttons)
        Controls.Add(lay)
        AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
        CancelButton = buttCancel
    End Sub

    Private Sub frm_Digital_Client__Reject_Swoop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Reasons are fetched for this job's tracking ID, using the account's test flag, and
            ' then sorted alphabetically. If the fetch fails, the error is logged and the list
            ' stays empty until "Other" is added.
            Dim reasons = Swoop.decompile_ETAReasons(Swoop.get_RejectReasons(Tracking_ID, Selected_Digital_Account.is_Test_Account))
            reasons.Sort()
            cmbReason.Items.AddRange(reasons.ToArray)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Load", "frm_Digital_Client__Reject_Swoop", True)
        End Try
        ' "Other" is added even after a failed fetch, so there is always one choice. The Contains
        ' check stops it appearing twice when the fetched list already has it.
        If Not cmbReason.Items.Contains("Other") Then cmbReason.Items.Add("Other")
    End Sub

    Private Sub buttOK_Click(sender As Object, e As EventArgs) Handles buttOK.Click
        Response = cmbReason.Text
        Response_Notes = txtNotes.Text.Trim
        ' "Other" needs notes. For example, choosing Other with notes of only spaces trims to
        ' empty and is refused.
        If String.IsNullOrEmpty(Response) OrElse (Response = "Other" AndAlso String.IsNullOrEmpty(Response_Notes)) Then
            MessageBox.Show(Me, "Please choose a reason (and give notes for Other)", Text)
            Exit Sub
        End If
        ' isGood turns True only on this path, once the checks above have passed.
        isGood = True
        DialogResult = DialogResult.OK
    End Sub
End Class
