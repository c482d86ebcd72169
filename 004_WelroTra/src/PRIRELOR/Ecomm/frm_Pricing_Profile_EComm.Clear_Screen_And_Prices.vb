Imports System.Threading
Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits Form

    ''' <summary>
    ''' Gives each group the ID of the master profile's group of the same name (as in
    ''' frm_Pricing_Profile_v2). False when no master profile is loaded.
    ''' </summary>
    Private Function ReAlignment() As Boolean
        If IsNothing(Master_Group) Then Return False
        Dim change_made As Boolean = False
        For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            For Each jz As Vehicle_Pricing_Header__Detail In Master_Group.SVP__List
                If z.Group = jz.Group Then
                    If z.ID <> jz.ID Then
                        z.ID = jz.ID
                        change_made = True
                    End If
                    Exit For
                End If
            Next
        Next
        If change_made = True Then Changes_Made()
        Return True
    End Function

    Private Sub Clear_Screen()
        gxVehicles.ClearItems()
        txtGroupTitle.Text = ""
        cbNotQuotable.Checked = True
        cbOverride.Checked = True
        gxPrices.ClearItems()
        txtMessage.Text = ""
        txtMessage_To_Customer.Text = ""
        txtKey_Usage.Text = ""
        txtPrice.Text = ""
        txtParts_After_Markup.Text = ""
        txtCoG.Text = ""
        txtLabor.Text = ""
        txtMarkup.Text = ""
        txtServiceProgramming.Text = ""
        txtUpcharge.Text = ""
        cbLockPrice.Checked = False
        txtSubTotal.Text = ""
        txtNotes.Text = ""
    End Sub

    Private Sub Refresh_Analysis_Dup__Start()
        ' The menu stays disabled while the duplicate analysis thread runs.
        MenuStrip2.Enabled = False
        gxAna_Dups.ClearItems()
        Dim th As New Thread(AddressOf Refresh_Analysis_Dup__Thread)
        th.Start()
    End Sub

    ''' <summary>Loads the price of the selected row (its usage key) into the price editor.</summary>
    Private Sub Show_Prices()
        Dim usage_key = CStr(Selected_PPRow.Cells("Usage Key").Value)
        For Each P In Selected_SVP.Price_List
            If P.ID_Key = usage_key Then
                Selected_PPItem = P
                txtMarkup.Text = P.Markup
                txtPrice.Text = P.Retail.ToString("c")
                txtKey_Usage.Text = P.ID_Key
                txtLabor.Text = Currency.Empty_Or_Money(P.Labor)
                txtCoG.Text = Currency.Empty_Or_Money(P.CoG)
                txtServiceProgramming.Text = Currency.Empty_Or_Money(P.ServiceProgramming)
                txtUpcharge.Text = Currency.Empty_Or_Money(P.Upcharge)
                txtNotes.Text = P.Notes
                cbLockPrice.Checked = P.Lock_Price
                Refresh__PPItem__Totals()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the editor back into the selected price: parts after markup, plus service and
    ''' labor make the subtotal, plus the upcharge the retail price.
    ''' </summary>
    Private Sub Refresh__PPItem__Totals()
        If IsNothing(Selected_PPItem) Then Exit Sub
        Dim subtotal As Decimal = 0.0
        Selected_PPItem.CoG = Currency.Cleand(txtCoG.Text)
        Selected_PPItem.Markup = txtMarkup.Text
        subtotal = Selected_PPItem.Lookup_With_Mod(Currency.Cleand(txtCoG.Text), txtMarkup.Text)
        txtParts_After_Markup.Text = Currency.Empty_Or_Money(subtotal)
        subtotal = subtotal + Currency.Cleand(txtServiceProgramming.Text)
        Selected_PPItem.ServiceProgramming = Currency.Cleand(txtServiceProgramming.Text)
        subtotal = subtotal + Currency.Cleand(txtLabor.Text)
        Selected_PPItem.Labor = Currency.Cleand(txtLabor.Text)
        txtSubTotal.Text = Currency.Empty_Or_Money(subtotal)
        Selected_PPItem.Upcharge = Currency.Cleand(txtUpcharge.Text)
        subtotal = subtotal + Currency.Cleand(txtUpcharge.Text)
        Selected_PPItem.Retail = subtotal
        Selected_PPItem.ID_Key = txtKey_Usage.Text.Trim
        txtPrice.Text = Currency.Empty_Or_Money(Selected_PPItem.Retail)
    End Sub

End Class
End Namespace
