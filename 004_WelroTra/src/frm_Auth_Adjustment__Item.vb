' Provides a dialog for creating or editing one authorization adjustment, held in the public
' Selected_Adj. The first constructor starts a blank item with a fresh ID. The second fills the
' item from a settings string and turns on edit mode, so Load copies its values into the controls
' through Show_Adj. Several change handlers keep the amount, basis, task and option controls
' consistent with each other. Save writes the controls back into Selected_Adj and returns OK,
' while a two-click delete returns Ignore with Delete_Request set, so the caller can tell the two
' outcomes apart.
Imports WelroTra.PRIRELOR

Public Class frm_Auth_Adjustment__Item

    ''' <summary>
    ''' This is read by the caller after the dialog closes. Both constructors replace the instance
    ''' created here.
    ''' </summary>
    Public Selected_Adj As IDSS.Accounting.Auth_Adjustment__Detail = New IDSS.Accounting.Auth_Adjustment__Detail
    ''' <summary>
    ''' Sibling adjustments, used only by Refresh_Requirements to reject a title that is already
    ''' taken.
    ''' </summary>
    Private currentAuthList As List(Of IDSS.Accounting.Auth_Adjustment__Detail)
    ''' <summary>
    ''' True only when the form was built from a settings string; it selects Show_Adj on Load and
    ''' the unchanged-title shortcut in Refresh_Requirements.
    ''' </summary>
    Private isEidt As Boolean

    Sub New(ByVal current_AuthList As List(Of IDSS.Accounting.Auth_Adjustment__Detail))

        ' This call is required by the designer.
        InitializeComponent()
        ' The list is stored by reference, so the duplicate-title check sees the caller's current
        ' contents.
        currentAuthList = current_AuthList

        ' Add any initialization after the InitializeComponent() call.
        Selected_Adj = New IDSS.Accounting.Auth_Adjustment__Detail
        ' Only a new item gets a fresh ID; the edit constructor leaves the ID to whatever the
        ' settings string sets.
        Selected_Adj.ID = Guid.NewGuid
        isEidt = False
        Call setDefault_Font(Me)


    End Sub
    Sub New(ByVal current_AuthList As List(Of IDSS.Accounting.Auth_Adjustment__Detail), ByVal data As String)

        ' This call is required by the designer.
        InitializeComponent()
        currentAuthList = current_AuthList
        ' Add any initialization after the InitializeComponent() call.
        isEidt = True
        ' The edit path starts from a new detail that is then filled entirely from the string, so
        ' no values from an earlier instance carry over.
        Selected_Adj = New IDSS.Accounting.Auth_Adjustment__Detail
        Selected_Adj.Decompile_Setting(data)
        Call setDefault_Font(Me)

    End Sub
    ''' <summary>
    ''' Set only by the confirmed delete, together with DialogResult.Ignore.
    ''' </summary>
    Public Delete_Request As Boolean = False

    Private Sub frm_Auth_Adjustment__Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If isEidt Then
            Call Show_Adj()
        Else
            ' For a new item, Prompt is the amount mode, and with it the basis radios stay
            ' disabled until Percent is chosen.
            GroupBox4.Visible = False

            rbAmt__Prompt.Checked = True
            rbaa_Invoiced.Enabled = False
            rbaa_Labor.Enabled = False
            rbaa_Labor_CoG.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies Selected_Adj into the controls. The basis radios are set before the amount radio
    ''' because the amount handler clears them for Whole and Prompt but keeps them for Percent.
    ''' </summary>
    Private Sub Show_Adj()

        txtaa_Title.Text = Selected_Adj.Title
        ' Affect_Gross wins if both flags are stored as true, since only one of the three reduce
        ' radios can be on.
        If Selected_Adj.Affect_Gross Then
            rbReduce_Pay.Checked = True
        ElseIf Selected_Adj.Reduce_Labor Then
            rbReduce_Labor.Checked = True
        Else
            rbReduce_None.Checked = True
        End If
        cbReRunNumbersOnChange.Checked = Selected_Adj.ReRunNumbersOnChange

        ' The codes "4" and "5" written by Save for Whole and Prompt have no basis radio, so they
        ' leave all three unchecked.
        Select Case Selected_Adj.Based_On_Value
            Case "1"
                rbaa_Invoiced.Checked = True
            Case "2"
                rbaa_Labor_CoG.Checked = True
            Case "3"
                rbaa_Labor.Checked = True
        End Select
        ' The amount mode is inferred from the text: empty means Prompt, a "%" means Percent with
        ' the sign stripped for the text box, and anything else means a whole amount.
        If String.IsNullOrEmpty(Selected_Adj.Amount) Then
            rbAmt__Prompt.Checked = True
        ElseIf Selected_Adj.Amount.Contains("%") Then
            rbAmt_Percent.Checked = True
            txtAmt_Percentage.Text = Selected_Adj.Amount.Replace("%", "")
        Else
            rbAmt_Whole.Checked = True
            ' Shows the value formatted as currency with the dollar sign removed, so the box holds
            ' only the number and separators.
            txtAmt_Whole.Text = Currency.Cleand(Selected_Adj.Amount).ToString("c").Replace("$", "")
        End If

        cbSelectable.Checked = Selected_Adj.Selectable__Closeout
        cbSelectable_New.Checked = Selected_Adj.Selectable__NewCall
        cbConfirm.Checked = Selected_Adj.AutoApply
        cbDefault_Checked.Checked = Selected_Adj.Default_Checked_On_Live_Call_Complete

        cbEnableLaborGroup.Checked = Selected_Adj.Labor_Group__Injection
        ' A zero group ID is shown as an empty combo rather than "0".
        cmbLabor_Group_ID.Text = IIf(Selected_Adj.Labor_Group__ID = 0, "", Selected_Adj.Labor_Group__ID)


        ' Task codes "2" to "8" are the shortcuts written by Save. Any other value is read as
        ' per-task flags, and an empty value means all tasks.
        If String.IsNullOrEmpty(Selected_Adj.Tasks) OrElse
            Selected_Adj.Tasks = "2" Then
            cbTask_All.Checked = True
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "3" Then
            '  LIVE SERVICE
            cbTask_All.Checked = False
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = True
            cbTask_LS_Bus.Checked = True
            cbTask_LS_Res.Checked = True
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "4" Then
            '   CDU 
            cbTask_All.Checked = False
            cbTask_CDU.Checked = True
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "5" Then

            '   ACCESSORIES
            cbTask_All.Checked = False

            cbTask_CDU.Checked = True
            cbTask_Gas.Checked = True
            cbTask_JS.Checked = True
            cbTask_Tire.Checked = True
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "6" Then
            '  GAS
            cbTask_All.Checked = False
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = True
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "7" Then
            '  TIRE
            cbTask_All.Checked = False
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = True
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        ElseIf Selected_Adj.Tasks = "8" Then
            '   BATTERY
            cbTask_All.Checked = False
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = True
        Else
            ' Eight or more characters are read as flags in the order CDU, Gas, JS, Tire, LS Auto,
            ' LS Bus, LS Res, Battery; for example, "01000001" checks Gas and Battery.
            If Selected_Adj.Tasks.Length > 7 Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = (Selected_Adj.Tasks(0) = "1")
                cbTask_Gas.Checked = (Selected_Adj.Tasks(1) = "1")
                cbTask_JS.Checked = (Selected_Adj.Tasks(2) = "1")
                cbTask_Tire.Checked = (Selected_Adj.Tasks(3) = "1")
                cbTask_LS_Auto.Checked = (Selected_Adj.Tasks(4) = "1")
                cbTask_LS_Bus.Checked = (Selected_Adj.Tasks(5) = "1")
                cbTask_LS_Res.Checked = (Selected_Adj.Tasks(6) = "1")
                cbTask_Battery.Checked = (Selected_Adj.Tasks(7) = "1")
            ElseIf Selected_Adj.Tasks.Length > 6 Then
                cbTask_All.Checked = False
                cbTask_CDU.Checked = (Selected_Adj.Tasks(0) = "1")
                cbTask_Gas.Checked = (Selected_Adj.Tasks(1) = "1")
                cbTask_JS.Checked = (Selected_Adj.Tasks(2) = "1")
                cbTask_Tire.Checked = (Selected_Adj.Tasks(3) = "1")
                cbTask_LS_Auto.Checked = (Selected_Adj.Tasks(4) = "1")
                cbTask_LS_Bus.Checked = (Selected_Adj.Tasks(5) = "1")
                cbTask_LS_Res.Checked = (Selected_Adj.Tasks(6) = "1")
                cbTask_Battery.Checked = False
            Else
                cbTask_All.Checked = True
                cbTask_CDU.Checked = False
                cbTask_Gas.Checked = False
                cbTask_JS.Checked = False
                cbTask_Tire.Checked = False
                cbTask_LS_Auto.Checked = False
                cbTask_LS_Bus.Checked = False
                cbTask_LS_Res.Checked = False
                cbTask_Battery.Checked = False
            End If
        End If


    End Sub


    ''' <summary>
    ''' Writes the controls into Selected_Adj, then setting DialogResult to OK ends the dialog.
    ''' </summary>
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        With Selected_Adj
            .Title = txtaa_Title.Text.Trim
            .Amount = ""
            ' Whole and Prompt set Based_On_Value to "4" and "5" here. Percent leaves it alone, so
            ' the basis radios below decide it, and if none is checked the earlier stored value
            ' remains.
            If rbAmt_Percent.Checked Then
                .Amount = Currency.Cleand(txtAmt_Percentage.Text) & "%"
            ElseIf rbAmt_Whole.Checked Then
                .Based_On_Value = "4"
                .Amount = Currency.Cleand(txtAmt_Whole.Text)
            Else
                .Based_On_Value = "5"
                .Amount = ""
            End If

            .Reduce_Labor = rbReduce_Labor.Checked
            .Affect_Gross = rbReduce_Pay.Checked

            .Default_Checked_On_Live_Call_Complete = cbDefault_Checked.Checked


            .Labor_Group__ID = sInt(cmbLabor_Group_ID.Text)
            .Labor_Group__Injection = cbEnableLaborGroup.Checked

            .ReRunNumbersOnChange = cbReRunNumbersOnChange.Checked
            ' These run after the amount branch and override it. In practice they only apply under
            ' Percent, because the amount handler unchecks all three for Whole and Prompt.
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
            ' Tasks is rebuilt from scratch. Exact shortcut combinations get a single-digit code,
            ' and any other mix becomes an eight-character flag string.
            .Tasks = ""
            If cbTask_All.Checked Then
                .Tasks = "2"
            ElseIf (cbTask_LS_Auto.Checked And cbTask_LS_Bus.Checked And cbTask_LS_Res.Checked) And (Not cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked And Not cbTask_Battery.Checked) Then
                .Tasks = "3"
            ElseIf (Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked) And (cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked And Not cbTask_Battery.Checked) Then
                .Tasks = "4"
            ElseIf (Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked) And (cbTask_CDU.Checked And cbTask_Gas.Checked And cbTask_JS.Checked And cbTask_Tire.Checked And Not cbTask_Battery.Checked) Then
                .Tasks = "5"
            ElseIf (Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked) And (Not cbTask_CDU.Checked And cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked And Not cbTask_Battery.Checked) Then
                .Tasks = "6"
            ElseIf (Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked) And (Not cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And cbTask_Tire.Checked And Not cbTask_Battery.Checked) Then
                .Tasks = "7"
            ElseIf (Not cbTask_LS_Auto.Checked And Not cbTask_LS_Bus.Checked And Not cbTask_LS_Res.Checked) And (Not cbTask_CDU.Checked And Not cbTask_Gas.Checked And Not cbTask_JS.Checked And Not cbTask_Tire.Checked And cbTask_Battery.Checked) Then
                .Tasks = "8"
            Else


                If cbTask_CDU.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_Gas.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_JS.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_Tire.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_LS_Auto.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_LS_Bus.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_LS_Res.Checked Then .Tasks &= "1" Else .Tasks &= "0"
                If cbTask_Battery.Checked Then .Tasks &= "1" Else .Tasks &= "0"

            End If
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    ''' <summary>
    ''' Turning All on clears every single-task box. Those clears fire the other task handler, but
    ''' since none are checked it leaves All on, so the handlers do not loop.
    ''' </summary>
    Private Sub cbTask_All_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTask_All.CheckedChanged
        If cbTask_All.Checked Then
            cbTask_CDU.Checked = False
            cbTask_Gas.Checked = False
            cbTask_JS.Checked = False
            cbTask_Tire.Checked = False
            cbTask_LS_Auto.Checked = False
            cbTask_LS_Bus.Checked = False
            cbTask_LS_Res.Checked = False
            cbTask_Battery.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking any task box while All is on clears All, so the selection is saved per task rather than
    ''' as "2".
    ''' </summary>
    Private Sub cbTask_LS_Auto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTask_LS_Auto.CheckedChanged, cbTask_CDU.CheckedChanged, cbTask_Gas.CheckedChanged, cbTask_JS.CheckedChanged, cbTask_Tire.CheckedChanged, cbTask_LS_Bus.CheckedChanged, cbTask_LS_Res.CheckedChanged, cbTask_Battery.CheckedChanged
        ' When a single task is checked while All is on, only All is changed; unchecking a task
        ' never turns All back on.
        If ((cbTask_All.Checked) AndAlso (cbTask_CDU.Checked Or cbTask_Gas.Checked Or cbTask_JS.Checked Or cbTask_Tire.Checked Or cbTask_LS_Auto.Checked Or cbTask_LS_Bus.Checked Or cbTask_LS_Res.Checked Or cbTask_Battery.Checked)) Then
            cbTask_All.Checked = False
        End If
    End Sub

    Private Sub txtaa_Title_TextChanged(sender As Object, e As EventArgs) Handles txtaa_Title.TextChanged
        Call Refresh_Requirements()
    End Sub
    ''' <summary>
    ''' Controls the Save button from the title. An edited item that keeps its own title is allowed
    ''' at once, so it is not reported as a clash with its own entry in the list.
    ''' </summary>
    Private Sub Refresh_Requirements()


        If isEidt AndAlso Selected_Adj.Title = txtaa_Title.Text.Trim Then
            buttSave.Enabled = True
            buttSave.Text = "Save"
            Exit Sub
        End If
        ' A blank title disables Save but leaves the button text as it was.
        If txtaa_Title.Text.Trim = "" Then
            buttSave.Enabled = False
            Exit Sub
        End If
        ' The comparison ignores case and surrounding spaces on the new title, so " fuel " clashes
        ' with "FUEL".
        Dim newTitle = txtaa_Title.Text.Trim.ToUpper
        For Each item In currentAuthList
            If item.Title.ToUpper = newTitle Then
                buttSave.Enabled = False
                buttSave.Text = "Title already used"
                Exit Sub
            End If
        Next
        buttSave.Enabled = True
        buttSave.Text = "Save"
    End Sub


    ''' <summary>
    ''' Keeps the amount boxes and basis radios in step with the amount mode. Only Percent enables
    ''' the basis choice; Whole and Prompt disable it and clear any selection.
    ''' </summary>
    Private Sub rbAmt__Prompt_CheckedChanged(sender As Object, e As EventArgs) Handles rbAmt__Prompt.CheckedChanged, rbAmt_Whole.CheckedChanged, rbAmt_Percent.CheckedChanged

        If rbAmt_Percent.Checked Then
            rbaa_Invoiced.Enabled = True
            rbaa_Labor.Enabled = True
            rbaa_Labor_CoG.Enabled = True
            txtAmt_Percentage.Enabled = True
            txtAmt_Whole.Enabled = False
        ElseIf rbAmt_Whole.Checked Then
            txtAmt_Whole.Enabled = True
            txtAmt_Percentage.Enabled = False
            rbaa_Invoiced.Enabled = False
            rbaa_Labor.Enabled = False
            rbaa_Labor_CoG.Enabled = False

            rbaa_Invoiced.Checked = False
            rbaa_Labor_CoG.Checked = False
            rbaa_Labor.Checked = False
        ElseIf rbAmt__Prompt.Checked Then
            txtAmt_Whole.Enabled = False
            txtAmt_Percentage.Enabled = False
            rbaa_Invoiced.Enabled = False
            rbaa_Labor.Enabled = False
            rbaa_Labor_CoG.Enabled = False
            rbaa_Invoiced.Checked = False
            rbaa_Labor_CoG.Checked = False
            rbaa_Labor.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The first click only relabels the button. A second click, seen when the text is no longer
    ''' "Delete", flags the delete and closes with Ignore instead of OK.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If buttDelete.Text = "Delete" Then
            buttDelete.Text = "Confirm Delete?"
        Else
            buttDelete.Enabled = False
            Delete_Request = True
            Me.DialogResult = Windows.Forms.DialogResult.Ignore
        End If
    End Sub

    Private Sub cbEnableLaborGroup_CheckedChanged(sender As Object, e As EventArgs) Handles cbEnableLaborGroup.CheckedChanged
        ' The group ID can be edited only while injection is on. The stored ID is still saved by
        ' Save when injection is off.
        cmbLabor_Group_ID.Enabled = cbEnableLaborGroup.Checked
    End Sub

    Private Sub cbSelectable_CheckedChanged(sender As Object, e As EventArgs) Handles cbSelectable.CheckedChanged

        ' The default-checked option is offered only when the adjustment is selectable at
        ' closeout; disabling it does not change its checked value.
        cbDefault_Checked.Enabled = cbSelectable.Checked
    End Sub
End Class
