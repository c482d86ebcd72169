''' <summary>
''' Password entry dialog that grades the trimmed text as it is typed. On load and on every text
''' change, check_Strength picks a strength level and tip, then set_Str turns that level into the
''' label text, its colour and whether Save is enabled. Save and Cancel only set DialogResult, so
''' the caller reads the outcome from ShowDialog and takes the password from the text box.
''' </summary>
Public Class frm_Password

    Const Default_Msg As String = "Passphrases:  passwords made up of multiple words.  Ex ""my Car goes 22mph"" or ""block-curious-sunny-leaves""."


    Private Sub Frm_Password_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        check_Strength()
    End Sub
    ''' <summary>
    ''' Only -1 disables Save, so any password of 8 or more trimmed characters can be saved, even a
    ''' weak one; values outside -1 to 3 show as Weak.
    ''' </summary>
    Private Sub set_Str(i As Integer)

        Select Case i
            Case -1
                lblStr.Text = "8 Characters long required"
                lblStr.BackColor = Color.MintCream
                buttSave.Enabled = False
            Case 0
                lblStr.Text = "Weak"
                lblStr.BackColor = Color.Red
                buttSave.Enabled = True
            Case 1
                lblStr.Text = "Standard"
                lblStr.BackColor = Color.Yellow
                buttSave.Enabled = True
            Case 2
                lblStr.Text = "Strong"
                lblStr.BackColor = Color.LightGreen
                buttSave.Enabled = True
            Case 3
                lblStr.Text = "Golden"
                lblStr.BackColor = Color.Green
                buttSave.Enabled = True
            Case Else
                lblStr.Text = "Weak"
                lblStr.BackColor = Color.Red
                buttSave.Enabled = True
        End Select
    End Sub

    Private Sub TxtPassword_TextChanged(sender As Object, e As EventArgs) Handles txtPassword.TextChanged
        ' The counter uses the trimmed length; "/ 32" is display text only and nothing here limits
        ' the length.
        lblPWLen.Text = txtPassword.Text.Trim.Length & " / 32"
        check_Strength()
    End Sub



    ''' <summary>
    ''' Checks run in order and each early Exit Sub ends grading: under 8 characters gives -1, a
    ''' common pattern gives 0 and no digit gives 0. Otherwise a special character or more than 14
    ''' characters gives 2, else 1. Upper, lower, special and more than 12 characters then raise it
    ''' to 3. Example: "my Car goes 22mph" is 17 long, has C, lowercase letters, spaces and digits,
    ''' so it ends as Golden.
    ''' </summary>
    Private Sub check_Strength()
        Dim PW As String = txtPassword.Text.Trim

        'is 8 digets or longer.
        If String.IsNullOrEmpty(PW) Or PW.Length < 8 Then
            set_Str(-1)
            lblTip.Text = Default_Msg
            Exit Sub
        End If


        'does it contain an upper and lower case letter
        Dim Upper As Boolean = False
        Dim Lower As Boolean = False
        ' Case flags are taken before ToUpper, because afterwards no lowercase letters would
        ' remain.
        For Each c As Char In PW
            If Char.IsUpper(c) Then Upper = True
            If Char.IsLower(c) Then Lower = True
        Next

        'is a common password and not stagnate.

        PW = PW.ToUpper

        If PW.Contains("QWERTY") Or PW.Contains("ZYXWVUTS") Or PW.Contains("123321") Or
            PW.Contains("WELCOME") Or PW.Contains("PASSWORD") Or PW.Contains("CHANGE") Then
            set_Str(0)
            lblTip.Text = "Common Password"
            Exit Sub
        End If

        'contains a number.
        For Each c As Char In PW
            ' Jumping past the next lines means at least one digit exists; leaving the loop
            ' normally means none.
            If Char.IsDigit(c) Then GoTo Numbers_Go
        Next

        set_Str(0)
        lblTip.Text = "Numbers help make a password more complex"
        Exit Sub
Numbers_Go:

        'contains special characters

        Dim Special As Boolean = False
        For Each c As Char In PW
            ' Anything that is neither digit nor letter counts, spaces included.
            If Not Char.IsDigit(c) AndAlso Not Char.IsLetter(c) Then
                Special = True
                Exit For
            End If
        Next

        If Special Then
            set_Str(2)
            lblTip.Text = Default_Msg
        ElseIf PW.Length > 14 Then
            set_Str(2)
            lblTip.Text = Default_Msg
        Else
            set_Str(1)
            lblTip.Text = Default_Msg
        End If


        ' This can only raise the level already set to 2 above, since it needs Special too.
        If Upper Then
            If Lower Then
                If Special Then
                    If PW.Length > 12 Then
                        set_Str(3)
                        lblTip.Text = "No Tips needed for you."
                    End If

                End If
            End If
        End If

    End Sub


    Private Sub CbHide_CheckedChanged(sender As Object, e As EventArgs) Handles cbHide.CheckedChanged
        ' When checked, each character is shown as *.
        txtPassword.PasswordChar = IIf(cbHide.Checked = True, "*", "")
    End Sub

    Private Sub ButtCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        ' On a modal form, setting DialogResult closes it and returns this value from ShowDialog.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ButtSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        DialogResult = DialogResult.OK
    End Sub
End Class
