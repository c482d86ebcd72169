' Collects a numeric ETA in a dialog and, when the value exceeds 90, also requires a reason for
' the delay before the user can submit. Every edit to the ETA box, the reason radio buttons or the
' Other text reruns Refresh_ETA. That method parses the number, switches the form between its
' compact and expanded heights, and decides whether submit is enabled. Accounts flagged is_Swoop
' get a combo of reasons fetched through the Swoop service; other accounts choose weather, traffic
' or other. Submitting sets DialogResult to OK, and the caller then reads Selected_ETA and
' Selected_ETA_Reason.
Imports WelroTra.PRIRELOR.Digital

Public Class frm_Extended_ETA
    Public Selected_ETA As Integer
    Public Selected_ETA_Reason As String

    Private selected_Digital_Account As IDSS.Digital.Account__Detail
    Private Swoop_Job_ID As String
    ''' <summary>
    ''' Reason list cached after the first refresh above 90, so the service is not called on every
    ''' keystroke; if the reply decodes to no entries the count stays zero and the fetch repeats on
    ''' the next refresh.
    ''' </summary>
    Private lstSwoop_Options As New List(Of String)

    Public Sub New(selected_Digital_Account As Account__Detail)
        InitializeComponent()
        Me.selected_Digital_Account = selected_Digital_Account

    End Sub
    ''' <summary>
    ''' Only this overload sets Swoop_Job_ID, which is passed to get_Account_Tracking_ID when
    ''' reasons are fetched.
    ''' </summary>
    Public Sub New(selected_Digital_Account As Account__Detail, SwoopJobID As String)
        InitializeComponent()
        Me.selected_Digital_Account = selected_Digital_Account
        Me.Swoop_Job_ID = SwoopJobID
    End Sub
    Private Sub frm_Extended_ETA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2

        Me.Height = 163
        Selected_ETA_Reason = ""
    End Sub

    Public Sub Refresh_ETA()

        Try

            Dim strInput As String = txtETA.Text.Trim
            If String.IsNullOrEmpty(strInput) Then
                Selected_ETA = 0
            Else
                Dim strSelectedETA As String = ""

                ' Keeps only the first run of digits: "abc45min7" gives "45", because non-digits
                ' are skipped while nothing is captured and the first non-digit after a digit ends
                ' the loop.
                For Each c As String In strInput
                    If Char.IsDigit(c) Then
                        strSelectedETA += c
                    ElseIf Not String.IsNullOrEmpty(strSelectedETA) Then
                        ' Stop capturing digits when a non-digit character is encountered after digits
                        Exit For
                    End If
                Next

                Selected_ETA = mod_General.sInt(strSelectedETA)
            End If
        Catch ex As Exception

        End Try


        If Selected_ETA > 0 Then
            buttSubmit.Enabled = True
        Else
            buttSubmit.Enabled = False
        End If


        ' Above 90 the form grows to 372 and a reason becomes mandatory; at 90 or less it
        ' collapses to 163 and submit depends only on a positive ETA.
        If Selected_ETA > 90 Then
            If selected_Digital_Account.is_Swoop Then
                If lstSwoop_Options.Count = 0 Then
                    Dim strSwoopXML As String = IDSS.Digital.Swoop.get_LongETAReasons(selected_Digital_Account.get_Account_Tracking_ID(Swoop_Job_ID), selected_Digital_Account.is_Test_Account)
                    lstSwoop_Options = IDSS.Digital.Swoop.decompile_ETAReasons(strSwoopXML)
                    lstSwoop_Options.Sort()
                    cmbETAReason.Items.AddRange(lstSwoop_Options.ToArray)
                End If
            End If

            If selected_Digital_Account.is_Swoop Then
                Me.Height = 372
                buttSubmit.Enabled = Not String.IsNullOrEmpty(cmbETAReason.Text)
                pSwoop.Visible = True
                pWeather.Visible = False

            Else
                pWeather.Visible = True
                Me.Height = 372
                pWeather.Enabled = True
                buttSubmit.Enabled = False
                ' Other counts only with non-blank text, while traffic or weather counts on its
                ' own.
                If rbBad_Other.Checked And String.IsNullOrEmpty(txtBad_Other.Text.Trim) = False Then
                    buttSubmit.Enabled = True
                End If
                If rbBad_Traffic.Checked Or rbBad_Weather.Checked Then
                    buttSubmit.Enabled = True
                End If
            End If

        Else
            pWeather.Enabled = False
            Me.Height = 163

        End If
    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        ' Radio-button reasons for non-Swoop accounts are not copied into Selected_ETA_Reason, so
        ' it stays as Load left it.
        If selected_Digital_Account.is_Swoop Then
            Selected_ETA_Reason = cmbETAReason.Text
        End If


        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub txtETA_TextChanged(sender As Object, e As EventArgs) Handles txtETA.TextChanged
        Refresh_ETA()
    End Sub

    Private Sub rbBad_Weather_CheckedChanged(sender As Object, e As EventArgs) Handles rbBad_Weather.CheckedChanged
        Refresh_ETA()

    End Sub

    Private Sub rbBad_Traffic_CheckedChanged(sender As Object, e As EventArgs) Handles rbBad_Traffic.CheckedChanged
        Refresh_ETA()
    End Sub

    Private Sub rbBad_Other_CheckedChanged(sender As Object, e As EventArgs) Handles rbBad_Other.CheckedChanged
        Refresh_ETA()
        If rbBad_Other.Checked = True Then
            txtBad_Other.Focus()
        End If
    End Sub

    Private Sub txtBad_Other_TextChanged(sender As Object, e As EventArgs) Handles txtBad_Other.TextChanged
        Refresh_ETA()

    End Sub

    ''' <summary>
    ''' Enter submits only when Refresh_ETA or the combo handler has enabled the button, so the same
    ''' gating applies as for a mouse click.
    ''' </summary>
    Private Sub txtETA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtETA.KeyDown
        If e.KeyCode = Keys.Enter Then
            If buttSubmit.Enabled Then
                buttSubmit.PerformClick()
            End If
        End If
    End Sub

    Private Sub cmbETAReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbETAReason.SelectedIndexChanged
        buttSubmit.Enabled = Not String.IsNullOrEmpty(cmbETAReason.Text)

    End Sub
End Class
