''' <summary>
''' Accounting/Payroll v6's call dialog: changes one pulled call (strucCallDetail) and hands it back
''' to the open frm_Accounting's ChangeCall_Save, or, opened for a new call, builds one for the
''' given tech and sends it with Send_NewCall_v2. Written in its plainest form from its callers:
''' one box a field, laid out in two columns.
''' </summary>
Public Class frm_Accounting_change
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the call being edited. Load copies it into the boxes, and Accept overwrites each of
    ''' its fields from the boxes before handing it to the parent form.
    ''' </summary>
    Private Detail As strucCallDetail
    ''' <summary>
    ''' Decides several things: whether Load skips filling from Detail, whether the Accept button
    ''' reads "Add New Call", whether the dispatch date is set, and whether the call goes to
    ''' Send_NewCall_v2 or to ChangeCall_Save.
    ''' </summary>
    Private New_Call As Boolean
    ''' <summary>
    ''' Read only when the call is new, as the starting location. A caller must set it before the
    ''' form loads.
    ''' </summary>
    Public Location_To_Use As String = ""

    Friend txtName, txtInvoice, txtTechID, txtCash, txtCheck, txtCreditCard, txtAccount, txtLabor, txtParts, txtTax, txtCostofGoods, txtOOA, txtHolHaz, txtPay, txtPO, txtMem, txtNotes As TextBox
    Friend cmbTask, cmbStatus, cmbTC As ComboBox
    Friend WithEvents cmbLocation As ComboBox
    Friend WithEvents cmbAccount As ComboBox
    Friend WithEvents dtpDate As DateTimePicker
    Friend WithEvents buttAccept, buttCancel As Button

    Public Sub New(ByVal cd As Object, ByVal isNew As Boolean, ByVal techID As String)
        InitializeComponent()
        New_Call = isNew
        ' When cd is Nothing, Detail keeps its default value, so a new call's fields come only
        ' from the boxes.
        If Not IsNothing(cd) Then Detail = CType(cd, strucCallDetail)
        If New_Call Then txtTechID.Text = techID
    End Sub

    Private Sub InitializeComponent()
        txtName = New TextBox : txtInvoice = New TextBox : txtTechID = New TextBox : txtCash = New TextBox : txtCheck = New TextBox
        txtCreditCard = New TextBox : txtAccount = New TextBox : txtLabor = New TextBox : txtParts = New TextBox : txtTax = New TextBox
        txtCostofGoods = New TextBox : txtOOA = New TextBox : txtHolHaz = New TextBox : txtPay = New TextBox : txtPO = New TextBox
        txtMem = New TextBox : txtNotes = New TextBox
        cmbTask = New ComboBox : cmbStatus = New ComboBox : cmbTC = New ComboBox : cmbLocation = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        cmbAccount = New ComboBox : dtpDate = New DateTimePicker
        cmbTask.Items.AddRange(New Object() {"Auto.LS", "Bus.LS", "Res.LS", "CDU", "Tire", "Gas", "JS", "Pick", "Air"})
        cmbStatus.Items.AddRange(New Object() {"Completed", "Canceled", "GOA", "Void"})
        cmbTC.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Dim Boxes() As Control = {txtName, txtInvoice, cmbTask, dtpDate, cmbStatus, txtTechID, cmbTC, cmbLocation, cmbAccount, txtPO, txtMem, txtNotes,
            txtCash, txtCheck, txtCreditCard, txtAccount, txtLabor, txtParts, txtTax, txtCostofGoods, txtOOA, txtHolHaz, txtPay}
        Dim Captions() As String = {"Customer", "Invoice #", "Task", "Pay Period", "Status", "Tech ID", "Time Code", "Location", "Account", "PO", "Member", "Notes",
            "Cash", "Check", "Credit Card", "Account $", "Labor", "Parts", "Tax", "Cost of Goods", "OOA", "Hol/Haz", "Base Pay"}
        For i As Integer = 0 To Boxes.GetUpperBound(0)
            Dim x As Integer = If(i < 12, 8, 330), y As Integer = 10 + (i Mod 12) * 28
            Controls.Add(New Label With {.Text = Captions(i), .Location = New Point(x, y + 3), .Size = New Size(90, 20)})
            Boxes(i).Location = New Point(x + 95, y) : Boxes(i).Size = New Size(210, 24)
            Controls.Add(Boxes(i))
        Next
        buttAccept = New Button With {.Text = "Accept", .Location = New Point(440, 350), .Size = New Size(100, 28)}
        buttCancel = New Button With {.Text = "Cancel", .Location = New Point(545, 350), .Size = New Size(100, 28)}
        Controls.Add(buttAccept) : Controls.Add(buttCancel)
        AcceptButton = buttAccept : CancelButton = buttCancel
        ClientSize = New Size(655, 388)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "Change Call"
    End Sub

    Private Sub frm_Accounting_change_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts at 1, so list position n maps to Locs.Location(n + 1), which is the offset
        ' Fill_Accounts relies on.
        For index As Integer = 1 To Locs.Location.GetUpperBound(0)
            cmbLocation.Items.Add(Locs.Location(index).Loc_Name)
        Next
        If New_Call Then
            buttAccept.Text = "Add New Call"
            cmbTask.Text = "CDU"
            ' A name not in the drop-down list leaves no selection, so Fill_Accounts then offers
            ' only the blank account.
            cmbLocation.Text = Location_To_Use
            Fill_Accounts()
            Exit Sub
        End If
        With Detail
            txtName.Text = .CustomerName : txtInvoice.Text = .InvoiceNum : cmbTask.Text = .Task : dtpDate.Value = .Date_PayPeriod
            cmbStatus.Text = Gen.Gen.GetStatus(CType(.Status, Byte)) : txtTechID.Text = .TechID : cmbTC.Text = .TC
            ' Fill_Accounts runs after the location is set and before the account, so the stored
            ' account is set against that location's list.
            cmbLocation.Text = .Location : Fill_Accounts() : cmbAccount.Text = .Account : txtPO.Text = .Acc_PO : txtMem.Text = .Acc_Mem : txtNotes.Text = .Notes
            txtCash.Text = .Payment_Cash : txtCheck.Text = .Payment_Check : txtCreditCard.Text = .Payment_CC : txtAccount.Text = .Payment_Account
            txtLabor.Text = .Labor : txtParts.Text = .Parts : txtTax.Text = .Tax : txtCostofGoods.Text = .Cost_of_Goods
            txtOOA.Text = .OOA : txtHolHaz.Text = .HolHaz : txtPay.Text = .BasePay
        End With
    End Sub

    ''' <summary>
    ''' The accounts of the chosen location, with a blank first entry for a call without one.
    ''' </summary>
    Private Sub Fill_Accounts()
        cmbAccount.Items.Clear()
        cmbAccount.Items.Add("")
        If cmbLocation.SelectedIndex < 0 Then Exit Sub
        ' Example: the third listed location, at SelectedIndex 2, reads Locs.Location(3).
        Dim fLoc As Single = Locs.Location(cmbLocation.SelectedIndex + 1).ID_Num
        For x As Integer = 0 To Acc.GetUpperBound
            If Acc.Accounts(x).Loc_ID__OLD = fLoc AndAlso Acc.Accounts(x).Account_Name <> "" Then cmbAccount.Items.Add(Acc.Accounts(x).Account_Name)
        Next
    End Sub

    Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click
        If cmbTask.Text.Trim = "" Then MsgBox("You must enter a task.", vbOKOnly, Text) : Exit Sub
        ' Val reads only a leading number, so "abc" gives 0 and is refused, while "3x" passes as
        ' 3.
        If Val(cmbTC.Text) = 0 Then MsgBox("You must enter a timecode.", vbOKOnly, Text) : Exit Sub
        With Detail
            .CustomerName = txtName.Text.Trim : .InvoiceNum = CLng(Val(txtInvoice.Text)) : .Task = cmbTask.Text.Trim
            .Date_PayPeriod = dtpDate.Value.Date
            ' Existing calls keep their original dispatch date. New calls take the picker value
            ' with its time of day.
            If New_Call Then .Date_Dispatched = dtpDate.Value
            .Status = Gen.Gen.GetStatus_Num(cmbStatus.Text) : .TechID = txtTechID.Text.Trim : .TC = CByte(Val(cmbTC.Text))
            .Location = cmbLocation.Text : .Account = cmbAccount.Text : .Acc_PO = txtPO.Text : .Acc_Mem = txtMem.Text : .Notes = txtNotes.Text.Trim
            .Payment_Cash = Val(txtCash.Text) : .Payment_Check = Val(txtCheck.Text) : .Payment_CC = Val(txtCreditCard.Text) : .Payment_Account = Val(txtAccount.Text)
            .Labor = Val(txtLabor.Text) : .Parts = Val(txtParts.Text) : .Tax = Val(txtTax.Text) : .Cost_of_Goods = Val(txtCostofGoods.Text)
            .OOA = Val(txtOOA.Text) : .HolHaz = Val(txtHolHaz.Text) : .BasePay = Val(txtPay.Text)
        End With
        ' The first open frm_Accounting receives the finished call.
        Dim Parent_Screen As frm_Accounting = Application.OpenForms.OfType(Of frm_Accounting)().FirstOrDefault
        If New_Call Then
            Parent_Screen.Send_NewCall_v2(Detail)
        Else
            Parent_Screen.ChangeCall_Save(Detail)
        End If
        Close()
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Close()
    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        Fill_Accounts()
    End Sub
End Class
