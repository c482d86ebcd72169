''' <summary>
''' Dialog that edits one adjustment record held in Selected_Adj. The caller sets Selected_Adj and
''' calls Show_Adj to copy its fields into the controls; the Load handler fills nothing.
''' buttSave_Click writes the controls back into that same object and sets DialogResult to OK. Task
''' choices are stored in one Tasks string: either a short code ("2" to "7") for the listed box
''' combinations, or a seven-character string of "1"/"0" flags, one per task box. Change handlers
''' keep cbAffectLabor and cbReduceLabor from both being checked by the user. They also keep
''' cbTask_All apart from the individual task boxes, and enable the base radio buttons only for
''' empty or percentage amounts.
''' </summary>
Public Class frm_Accounting__AuthAdj
    ''' <summary>
    ''' Shared with the caller: Show_Adj reads it and buttSave_Click assigns to its properties in
    ''' place, so the caller sees the edits through the object it supplied.
    ''' </summary>
    Public Selected_Adj As New IDSS.Accounting.Auth_Adjustment__Detail
    Private Sub frm_Accounting__AuthAdj_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Must run after Selected_Adj is assigned and before the user edits. Assigning Checked and
    ''' Text here raises the change handlers below as it goes.
    ''' </summary>
    Public Sub Show_Adj()
        txtaa_Title.Text = Selected_Adj.Title
        cbAffectLabor.Checked = Selected_Adj.Affect_Gross
        cbReduceLabor.Checked = Selected_Adj.Reduce_Labor
        ' A value other than "1", "2" or "3" leaves every radio button in its current state.
        Select Case Selected_Adj.Based_On_Value
            Case "1" : rbaa_Invoiced.Checked = True
            Case "2" : rbaa_Labor_CoG.Checked = True
            Case "3" : rbaa_Labor.Checked = True
        End Select
        ' Setting Text fires txtaa_Amt_TextChanged, which enables or disables the three base radio
        ' buttons to suit the stored amount.
        txtaa_Amt.Text = Selected_Adj.Amount
        cbSelectable.Checked = Selected_Adj.Selectable__Closeout
        cbSelectable_New.Checked = Selected_Adj.Selectable__NewCall
        cbConfirm.Checked = Selected_Adj.AutoApply
        ' An empty Tasks or "2" means the All box alone.
        If String.IsNullOrEmpty(Selected_Adj.Tasks) OrElse Selected_Adj.Tasks = "2" Then
            cbTask_All.Checked = True
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
        Else
            ' Codes "3" to "7" mirror the fixed combinations buttSave_Click writes: "3" is the
            ' three LS boxes, "4" CDU only, "5" CDU, Gas, JS and Tire, "6" Gas only, and "7" Tire
            ' only.
            If Selected_Adj.Tasks = "3" Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = False
                cbTask_Gas.Checked = False
                cbTask_JS.Checked = False
                cbTask_Tire.Checked = False
                cbTask_LS_Auto.Checked = True
                cbTask_LS_Bus.Checked = True
                cbTask_LS_Res.Checked = True
            ElseIf Selected_Adj.Tasks = "4" Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = True
                cbTask_Gas.Checked = False
                cbTask_JS.Checked = False
                cbTask_Tire.Checked = False
                cbTask_LS_Auto.Checked = False
                cbTask_LS_Bus.Checked = False
                cbTask_LS_Res.Checked = False
            ElseIf Selected_Adj.Tasks = "5" Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = True
                cbTask_Gas.Checked = True
                cbTask_JS.Checked = True
                cbTask_Tire.Checked = True
                cbTask_LS_Auto.Checked = False
                cbTask_LS_Bus.Checked = False
                cbTask_LS_Res.Checked = False
            ElseIf Selected_Adj.Tasks = "6" Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = False
                cbTask_Gas.Checked = True
                cbTask_JS.Checked = False
                cbTask_Tire.Checked = False
                cbTask_LS_Auto.Checked = False
                cbTask_LS_Bus.Checked = False
                cbTask_LS_Res.Checked = False
            ElseIf Selected_Adj.Tasks = "7" Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = False
                cbTask_Gas.Checked = False
                cbTask_JS.Checked = False
                cbTask_Tire.Checked = True
                cbTask_LS_Auto.Checked = False
                cbTask_LS_Bus.Checked = False
                cbTask_LS_Res.Checked = False
            Else
                ' Longer values are read as flags in the order CDU, Gas, JS, Tire, LS_Auto,
                ' LS_Bus, LS_Res. For example, "1010001" checks CDU, JS and LS_Res.
                If Selected_Adj.Tasks.Length > 5 Then
                    cbTask_All.Checked = False
                    cbTask_CDU.Checked = Selected_Adj.Tasks(0) = "1"

                    cbTask_Gas.Checked = Selected_Adj.Tasks(1) = "1"

                    cbTask_JS.Checked = Selected_Adj.Tasks(2) = "1"

                    cbTask_Tire.Checked = Selected_Adj.Tasks(3) = "1"

                    cbTask_LS_Auto.Checked = Selected_Adj.Tasks(4) = "1"

                    cbTask_LS_Bus.Checked = Selected_Adj.Tasks(5) = "1"

                    cbTask_LS_Res.Checked = Selected_Adj.Tasks(6) = "1"
                Else
                    ' Any other short, unrecognised value falls back to the All box.
                    cbTask_All.Checked = True
                    cbTask_CDU.Checked = False
                    cbTask_Gas.Checked = False
                    cbTask_JS.Checked = False
                    cbTask_Tire.Checked = False
                    cbTask_LS_Auto.Checked = False
                    cbTask_LS_Bus.Checked = False
                    cbTask_LS_Res.Checked = False
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only this handler writes to Selected_Adj, so closing the dialog any other way leaves the
    ''' record unchanged.
    ''' </summary>
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        With Selected_Adj
            .Title = txtaa_Title.Text.Trim
            ' Only "$" is removed; a "%" stays in the stored amount. For example, " $25.00 "
            ' becomes "25.00" and "10%" stays "10%".
            .Amount = txtaa_Amt.Text.Replace("$", "").Trim
            .Reduce_Labor = cbReduceLabor.Checked
            .Affect_Gross = cbAffectLabor.Checked
            ' If no radio button is checked, Based_On_Value keeps whatever it held before.
            If rbaa_Invoiced.Checked Then
                .Based_On_Value = "1"
            ElseIf rbaa_Labor_CoG.Checked Then
                .Based_On_Value = "2"
            ElseIf rbaa_Labor.Checked Then
                .Based_On_Value = "3"
            End If

            .Selectable__Closeout = cbSelectable.Checked
            .Selectable__NewCall = cbSelectable_New.Checked
            .AutoApply = cbConfirm.Checked
            ' Cleared first because the flag branch below builds the value by appending.
            .Tasks = ""
            If cbTask_All.Checked Then
                .Tasks = "2"
            Else
                ' The five combinations are mutually exclusive and each gets a short code. Any
                ' other mix, including no box at all, falls through to the flag string. With
                ' nothing checked that string is "0000000", which Show_Adj reads back as all boxes
                ' unchecked.
                If cbTask_LS_Auto.Checked And cbTask_LS_Bus.Checked And cbTask_LS_Res.Checked And Not cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked Then
                    .Tasks = "3"
                ElseIf Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked And cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked Then
                    .Tasks = "4"
                ElseIf Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked And cbTask_CDU.Checked And cbTask_Gas.Checked And cbTask_JS.Checked And cbTask_Tire.Checked Then
                    .Tasks = "5"
                ElseIf Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked And Not cbTask_CDU.Checked And cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked Then
                    .Tasks = "6"
                ElseIf Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked And Not cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And cbTask_Tire.Checked Then
                    .Tasks = "7"
                Else
                    ' The append order must match the indexes Show_Adj reads, or the boxes reload
                    ' shifted.
                    If cbTask_CDU.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'CDU
                    If cbTask_Gas.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Gas
                    If cbTask_JS.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Jump
                    If cbTask_Tire.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Tire
                    If cbTask_LS_Auto.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Auto
                    If cbTask_LS_Bus.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Bus
                    If cbTask_LS_Res.Checked Then .Tasks &= "1" Else .Tasks &= "0" 'Res
                End If
            End If

        End With
        ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The Focused test limits this rule to the user's own clicks. Programmatic changes in Show_Adj
    ''' therefore load a stored pair unchanged, even when both are true.
    ''' </summary>
    Private Sub cbAffectLabor_CheckedChanged(sender As Object, e As EventArgs) Handles cbAffectLabor.CheckedChanged
        If cbAffectLabor.Focused Then
            If cbAffectLabor.Checked Then
                cbReduceLabor.Checked = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The mirror of the rule above: checking cbReduceLabor by hand clears cbAffectLabor.
    ''' </summary>
    Private Sub cbReduceLabor_CheckedChanged(sender As Object, e As EventArgs) Handles cbReduceLabor.CheckedChanged
        If cbReduceLabor.Focused Then
            If cbReduceLabor.Checked Then
                cbAffectLabor.Checked = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' An empty amount or one containing "%" enables the base choices, and any other text disables
    ''' them. For example, "10%" enables them and "25" disables them. Disabled buttons keep their
    ''' Checked state, so buttSave_Click still stores the base value they show.
    ''' </summary>
    Private Sub txtaa_Amt_TextChanged(sender As Object, e As EventArgs) Handles txtaa_Amt.TextChanged
        If String.IsNullOrEmpty(txtaa_Amt.Text.Trim) Or txtaa_Amt.Text.Contains("%") Then
            rbaa_Invoiced.Enabled = True
            rbaa_Labor.Enabled = True
            rbaa_Labor_CoG.Enabled = True
        Else
            rbaa_Invoiced.Enabled = False
            rbaa_Labor.Enabled = False
            rbaa_Labor_CoG.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking All unchecks each individual task box in turn. Each of those changes raises the
    ''' shared handler below.
    ''' </summary>
    Private Sub cbTask_All_CheckedChanged(sender As Object, e As EventArgs) Handles cbTask_All.CheckedChanged
        If cbTask_All.Checked Then
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all seven individual boxes. It unchecks All when All is checked and any
    ''' individual box is checked.
    ''' </summary>
    Private Sub cbTask_LS_Auto_CheckedChanged(sender As Object, e As EventArgs) Handles cbTask_LS_Auto.CheckedChanged, cbTask_CDU.CheckedChanged, cbTask_Gas.CheckedChanged, cbTask_JS.CheckedChanged, cbTask_Tire.CheckedChanged, cbTask_LS_Bus.CheckedChanged, cbTask_LS_Res.CheckedChanged
        If cbTask_All.Checked AndAlso (cbTask_CDU.Checked Or cbTask_Gas.Checked Or cbTask_JS.Checked Or cbTask_Tire.Checked Or cbTask_LS_Auto.Checked Or cbTask_LS_Bus.Checked Or cbTask_LS_Res.Checked) Then
            cbTask_All.Checked = False
        End If
    End Sub

    Private Sub cbSelectable_CheckedChanged(sender As Object, e As EventArgs) Handles cbSelectable.CheckedChanged

    End Sub
End Class
