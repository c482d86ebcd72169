Imports WelroTra.PRIRELOR

''' <summary>
''' Signs the user in: connects to the servers (WCF_Engine.Connect), sends the user name,
''' password and remember-me flag to the engine's Login, shows the refusal it reports, and on
''' success starts the engine (Fire_It_Up) and waits for the boot sync before closing with OK.
''' </summary>
Public Class frm_Sign_In

    ''' <summary>
    ''' True only between the engine's Connected and Disconnected events; after a refused sign-in,
    ''' the button comes back only if the connection is still up.
    ''' </summary>
    Private Connected As Boolean = False

    Private Sub frm_Sign_In_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
        Me.Text = "Pulsar " & Versioning.Current_Version & Versioning.Current_Version_Varient

        ' These handlers are attached on load and detached in FormClosed; the engine objects
        ' outlive this form, so without the detach the handlers would still run after it closes.
        AddHandler WCF_Engine.Req.Connected, AddressOf Engine_Connected
        AddHandler WCF_Engine.Req.Disconnected, AddressOf Engine_Disconnected
        AddHandler WCF_Engine.Req.Login_Result, AddressOf Engine_Login_Result
        AddHandler WCF_Engine.Req.Forced_To_Backup, AddressOf Engine_Forced_To_Backup
        AddHandler WCF_Engine.Syncer.Sync_Complete, AddressOf Syncer_Sync_Complete

        ' A remembered sign-in keeps the server's stamp; the password may then be left empty.
        If Not String.IsNullOrEmpty(My.Settings.AA_Stamp) Then
            cbRemember.Checked = True
            lblRemembered.Text = "Remembered: " & My.Settings.Saved_Name
        End If

        ' The handlers are attached before connecting, so the engine's Connected or Disconnected
        ' answer is not missed.
        Connect()
    End Sub

    Private Sub frm_Sign_In_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler WCF_Engine.Req.Connected, AddressOf Engine_Connected
        RemoveHandler WCF_Engine.Req.Disconnected, AddressOf Engine_Disconnected
        RemoveHandler WCF_Engine.Req.Login_Result, AddressOf Engine_Login_Result
        RemoveHandler WCF_Engine.Req.Forced_To_Backup, AddressOf Engine_Forced_To_Backup
        RemoveHandler WCF_Engine.Syncer.Sync_Complete, AddressOf Syncer_Sync_Complete
    End Sub

    Private Sub Connect()
        ' Sign-in stays disabled until the engine raises Connected, and the Connect button only
        ' reappears from Engine_Disconnected.
        Connected = False
        buttSignIn.Enabled = False
        buttConnect.Visible = False
        lblStatus.Text = "Connecting..."
        WCF_Engine.Connect(1)
    End Sub

    Private Sub buttConnect_Click(sender As Object, e As EventArgs) Handles buttConnect.Click
        Connect()
    End Sub

    Private Sub buttSignIn_Click(sender As Object, e As EventArgs) Handles buttSignIn.Click
        ' A user name is always required, but the password may be empty only when Remember is
        ' checked and a stamp is saved; with Remember unchecked the stamp stays "" and an empty
        ' password sends focus back to that box.
        If txtUser.Text.Trim = "" Then txtUser.Focus() : Exit Sub
        Dim stamp As String = ""
        If cbRemember.Checked Then stamp = My.Settings.AA_Stamp
        If txtPassword.Text = "" AndAlso stamp = "" Then txtPassword.Focus() : Exit Sub

        ' The inputs stay locked until Engine_Login_Result answers; only a refusal unlocks them.
        buttSignIn.Enabled = False
        txtUser.Enabled = False
        txtPassword.Enabled = False
        lblStatus.Text = "Signing in..."
        WCF_Engine.Req.Login(txtUser.Text.Trim, txtPassword.Text, txtPassword.Text, cbRemember.Checked, stamp)
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

#Region "Engine events (raised on the engine's threads)"
    ''' <summary>update: 1 this version is current, 3 a newer one is out, 2 this one is below the minimum.</summary>
    Private Sub Engine_Connected(update As Integer)
        ' Engine events arrive on the engine's threads, so each handler moves its UI work onto the
        ' form's thread with BeginInvoke.
        Me.BeginInvoke(Sub()
                           Connected = True
                           Select Case update
                               ' Exit Sub leaves only this lambda, skipping the enable at its end,
                               ' so an unsupported version keeps Sign In disabled while codes 1
                               ' and 3 enable it.
                               Case 2
                                   lblStatus.Text = "This version of Pulsar is no longer supported. Please update."
                                   Exit Sub
                               Case 3
                                   lblStatus.Text = "Connected. A newer version of Pulsar is available."
                               Case Else
                                   lblStatus.Text = "Connected."
                           End Select
                           buttSignIn.Enabled = True
                       End Sub)
    End Sub

    Private Sub Engine_Disconnected()
        Me.BeginInvoke(Sub()
                           Connected = False
                           buttSignIn.Enabled = False
                           txtUser.Enabled = True
                           txtPassword.Enabled = True
                           lblStatus.Text = "Could not connect to the Pulsar Server."
                           buttConnect.Visible = True
                       End Sub)
    End Sub

    Private Sub Engine_Forced_To_Backup()
        Me.BeginInvoke(Sub() lblStatus.Text = "Connected to the backup server.")
    End Sub

    Private Sub Engine_Login_Result(r As Integer, e As String)
        Me.BeginInvoke(Sub()
                           ' Only r = 1 counts as success and leaves the inputs locked while
                           ' Fire_It_Up loads; any other value shows e as the reason.
                           If r = 1 Then
                               lblStatus.Text = "Signed in. Loading..."
                               WCF_Engine.Fire_It_Up()
                           Else
                               lblStatus.Text = e
                               MessageBox.Show(e, "Sign In", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                               txtUser.Enabled = True
                               txtPassword.Enabled = True
                               txtPassword.Text = ""
                               buttSignIn.Enabled = Connected
                               txtPassword.Focus()
                           End If
                       End Sub)
    End Sub

    Private Sub Syncer_Sync_Complete()
        ' Sign-in ends here rather than at the login result; when shown as a dialog, setting
        ' DialogResult closes the form, and FormClosed then detaches the handlers.
        Me.BeginInvoke(Sub() Me.DialogResult = DialogResult.OK)
    End Sub
#End Region

End Class
