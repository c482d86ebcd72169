''' <summary>
''' Edits one existing accounting call detail or keys in a run of new calls, with the constructor
''' choosing the mode. In edit mode Load copies the stored detail into the controls, and Accept
''' writes them back and passes the detail to the parent's ChangeCall_Save before closing. In new
''' mode Accept is disabled, and each Add New builds a fresh strucCallDetail from the controls,
''' normalizes its task text and sends it through the parent's Send_NewCall_v2, leaving the form
''' open for the next entry. Choosing a location rebuilds the account list, and editing any amount
''' box recomputes the two totals.
''' </summary>
Public Class frm_Accounting_change7
    Private New_Call As Boolean
    ''' <summary>
    ''' Set only in edit mode. Accept fills it from the controls and then hands it to the parent, so
    ''' in new mode it stays unset, which is why Accept is disabled there.
    ''' </summary>
    Private Pending_Detail As IDSS.Accounting.ACall__Detail
    Private my_Parent As frm_Accounting_v7
    ''' <summary>
    ''' Read only by Load in new mode, so it must be assigned before the form is shown. An empty
    ''' value falls back to the first listed location.
    ''' </summary>
    Public Location_To_Use As String

    ''' <summary>
    ''' With NewCall True, Change_This is ignored and sTechID pre-fills the tech box; otherwise
    ''' sTechID is ignored.
    ''' </summary>
    Public Sub New(ByRef myParent As frm_Accounting_v7, ByRef Change_This As IDSS.Accounting.ACall__Detail, Optional NewCall As Boolean = False, Optional sTechID As String = "")
        Me.InitializeComponent()
        my_Parent = myParent
        New_Call = NewCall
        If New_Call Then
            Me.txtTechID.Text = sTechID
        Else
            Pending_Detail = Change_This
        End If
    End Sub

    Private Sub frm_Accounting_change2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IDSS.Core.setDefault_Font(Me)

        Me.txtMem.Enabled = True
        Me.txtPO.Enabled = True

        ' Locations are read from index 1 up. This loop, the location lookup and the new-call
        ' default all skip entry 0.
        For index As Integer = 1 To Locs.Location.GetUpperBound(0)
            Me.cmbLocation.Items.Add(Locs.Location(index).Loc_Name)
        Next


        If New_Call = False Then
            With Pending_Detail
                Me.txtCash.Text = .Payment_Cash
                Me.txtCheck.Text = .Payment_Check
                Me.txtCreditCard.Text = .Payment_CC
                Me.txtAccount.Text = .Payment_Account
                Me.txtParts.Text = .Parts
                Me.txtCostofGoods.Text = .Cost_of_Goods
                Me.txtLabor.Text = .Labor
                Me.txtTax.Text = .Tax
                Me.txtName.Text = .CustomerName
                Me.txtInvoice.Text = .InvoiceNum
                Me.cmbTask.Text = .Task
                Me.dtpDate.Value = .Date_PayPeriod
                Me.cmbStatus.Text = WelroTra.Gen.Gen.GetStatus(CType(.Status, Byte))
                Me.txtTechID.Text = .TechID
                Me.cmbTC.Text = .TC
                Me.txtOOA.Text = .OOA
                Me.txtHolHaz.Text = .HolHaz
                Me.txtPay.Text = .BasePay
                Me.txtNotes.Text = .Notes
                ' The location goes in before the account because a location change rebuilds the
                ' account list. DoEvents lets pending messages run before the account text is set.
                Me.cmbLocation.Text = .Location
                DoEvents()
                Me.cmbAccount.Text = .Account
                Me.txtPO.Text = .Acc_PO
                Me.txtMem.Text = .Acc_Mem

            End With
        Else
            Me.cmbTask.Text = "CDU"
            Me.buttAccept.Enabled = False
            ' IIf evaluates both branches, so Locs.Location(1) is read even when Location_To_Use
            ' is given, and at least one location must exist.
            Me.cmbLocation.Text = IIf(Location_To_Use = "", Locs.Location(1).Loc_Name, Location_To_Use)
        End If

    End Sub

    Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click
        With Pending_Detail
            .Payment_Cash = IDSS.Currency.Cleand(Me.txtCash.Text)
            .Payment_Check = IDSS.Currency.Cleand(Me.txtCheck.Text)
            .Payment_CC = IDSS.Currency.Cleand(Me.txtCreditCard.Text)
            .Payment_Account = IDSS.Currency.Cleand(Me.txtAccount.Text)
            .Parts = sDecimal(Me.txtParts.Text)
            .Labor = sDecimal(Me.txtLabor.Text)
            .Tax = sDecimal(Me.txtTax.Text)
            .Cost_of_Goods = IDSS.Currency.Cleand(Me.txtCostofGoods.Text)
            .CustomerName = Me.txtName.Text.Trim
            ' The invoice box must hold a whole number here. CType throws on empty or other text,
            ' and the edit is then not saved.
            .InvoiceNum = CType(Me.txtInvoice.Text, Integer)
            .Task = Me.cmbTask.Text.Trim
            ' The date is turned into text with a midnight time and parsed back, so a pick of 3:45
            ' PM on a day stores that day at 00:00.
            .Date_PayPeriod = CType(Me.dtpDate.Value.Date & " 00:00:00", Date)

            ' The target table depends on the pay-period date, so it has to be derived after that
            ' date is set.
            .Target_Table = IDSS.Accounting.Storage.get_Target_Table(.Date_PayPeriod)

            .Status = Gen.Gen.GetStatus_Num(Me.cmbStatus.Text)
            .TechID = Me.txtTechID.Text.Trim
            .TC = CType(IDSS.Currency.Cleand(Me.cmbTC.Text), Byte)
            .OOA = IDSS.Currency.Cleand(Me.txtOOA.Text)
            .HolHaz = IDSS.Currency.Cleand(Me.txtHolHaz.Text)
            .BasePay = IDSS.Currency.Cleand(Me.txtPay.Text)
            .Notes = Me.txtNotes.Text.Trim
            .Account = Me.cmbAccount.Text
            .Acc_Mem = Me.txtMem.Text
            .Acc_PO = Me.txtPO.Text
        End With

        my_Parent.ChangeCall_Save(Pending_Detail)

        Me.Close()
    End Sub


    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub buttAddNew_Click(sender As Object, e As EventArgs) Handles buttAddNew.Click

        Dim TMP As String
        TMP = "Are you sure you want to create a new call?"
        If MsgBox(TMP, vbYesNo, "Create New Call") = vbYes Then
        Else
            Exit Sub
        End If

        Dim New_Detail As strucCallDetail = Nothing
        ' Val reads only the leading number, so "12.50abc" gives 12.5, while "" and "$12" both
        ' give 0.
        New_Detail.Payment_Cash = Val(Me.txtCash.Text)
        New_Detail.Payment_Check = Val(Me.txtCheck.Text)
        New_Detail.Payment_CC = Val(Me.txtCreditCard.Text)
        New_Detail.Payment_Account = Val(Me.txtAccount.Text)
        New_Detail.Parts = Val(Me.txtParts.Text)
        New_Detail.Labor = Val(Me.txtLabor.Text)
        New_Detail.Tax = Val(Me.txtTax.Text)
        New_Detail.CustomerName = Me.txtName.Text.Trim
        New_Detail.InvoiceNum = CLng(Val(Me.txtInvoice.Text))
        New_Detail.Task = Me.cmbTask.Text.Trim
        New_Detail.Date_PayPeriod = CType(Me.dtpDate.Value.Date & " 00:00:00", Date)
        ' Unlike the pay-period date, the dispatch date keeps the picker's time of day.
        New_Detail.Date_Dispatched = Me.dtpDate.Value
        New_Detail.Status = CType(Gen.Gen.GetStatus_Num(Me.cmbStatus.Text), Pulsar_Call_Screen.Call_Status)
        New_Detail.TechID = Me.txtTechID.Text.Trim
        New_Detail.Cost_of_Goods = CMv(Me.txtCostofGoods.Text)
        New_Detail.TC = CType(Val(Me.cmbTC.Text), Byte)
        New_Detail.OOA = Val(Me.txtOOA.Text)
        New_Detail.HolHaz = Val(Me.txtHolHaz.Text)
        New_Detail.BasePay = Val(Me.txtPay.Text)
        New_Detail.Notes = Me.txtNotes.Text.Trim
        New_Detail.Account = Me.cmbAccount.Text
        New_Detail.Acc_Mem = Me.txtMem.Text
        New_Detail.Acc_PO = Me.txtPO.Text

        ' These checks run on values already parsed. TC is 0 when the timecode box is empty or
        ' non-numeric, and a value over 255, such as "300", throws in the Byte conversion above.
        If New_Detail.Task = "" Then
            MsgBox("You must enter a task.", vbOKOnly, "Input Call")
            Exit Sub
        ElseIf New_Detail.TC = 0 Then
            MsgBox("You must enter a timecode.", vbOKOnly, "Input Call")
            Exit Sub
        End If

        ' Each Replace is case-sensitive and matches substrings ("tc" and "lp" only as whole
        ' words), so only the listed spellings change, and each rule sees the output of the
        ' earlier ones. For example "tirechange" becomes "Tire", "jump" becomes "JS" and "Res.ls"
        ' becomes "Res.LS". Put a longer spelling before any shorter one it contains.
        New_Detail.Task = New_Detail.Task.Replace("Tirechange", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("tirechange", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("TIRECHANGE", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("TIRE", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("tire", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("Cdu", "CDU")
        New_Detail.Task = New_Detail.Task.Replace("cdu", "CDU")
        New_Detail.Task = New_Detail.Task.Replace("TC", "Tire")
        New_Detail.Task = System.Text.RegularExpressions.Regex.Replace(New_Detail.Task, "\btc\b", "Tire")
        New_Detail.Task = New_Detail.Task.Replace("js", "JS")
        New_Detail.Task = New_Detail.Task.Replace("Js", "JS")
        New_Detail.Task = New_Detail.Task.Replace("Jump", "JS")
        New_Detail.Task = New_Detail.Task.Replace("JUMP", "JS")
        New_Detail.Task = New_Detail.Task.Replace("jump", "JS")
        New_Detail.Task = New_Detail.Task.Replace("PICK", "Pick")
        New_Detail.Task = New_Detail.Task.Replace("pick", "Pick")
        New_Detail.Task = New_Detail.Task.Replace("Edu", "EDU")
        New_Detail.Task = New_Detail.Task.Replace("edu", "EDU")
        New_Detail.Task = New_Detail.Task.Replace("LP", "Pick")
        New_Detail.Task = System.Text.RegularExpressions.Regex.Replace(New_Detail.Task, "\blp\b", "Pick")
        New_Detail.Task = New_Detail.Task.Replace("ls", "LS")
        New_Detail.Task = New_Detail.Task.Replace("Ls", "LS")
        New_Detail.Task = New_Detail.Task.Replace("Locksmith", "LS")
        New_Detail.Task = New_Detail.Task.Replace("locksmith", "LS")
        New_Detail.Task = New_Detail.Task.Replace("LOCKSMITH", "LS")
        New_Detail.Task = New_Detail.Task.Replace("GAS", "Gas")
        New_Detail.Task = New_Detail.Task.Replace("gas", "Gas")
        New_Detail.Task = New_Detail.Task.Replace("AIR", "Air")
        New_Detail.Task = New_Detail.Task.Replace("air", "Air")

        ' The location comes straight from the combo box, after the task text has been normalized.
        New_Detail.Location = cmbLocation.Text

        ' Clearing happens after New_Detail was filled, so it affects only the next entry. Tech,
        ' date, task, status and notes carry over.
        If cbClearAmounts.Checked Then
            Me.txtCash.Text = ""
            Me.txtCheck.Text = ""
            Me.txtCreditCard.Text = ""
            Me.txtAccount.Text = ""
            Me.txtParts.Text = ""
            Me.txtLabor.Text = ""
            Me.txtTax.Text = ""
        End If
        If cbClear.Checked Then
            Me.cmbAccount.Text = ""
            Me.txtPO.Text = ""
            Me.txtMem.Text = ""
        End If

        ' The invoice number advances after sending: "1041" becomes 1042, and an empty box becomes
        ' 1.
        my_Parent.Send_NewCall_v2(New_Detail)
        Me.txtInvoice.Text = Val(Me.txtInvoice.Text) + 1
    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' A blank first item is added so no account can be chosen.
        Me.cmbAccount.Items.Clear()
        Dim ii As Integer
        Dim x As Integer
        Me.cmbAccount.Items.Add("")
        ' When no name matches, the loop leaves ii one past the upper bound. With three locations
        ' that is 4, which skips the account fill.
        For ii = 1 To Locs.Location.GetUpperBound(0)
            If Me.cmbLocation.Text = Locs.Location(ii).Loc_Name Then Exit For
        Next ii
        If ii <= Locs.Location.GetUpperBound(0) Then
            ' Accounts are scanned from index 0, unlike locations.
            For x = 0 To Acc.GetUpperBound
                ' Company credit card accounts are never offered. Other accounts are listed when
                ' their Loc_ID__OLD equals the chosen location's ID_Num.
                If Not Acc.Accounts(x).Account_Type = IDSS.Accounting.Account_Types.Company_Credit_Card Then
                    If Acc.Accounts(x).Loc_ID__OLD = Locs.Location(ii).ID_Num Then Me.cmbAccount.Items.Add(Acc.Accounts(x).Account_Name)
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in a payment box recomputes both totals.
    ''' </summary>
    Private Sub txtCash_TextChanged(sender As Object, e As EventArgs) Handles txtCash.TextChanged, txtCreditCard.TextChanged, txtCheck.TextChanged, txtAccount.TextChanged
        Refresh_Totals()
    End Sub

    ''' <summary>
    ''' Cost of goods triggers a refresh but is in neither sum in Refresh_Totals.
    ''' </summary>
    Private Sub txtCostofGoods_TextChanged(sender As Object, e As EventArgs) Handles txtCostofGoods.TextChanged, txtTax.TextChanged, txtParts.TextChanged, txtLabor.TextChanged
        Refresh_Totals()
    End Sub
    Private Sub Refresh_Totals()
        ' The collected total is cash, account, check and card. The outgoing total is parts, labor
        ' and tax.
        Dim c As IDSS.Currency = New IDSS.Currency({Me.txtCash.Text, Me.txtAccount.Text, Me.txtCheck.Text, Me.txtCreditCard.Text})
        Me.lblTotalCollected.Text = c.Display
        Dim Tax_Tbl As IDSS.Currency = New IDSS.Currency({Me.txtParts.Text, Me.txtLabor.Text, Me.txtTax.Text})
        Me.lblTotalOut.Text = Tax_Tbl.Display

        ' The outgoing total turns green when IDSS.Currency.Matches reports the two totals as
        ' matching, and red otherwise.
        If c.Matches(Tax_Tbl) Then
            Me.lblTotalOut.ForeColor = Color.Green
        Else
            Me.lblTotalOut.ForeColor = Color.Red
        End If

    End Sub
End Class
