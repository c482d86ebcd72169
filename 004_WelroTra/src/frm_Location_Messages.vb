' Shows one location's name in its own colours, plus its info and note fields, in editable text
' boxes, then copies the edited text back into the held Location__Detail when Save is clicked.
' Nothing is written to storage here; the save only flags the location screen's save button so the
' user can persist the change there.
Imports WelroTra.PRIRELOR.Location


Public Class frm_Location_Messages

    ' Holds the selected Location being processed
    Private Selected_Location As Location__Detail

    Public Sub New(ByRef loc As Location__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Location = loc

        ' Must run after Selected_Location is assigned, because every box and the title are filled
        ' from it.
        Setup_Screen()
    End Sub


    Private Sub Setup_Screen()


        With Selected_Location
            lblTitle.Text = .Loc_Name
            lblTitle.ForeColor = .Color_Fore
            lblTitle.BackColor = .Color_Back

            txtInfo.Text = .Loc_Info


            txtCDU.Text = .Note_CDU
            txtJS.Text = .Note_JS
            txtGas.Text = .Note_Gas
            txtTrunk.Text = .Note_Trunk
            txtTire.Text = .Note_Tire
            txtPick.Text = .Note_Pick
            txtLS.Text = .Note_LS
            txtLSInfo.Text = .LS_Instructions

        End With

    End Sub

#Region "Buttons"
    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click

        With Selected_Location
            lblTitle.Text = .Loc_Name
            lblTitle.ForeColor = .Color_Fore
            lblTitle.BackColor = .Color_Back

            ' Each box goes through Clean_This and is then trimmed, so leading and trailing spaces
            ' are never stored.
            .Loc_Info = Clean_This(txtInfo.Text).Trim

            .Note_CDU = Clean_This(txtCDU.Text).Trim
            .Note_JS = Clean_This(txtJS.Text).Trim
            .Note_Gas = Clean_This(txtGas.Text).Trim
            .Note_Trunk = Clean_This(txtTrunk.Text).Trim
            .Note_Tire = Clean_This(txtTire.Text).Trim
            .Note_Pick = Clean_This(txtPick.Text).Trim
            .Note_LS = Clean_This(txtLS.Text.Trim).Trim
            .LS_Instructions = Clean_This(txtLSInfo.Text).Trim
        End With


        MsgBox("Stored changes, make sure to hit the save bar on your location screen.", MsgBoxStyle.OkOnly, "Save")
        ' Location_Form may be Nothing when no location screen is open; then only the message is
        ' shown.
        If Not IsNothing(Locations.Location_Form) Then
            Locations.Location_Form.buttSaveChanges.Enabled = True
            Locations.Location_Form.buttSaveChanges.BackColor = Color.MintCream
        End If


    End Sub

#End Region


End Class
