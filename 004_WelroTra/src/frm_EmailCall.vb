''' <summary>
''' Lets the user pick a person from Personnel_OLD_LIST by full name, by "Last, First" or by ID,
''' lists that person's non-empty addresses, and builds a comma-separated recipient list in
''' txtTarget. The three person combos are filled in the same order, so each combo's index matches
''' the list index. Picking in one combo clears the other two and fills cmbEmails through
''' Show_Numbers. Sending puts the optional note before the text given to the constructor and mails
''' it to txtTarget.
''' </summary>
Public Class frm_EmailCall

    Dim CallID As Long
    Dim EmailThis As String

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
		Me.Close()
	End Sub

	Private Sub frm_EmailCall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim Per As Integer

		' The blank first entry keeps each combo's index n in line with Personnel_OLD_LIST(n),
		' because the loop below starts at 1.
		cmbPersonnelFirst.Items.Add("")
		cmbPersonnelLast.Items.Add("")
		cmbPersonnelID.Items.Add("")

		For Per = 1 To Personnel_OLD_LIST.GetUpperBound(0)
			cmbPersonnelFirst.Items.Add(Personnel_OLD_LIST(Per).Per_Name)
			If Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ") > -1 Then
				' Builds "Last, First" by splitting at the first space, so "Ann Lee Smith" becomes
				' "Lee Smith, Ann"; a name with no space is added unchanged.
				cmbPersonnelLast.Items.Add(Personnel_OLD_LIST(Per).Per_Name.Substring(Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ")).Trim & ", " & Personnel_OLD_LIST(Per).Per_Name.Substring(0, Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ")).Trim)
			Else
				cmbPersonnelLast.Items.Add(Personnel_OLD_LIST(Per).Per_Name)
			End If
			cmbPersonnelID.Items.Add(Personnel_OLD_LIST(Per).ID)
		Next Per

	End Sub

	Private Sub cmbPersonnelFirst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPersonnelFirst.SelectedIndexChanged
		Dim Per As Integer

		cmbPersonnelID.Text = ""
		cmbPersonnelLast.Text = ""

		For Per = 1 To Personnel_OLD_LIST.GetUpperBound(0)
			' The first matching name wins if there are duplicates.
			If Personnel_OLD_LIST(Per).Per_Name = cmbPersonnelFirst.Text Then Exit For
		Next Per
		' If no entry matched, such as for the blank item, the loop leaves Per one past the upper
		' bound, so no addresses are shown.
		If Per <= Personnel_OLD_LIST.GetUpperBound(0) Then
			Call Show_Numbers(Per)
		End If

	End Sub

	Private Sub cmbPersonnelLast_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPersonnelLast.SelectedIndexChanged
		Dim Per As Integer

		cmbPersonnelID.Text = ""
		cmbPersonnelFirst.Text = ""

		For Per = 1 To Personnel_OLD_LIST.GetUpperBound(0)
			If Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ") > -1 Then
				' Rebuilds the same "Last, First" text as the Load handler so that the comparison
				' with the combo text can match.
				If (Personnel_OLD_LIST(Per).Per_Name.Substring(Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ")).Trim & ", " & Personnel_OLD_LIST(Per).Per_Name.Substring(0, Personnel_OLD_LIST(Per).Per_Name.IndexOf(" ")).Trim) = cmbPersonnelLast.Text Then Exit For
			Else
				If Personnel_OLD_LIST(Per).Per_Name = cmbPersonnelLast.Text Then Exit For
			End If
		Next Per
		If Per <= Personnel_OLD_LIST.GetUpperBound(0) Then
			Call Show_Numbers(Per)
		End If

	End Sub

	Private Sub cmbPersonnelID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPersonnelID.SelectedIndexChanged
		Dim Per As Integer

		cmbPersonnelFirst.Text = ""
		cmbPersonnelLast.Text = ""

		For Per = 1 To Personnel_OLD_LIST.GetUpperBound(0)
			If Personnel_OLD_LIST(Per).ID = cmbPersonnelID.Text Then Exit For
		Next Per
		If Per <= Personnel_OLD_LIST.GetUpperBound(0) Then
			Call Show_Numbers(Per)
		End If

	End Sub

	Private Sub Show_Numbers(ByVal Per_ID As Integer)

		' Fills the list from OutBound slots 1 to 4, then Contact_Email, skipping empty strings.
		' Add stays disabled until an address is picked.
		cmbEmails.Items.Clear()
		If Personnel_OLD_LIST(Per_ID).OutBound(1) <> "" Then cmbEmails.Items.Add(Personnel_OLD_LIST(Per_ID).OutBound(1))
		If Personnel_OLD_LIST(Per_ID).OutBound(2) <> "" Then cmbEmails.Items.Add(Personnel_OLD_LIST(Per_ID).OutBound(2))
		If Personnel_OLD_LIST(Per_ID).OutBound(3) <> "" Then cmbEmails.Items.Add(Personnel_OLD_LIST(Per_ID).OutBound(3))
		If Personnel_OLD_LIST(Per_ID).OutBound(4) <> "" Then cmbEmails.Items.Add(Personnel_OLD_LIST(Per_ID).OutBound(4))
		If Personnel_OLD_LIST(Per_ID).Contact_Email <> "" Then cmbEmails.Items.Add(Personnel_OLD_LIST(Per_ID).Contact_Email)
		buttAdd.Enabled = False

	End Sub

	Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click

		' The first address goes in alone and later ones follow ", ". The same address can be
		' added more than once.
		If cmbEmails.Text <> "" Then
			If txtTarget.Text.Trim = "" Then
				txtTarget.Text = cmbEmails.Text
			Else
				txtTarget.Text = txtTarget.Text & ", " & cmbEmails.Text
			End If
		End If

	End Sub

	Private Sub cmbEmails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmails.SelectedIndexChanged

		If cmbEmails.Text = "" Then
			buttAdd.Enabled = False
		Else
			buttAdd.Enabled = True
		End If

	End Sub

	Private Sub buttSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSend.Click
		Dim DispatchThis As String = ""

		If EmailThis <> "" Then DispatchThis = EmailThis
		' The body is the trimmed note, three line breaks, then the constructor text. If both are
		' empty, nothing is sent and the form stays open.
		If txtNote.Text.Trim <> "" Then DispatchThis = txtNote.Text.Trim & vbCrLf & vbCrLf & vbCrLf & DispatchThis

		If DispatchThis <> "" Then
			Call WelroTra.PRIRELOR.Email.Send_Email(txtTarget.Text.Trim, "Pulsar Call", DispatchThis, "Dispatch", False)
			Me.Close()
		End If

	End Sub

    Sub New(ByVal Call_ID As Long, Optional ByVal Email_This As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallID = Call_ID
        ' Email_This becomes the base of the message body in buttSend_Click; it is empty when the
        ' caller leaves it out.
        EmailThis = Email_This

    End Sub

End Class
