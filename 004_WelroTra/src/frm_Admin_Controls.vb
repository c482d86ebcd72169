''' <summary>
''' Acts as an admin console for a remote service. On load it gets an access key from a local file
''' or, failing that, from a prompt, saves it, and checks it by calling Exec with code 100, which
''' must return "_/". The key and the service client created in Load are shared by the button
''' handlers that call Exec; each sends the key, a numeric code and optional arrays, then shows the
''' returned text. Load must succeed before those buttons can work, and the client is closed when
''' the form closes.
''' </summary>
Public Class frm_Admin_Controls

    ''' <summary>
    ''' Stays empty until Load reads a stored key or gets one from the prompt.
    ''' </summary>
    Dim akey As String = ""
    Dim con As com.pulsar.mirror.Service1Client


    Private Sub Frm_Admin_Controls_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(IDSS.Paths.App_Data_Local & "akey.dat") Then
            akey = IO.File.ReadAllText(IDSS.Paths.App_Data_Local & "akey.dat").Trim()
        End If
        ' Covers both a missing file and a file holding only whitespace, since the read value is
        ' trimmed.
        If String.IsNullOrEmpty(akey) Then
            akey = InputBox("akey?").Trim
            ' Cancelling the prompt gives an empty string, so the form closes without writing the
            ' file or creating the client.
            If String.IsNullOrEmpty(akey) Then
                Me.Close()
                Exit Sub
            End If
            IO.File.WriteAllText(IDSS.Paths.App_Data_Local & "akey.dat", akey)
        End If
        con = New com.pulsar.mirror.Service1Client("BasicHttpsBinding_IService11")
        ' Any other reply deletes the saved key, so the next opening prompts again instead of
        ' reusing a rejected key.
        If con.Exec(akey, 100, Nothing, Nothing, Nothing) <> "_/" Then
            MessageBox.Show("Invalid response")
            IO.File.Delete(IDSS.Paths.App_Data_Local & "akey.dat")
            con.Close()
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub Frm_Admin_Controls_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Load can exit before creating the client, for example when the prompt is cancelled, so
        ' con may still be Nothing here.
        If con IsNot Nothing Then con.Close()
    End Sub

    Private Sub ButtRunIntegCheck_Click(sender As Object, e As EventArgs) Handles buttRunIntegCheck.Click
        ' A value of 0 from sLong skips the call entirely.
        If (mod_General.sLong(txtMA_ID.Text.Trim) <> 0) Then
            ' The ID goes as a one-element Long array and the checkbox state as a one-element
            ' String array, so the Boolean arrives as the text "True" or "False".
            MessageBox.Show(con.Exec(akey, 1000,
                                     New Long() {mod_General.sLong(txtMA_ID.Text.Trim)}, Nothing,
                                     New String() {cbInteg_Check_FullSweep.Checked}))
        End If
    End Sub

    Private Sub ButtMassIntegCheck_Click(sender As Object, e As EventArgs) Handles buttMassIntegCheck.Click
        ' Only an explicit Yes continues; No and Cancel both exit.
        If MessageBox.Show("Are you sure?", "Mass Integ Check", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then Exit Sub
        Dim MA_To_Service As New List(Of Long)
        ' Gathers every loaded master account except one fixed AutoNum, then sends them all in a
        ' single call with code 1200.
        For Each ma In IDSS.Master_Account.MA_Mgr.Master_Accounts
            If ma.AutoNum = 100000002 Then Continue For ' skip

            MA_To_Service.Add(ma.AutoNum)
        Next

        MessageBox.Show(con.Exec(akey, 1200, MA_To_Service.ToArray, Nothing, Nothing))
    End Sub


    Private Sub ButtActivateMassInteg_Click(sender As Object, e As EventArgs) Handles buttActivateMassInteg.Click
        MessageBox.Show(con.Exec(akey, 1500, Nothing, Nothing, Nothing))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MessageBox.Show(con.Exec(akey, 1510, Nothing, Nothing, Nothing))
    End Sub

    Private Sub ButtTestSettings_Click(sender As Object, e As EventArgs) Handles buttTestSettings.Click

    End Sub

    Private Sub ButtStart_Followups_Click(sender As Object, e As EventArgs) Handles buttStart_Followups.Click
        MessageBox.Show(con.Exec(akey, 2000, Nothing, Nothing, Nothing))
    End Sub

    Private Sub ButtGPSTest_Click(sender As Object, e As EventArgs) Handles buttGPSTest.Click
        ' Uses its own client, separate from con, and closes it after one fetch and one insert.
        Dim g As New com.cynelix.gps.GPS_FetchIClient
        MsgBox(g.Collect_Points("GPS_SERVICE_KEY_PLACEHOLDER", 10))
        g.Insert_Point(10, 30, -30, 1)
        g.Close()
    End Sub


    Private Sub buttStatusCheck_Click(sender As Object, e As EventArgs) Handles buttStatusCheck.Click
        MessageBox.Show(con.Exec(akey, 200, Nothing, Nothing, Nothing))
    End Sub

End Class

''' <summary>
''' Holds fixed key-type labels in lists of eight entries each.
''' </summary>
Public Class AutoV2Str

    Public Type_List As New List(Of String)(New String() {"Smart Key",
                                                "Flip Key",
                                                "Remote Head Key",
                                                "Prox Key",
                                                "Transponder Key",
                                                "Fobik",
                                                "Vats Key",
                                                "Mechanical Key"})
    ''' <summary>
    ''' Matched to Type_List by index: index 0 "Smart Key" pairs with the push-button text, and
    ''' index 5 "Fobik" pairs with the insert-and-twist text. Entries 1 and 2 are identical, as are
    ''' 4 and 7, so the text alone cannot tell Flip from Remote Head Key or Transponder from
    ''' Mechanical Key.
    ''' </summary>
    Public Type_List2 As New List(Of String)(New String() {"Push Button to Start Vehicle (Smart/Prox)",
                                                "Not Push Button Start. Key had Buttons (RHK/Flip)",
                                                "Not Push Button Start. Key had Buttons (RHK/Flip)",
                                                "Pushes Button to Start Vehicle (Smart/Prox)",
                                                "Not Push Button Start. Did Not Have Buttons on Key (Transponder/Mechanical)",
                                                "Inserts Fob and Twists to Start (Fobik)",
                                                "Key with Black Chip on the Blade (Vats)",
                                                "Not Push Button Start. Did Not Have Buttons on Key (Transponder/Mechanical)"})
    ''' <summary>
    ''' Has the same eight names as Type_List in a different sequence; for example, "Prox Key" is
    ''' second here but fourth in Type_List.
    ''' </summary>
    Public orderList As New List(Of String)(New String() {"Smart Key",
                                                "Prox Key",
                                                "Flip Key",
                                                "Fobik",
                                                "Remote Head Key",
                                                "Transponder Key",
                                                "Vats Key",
                                                "Mechanical Key"})

End Class
