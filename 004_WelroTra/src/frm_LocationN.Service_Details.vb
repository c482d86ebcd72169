' Service-detail editing for the location form: each detail of the selected service is one row of
' ser_lvServiceDetail and, when selected, is loaded into the editing controls. Each change handler
' below writes one field back into Selected_Detail, rewrites the matching list row found by the ID
' in column 0, and calls Change_Made; each acts only while its own control has focus, so controls
' filled by selection or paste do not feed back. Copy and paste move a detail through
' Copied_Detail, and two buttons spread the selected detail's times or the whole entry to the
' other services in Selected_Services. The pie panel draws every selected service's details as
' slices of a 24-hour clock, and two smaller handlers edit referral slots and clear the sub-area
' fields.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location


Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends one row for a detail; this column order fixes the SubItems indices the change
    ''' handlers rewrite: 0 ID, 1 title, 2-3 start and end, 4-6 full, service and additional charge,
    ''' 7-9 ETAs, 10 days, 11 time code, 12 shutdown message, 13 schedule slots.
    ''' </summary>
    Private Sub ser_Refresh__Service_Details__Insert(ByRef o As TC_Service__Detail)
        Dim item As ListViewItem
        With o

            item = New ListViewItem(o.ID)
            item.SubItems.Add(.Title)
            item.SubItems.Add(.Time_Start.ToShortTimeString) '2
            item.SubItems.Add(.Time_End.ToShortTimeString) '3
            ' Charges are shown in currency format; the charge handlers parse edited text back
            ' with Val after removing "$" and ",".
            item.SubItems.Add(String.Format("{0:c}", .Charge_Full))
            item.SubItems.Add(String.Format("{0:c}", .Charge_Service))
            item.SubItems.Add(String.Format("{0:c}", .Charge_Additional))
            item.SubItems.Add(.ETA_Core)
            item.SubItems.Add(.ETA_Acc)
            item.SubItems.Add(.ETA_EDU)

            ' Days(0) to Days(6) run Sunday to Saturday; each set day adds its name plus a comma.
            Dim S_Days As String = ""
            If .Days(0) Then S_Days &= "Sun," '10
            If .Days(1) Then S_Days &= "Mon,"
            If .Days(2) Then S_Days &= "Tue,"
            If .Days(3) Then S_Days &= "Wed,"
            If .Days(4) Then S_Days &= "Thur,"
            If .Days(5) Then S_Days &= "Fri,"
            If .Days(6) Then S_Days &= "Sat,"
            ' The added space makes the last comma part of ", ", which the Replace removes: Mon
            ' and Wed give "Mon,Wed, " and then "Mon,Wed"; no days gives " ", trimmed to an empty
            ' string.
            S_Days &= " "


            S_Days = S_Days.Replace(", ", "").Trim
            item.SubItems.Add(S_Days)

            item.SubItems.Add(.Time_Code_ID)
            item.SubItems.Add(.Shutdown_Message) '12
            item.SubItems.Add(.Schedule_Slots) '13
        End With

        ser_lvServiceDetail.Items.Add(item)
    End Sub



    ''' <summary>
    ''' Loads the chosen row's detail into the editors, or clears and disables them when nothing
    ''' usable is selected.
    ''' </summary>
    Private Sub ser_lvServiceDetail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ser_lvServiceDetail.SelectedIndexChanged
        If Me.ser_lvServiceDetail.SelectedItems.Count = 0 Then
            Selected_Detail = Nothing
            Call ser_Clear_Screen()
            Call ser_Enable(False)
            Exit Sub
        End If

        ' The row's ID comes from column 0; text that sLong reads as 0 is handled the same as no
        ' selection.
        Dim index As Long = sLong(Me.ser_lvServiceDetail.SelectedItems.Item(0).Text)

        If index = 0 Then
            Selected_Detail = Nothing
            Call ser_Clear_Screen()
            Call ser_Enable(False)
            Exit Sub
        End If

        ' The row is matched back to its object by ID within the current service's Detail_List,
        ' and the first match wins.
        For Each SD As TC_Service__Detail In Selected_Service.Detail_List
            If SD.ID = index Then
                Selected_Detail = SD
                Exit For
            End If
        Next

        If IsNothing(Selected_Detail) Then Exit Sub

        With Selected_Detail
            Me.ser_txtTitle.Text = .Title
            Me.ser_cmbCodeID.Text = .Time_Code_ID
            ' The picker gets today's date joined to the stored time of day, converted back to a
            ' Date; only the time part carries meaning.
            Me.ser_dtp_Start.Value = Now.Date & " " & .Time_Start.ToLongTimeString
            Me.ser_dtp_End.Value = Now.Date & " " & .Time_End.ToLongTimeString

            ' Any non-zero minute is snapped to the half hour for the track bar: 09:00 passes (9,
            ' 0), while 09:15 and 09:45 both pass (9, 30).
            Me.ser_tbTime_Start.Value = ser_scroll_Tick(Me.ser_dtp_Start.Value.Hour, IIf(Me.ser_dtp_Start.Value.Minute = 0, 0, 30))
            Me.ser_tbTime_End.Value = ser_scroll_Tick(Me.ser_dtp_End.Value.Hour, IIf(Me.ser_dtp_End.Value.Minute = 0, 0, 30))

            Me.ser_txtCharge_Additional.Text = String.Format("{0:c}", .Charge_Additional)
            Me.ser_txtCharge_Full.Text = String.Format("{0:c}", .Charge_Full)
            Me.ser_txtCharge_Service.Text = String.Format("{0:c}", .Charge_Service)

            Me.ser_txtETA_Accounts.Text = .ETA_Acc
            Me.ser_txtETA_EDU.Text = .ETA_EDU
            Me.ser_txtETA_Public.Text = .ETA_Core

            Me.ser_txtShutDownMessage.Text = .Shutdown_Message
            Me.ser_txtMessageToCustomer.Text = .Message_To_Customer

            Me.ser_cbDoW_0.Checked = .Days(0)
            Me.ser_cbDoW_1.Checked = .Days(1)
            Me.ser_cbDoW_2.Checked = .Days(2)
            Me.ser_cbDoW_3.Checked = .Days(3)
            Me.ser_cbDoW_4.Checked = .Days(4)
            Me.ser_cbDoW_5.Checked = .Days(5)
            Me.ser_cbDoW_6.Checked = .Days(6)

            Me.ser_cbLanmenix_AutoAssign.Checked = .Lanmenix_AutoAssign__Enabled
            Me.ser_txtLanmenix_AutoAssign.Text = .Lanmenix_AutoAssign__Delay

            ' Neither flag set selects Standard; if both are set, Always wins because it is tested
            ' first.
            If .Always_Tax = False And .Never_Tax = False Then
                Me.ser_rbTax_Standard.Checked = True
            ElseIf .Always_Tax Then
                Me.ser_rbTax_Always.Checked = True
            ElseIf .Never_Tax Then
                Me.ser_rbTax_NeverTax.Checked = True
            End If

            Me.ser_cmbSch_Slots.Text = .Schedule_Slots.ToString
        End With

        ' Editors are enabled only after every field has been filled.
        Call ser_Enable(True)
    End Sub


    ''' <summary>
    ''' Copied_Detail is a new object built from the selection's Compile output, not the selected
    ''' instance itself; the beep is the only feedback.
    ''' </summary>
    Private Sub Service_Detail__Copy()
        If IsNothing(Selected_Detail) Then Exit Sub

        'Create New Object
        Copied_Detail = New TC_Service__Detail
        Copied_Detail.Decompile(Selected_Detail.Compile)
        Beep()
    End Sub

    ''' <summary>
    ''' Fills the editing controls from Copied_Detail; nothing here writes to Selected_Detail, the
    ''' list view or Change_Made.
    ''' </summary>
    Private Sub Service_Detail__Paste()
        'Checks
        If IsNothing(Copied_Detail) Then
            MessageBox.Show("No entry to paste", "Paste")
            Exit Sub
        End If

        With Copied_Detail

            Me.ser_txtTitle.Text = .Title
            Me.ser_cmbCodeID.Text = .Time_Code_ID
            Me.ser_dtp_Start.Value = Now.Date & " " & .Time_Start.ToLongTimeString
            Me.ser_dtp_End.Value = Now.Date & " " & .Time_End.ToLongTimeString

            Me.ser_tbTime_Start.Value = ser_scroll_Tick(Me.ser_dtp_Start.Value.Hour, IIf(Me.ser_dtp_Start.Value.Minute = 0, 0, 30))
            Me.ser_tbTime_End.Value = ser_scroll_Tick(Me.ser_dtp_End.Value.Hour, IIf(Me.ser_dtp_End.Value.Minute = 0, 0, 30))

            Me.ser_txtCharge_Additional.Text = String.Format("{0:c}", .Charge_Additional)
            Me.ser_txtCharge_Full.Text = String.Format("{0:c}", .Charge_Full)
            Me.ser_txtCharge_Service.Text = String.Format("{0:c}", .Charge_Service)

            Me.ser_txtETA_Accounts.Text = .ETA_Acc
            Me.ser_txtETA_EDU.Text = .ETA_EDU
            Me.ser_txtETA_Public.Text = .ETA_Core

            Me.ser_txtShutDownMessage.Text = .Shutdown_Message
            Me.ser_txtMessageToCustomer.Text = .Message_To_Customer

            Me.ser_cbDoW_0.Checked = .Days(0)
            Me.ser_cbDoW_1.Checked = .Days(1)
            Me.ser_cbDoW_2.Checked = .Days(2)
            Me.ser_cbDoW_3.Checked = .Days(3)
            Me.ser_cbDoW_4.Checked = .Days(4)
            Me.ser_cbDoW_5.Checked = .Days(5)
            Me.ser_cbDoW_6.Checked = .Days(6)

            If .Always_Tax = False And .Never_Tax = False Then
                Me.ser_rbTax_Standard.Checked = True
            ElseIf .Always_Tax Then
                Me.ser_rbTax_Always.Checked = True
            ElseIf .Never_Tax Then
                Me.ser_rbTax_NeverTax.Checked = True
            End If

            Me.ser_cmbSch_Slots.Text = .Schedule_Slots.ToString
        End With


    End Sub


    Private Sub ser_cbDoW_CheckedChanged(sender As Object, e As EventArgs) Handles ser_cbDoW_6.CheckedChanged, ser_cbDoW_4.CheckedChanged, ser_cbDoW_3.CheckedChanged, ser_cbDoW_2.CheckedChanged, ser_cbDoW_1.CheckedChanged, ser_cbDoW_0.CheckedChanged, ser_cbDoW_5.CheckedChanged
        ' Only a user edit, with the box focused, is written back; checks set by selection or
        ' paste are ignored here.
        If DirectCast(sender, CheckBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        ' The day index is the character at position 10 of the control name: in "ser_cbDoW_3" that
        ' is "3", so renaming the boxes breaks this mapping.
        Dim index As Integer = Val(DirectCast(sender, CheckBox).Name.Chars(10))
        Selected_Detail.Days(index) = DirectCast(sender, CheckBox).Checked

        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                With Selected_Detail
                    Dim S_Days As String = ""
                    If .Days(0) Then S_Days &= "Sun," '10
                    If .Days(1) Then S_Days &= "Mon,"
                    If .Days(2) Then S_Days &= "Tue,"
                    If .Days(3) Then S_Days &= "Wed,"
                    If .Days(4) Then S_Days &= "Thur,"
                    If .Days(5) Then S_Days &= "Fri,"
                    If .Days(6) Then S_Days &= "Sat,"
                    S_Days &= " "


                    S_Days = S_Days.Replace(", ", "").Trim
                    ' Column 10 holds the day list, rebuilt the same way as when the row is
                    ' inserted.
                    item.SubItems(10).Text = S_Days
                End With

                Exit For
            End If
        Next

        Call Change_Made()

    End Sub


    Private Sub ser_txtCharge_Additional_TextChanged(sender As Object, e As EventArgs) Handles ser_txtCharge_Additional.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        ' Val reads the leading number once "$" and "," are removed: "$1,234.50" becomes 1234.5,
        ' and empty or non-numeric text gives 0.
        Selected_Detail.Charge_Additional = Val(ser_txtCharge_Additional.Text.Replace("$", "").Replace(",", ""))

        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                ' Column 6 is the additional charge; the row is found by matching its ID text to
                ' the selected detail.
                item.SubItems(6).Text = String.Format("{0:c}", Selected_Detail.Charge_Additional)
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub

    Private Sub ser_txtCharge_Service_TextChanged(sender As Object, e As EventArgs) Handles ser_txtCharge_Service.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.Charge_Service = Val(ser_txtCharge_Service.Text.Replace("$", "").Replace(",", ""))

        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                ' Same parsing as the additional charge; column 5 shows the service charge.
                item.SubItems(5).Text = String.Format("{0:c}", Selected_Detail.Charge_Service)
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub

    Private Sub ser_txtCharge_Full_TextChanged(sender As Object, e As EventArgs) Handles ser_txtCharge_Full.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.Charge_Full = Val(ser_txtCharge_Full.Text.Replace("$", "").Replace(",", ""))

        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                item.SubItems(4).Text = String.Format("{0:c}", Selected_Detail.Charge_Full)
                Exit For
            End If
        Next
        ' Unlike the other two charges, a full-charge edit also repaints ser_pChart.
        ser_pChart.Refresh()
        Call Change_Made()
    End Sub

    Private Sub ser_cmbCodeID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ser_cmbCodeID.SelectedIndexChanged
        If Me.ser_cmbCodeID.Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.Time_Code_ID = ser_cmbCodeID.Text
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                ' Column 11 holds the time code.
                item.SubItems(11).Text = Selected_Detail.Time_Code_ID
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub


    Private Sub ser_txtTitle_TextChanged(sender As Object, e As EventArgs) Handles ser_txtTitle.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        ' Clean_Key is applied before trimming; the stored title and column 1 get the cleaned
        ' value while the text box keeps what was typed.
        Selected_Detail.Title = Clean_Key(ser_txtTitle.Text).Trim
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                item.SubItems(1).Text = Selected_Detail.Title
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub


    Private Sub ser_txtETA_Public_TextChanged(sender As Object, e As EventArgs) Handles ser_txtETA_Public.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.ETA_Core = Clean_Key(ser_txtETA_Public.Text).Trim
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                ' ETA_Core is edited through the Public box and shown in column 7; Accounts and
                ' EDU follow in columns 8 and 9.
                item.SubItems(7).Text = Selected_Detail.ETA_Core
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub

    Private Sub ser_txtETA_Accounts_TextChanged(sender As Object, e As EventArgs) Handles ser_txtETA_Accounts.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.ETA_Acc = Clean_Key(ser_txtETA_Accounts.Text).Trim
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                item.SubItems(8).Text = Selected_Detail.ETA_Acc
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub

    Private Sub ser_txtETA_EDU_TextChanged(sender As Object, e As EventArgs) Handles ser_txtETA_EDU.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.ETA_EDU = Clean_Key(ser_txtETA_EDU.Text).Trim
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                item.SubItems(9).Text = Selected_Detail.ETA_EDU
                Exit For
            End If
        Next
        Call Change_Made()
    End Sub


    Private Sub ser_txtShutDownMessage_TextChanged(sender As Object, e As EventArgs) Handles ser_txtShutDownMessage.TextChanged
        If DirectCast(sender, TextBox).Focused = False Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub

        Selected_Detail.Shutdown_Message = Clean_Key(ser_txtShutDownMessage.Text).Trim
        For Each item As ListViewItem In ser_lvServiceDetail.Items
            If sLong(item.Text) = Selected_Detail.ID Then
                item.SubItems(12).Text = Selected_Detail.Shutdown_Message
                Exit For
            End If
        Next
        ' Column 12 holds the message, and the chart is repainted as well.
        ser_pChart.Refresh()
        Call Change_Made()
    End Sub


    Private Sub ser_pServices_Scroll(sender As Object, e As ScrollEventArgs) Handles ser_pServices.Scroll
        ' Forces a full repaint of the panel whenever it scrolls.
        Me.ser_pServices.Refresh()
    End Sub


    ''' <summary>
    ''' Draws each selected service as a title with a small pie below it, two services per row.
    ''' </summary>
    Private Sub ser_pPie_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles ser_pPie.Paint

        Dim oSelected_Services() As Service_Header__Detail = Selected_Services.ToArray
        If IsNothing(oSelected_Services) Then Exit Sub

        Dim pSender As Panel = DirectCast(sender, Panel)
        Dim g As Graphics = pSender.CreateGraphics()

        Dim oDetailS() As TC_Service__Detail

        ' DEFINE THESE VARIABLES (TYP = TYPE AS INTEGER)
        Dim I As Integer ' TYP
        Dim J As Integer ' TYP
        Dim X As Integer ' TYP
        Dim Y As Integer ' TYP
        Dim diam As Single  ' TYP

        ' DEFINE THESE VARIABLES (TYP = TYPE AS SINGLE)
        Dim Strt As Single ' TYP
        Dim Range As Single ' TYP

        ' DEFINE THESE VARIABLES (TYP = TYPE AS Brushes)
        Dim gBrush As Drawing2D.LinearGradientBrush   ' TYP
        Dim gPen As New Pen(Color.Black, 1)
        Dim gFont As New Font("arial", 10, FontStyle.Bold, GraphicsUnit.Pixel)

        Dim Color_Index As Integer = 0

        ' ASSIGN THIS VARIABLE.
        diam = 40

        For I = 1 To oSelected_Services.GetUpperBound(0)
            oDetailS = oSelected_Services(I).Detail_List.ToArray
            If IsNothing(oDetailS) Then Continue For

            Color_Index = 0
            X = 10
            Y = 4 + (I * 30 - 30)
            g.DrawString(oSelected_Services(I).Title, gFont, Brushes.Black, X, Y)

            For J = 1 To oDetailS.GetUpperBound(0)
                ' Untitled details are skipped and use up no colour; the colour count restarts for
                ' each service.
                If Not (oDetailS(J).Title = "") Then
                    Color_Index += 1
                    ' A day's 1440 minutes divided by 4 give 360 degrees, and the 90 offset puts
                    ' midnight at the bottom since GDI+ angles run clockwise from the right: 06:00
                    ' gives 180 (left), 12:00 gives 270 (top).
                    Strt = (oDetailS(J).Time_Start.Hour * 60 + oDetailS(J).Time_Start.Minute) / 4 + 90
                    ' ser_Get_Range's result is scaled by the same divide-by-4 as the start angle.
                    Range = ser_Get_Range(oDetailS(J).Time_Start, oDetailS(J).Time_End) / 4

                    Dim FillColor As Color = ser_oColor(Color_Index)
                    ' A non-empty shutdown message overrides the palette colour with red.
                    If Not oDetailS(J).Shutdown_Message = "" Then FillColor = Color.Red

                    ' Each slice fades from AliceBlue at the top of the 40-pixel circle to its
                    ' colour; the circle sits 14 pixels below the title.
                    gBrush = New Drawing2D.LinearGradientBrush(New RectangleF(X + 6, Y + 14, diam, diam), Color.AliceBlue, FillColor, Drawing2D.LinearGradientMode.Vertical)
                    g.FillPie(gBrush, X + 6, Y + 14, diam, diam, Strt, Range)
                    g.DrawPie(gPen, X + 6, Y + 14, diam, diam, Strt, Range)
                End If
            Next

            I += 1
            If I > oSelected_Services.GetUpperBound(0) Then Exit For
            oDetailS = oSelected_Services(I).Detail_List.ToArray : Color_Index = 0
            X = 90
            ' Using I - 1 puts the right-hand service on the same row as its left partner.
            Y = 4 + ((I - 1) * 30 - 30)
            g.DrawString(oSelected_Services(I).Title, gFont, Brushes.Black, X, Y)

            For J = 1 To oDetailS.GetUpperBound(0)
                If Not (oDetailS(J).Title = "") Then
                    Color_Index += 1
                    Strt = (oDetailS(J).Time_Start.Hour * 60 + oDetailS(J).Time_Start.Minute) / 4 + 90
                    Range = ser_Get_Range(oDetailS(J).Time_Start, oDetailS(J).Time_End) / 4

                    Dim FillColor As Color = ser_oColor(Color_Index)
                    If Not oDetailS(J).Shutdown_Message = "" Then FillColor = Color.Red

                    gBrush = New Drawing2D.LinearGradientBrush(New RectangleF(X + 6, Y + 14, diam, diam), Color.AliceBlue, FillColor, Drawing2D.LinearGradientMode.Vertical)
                    g.FillPie(gBrush, X + 6, Y + 14, diam, diam, Strt, Range)
                    g.DrawPie(gPen, X + 6, Y + 14, diam, diam, Strt, Range)
                End If
            Next
        Next

    End Sub


    ''' <summary>
    ''' Lists every other selected service holding a detail whose title matches the selection,
    ''' ignoring case; a service is named once per matching detail.
    ''' </summary>
    Private Sub ser_buttApplyTitles_Click(sender As Object, e As EventArgs) Handles ser_buttApplyTitles.Click
        If IsNothing(Selected_Detail) Then Exit Sub

        Dim other_Services As String = ""
        For Each ser In Selected_Services
            If ser.ID = Selected_Service.ID Then Continue For
            For Each det_b In ser.Detail_List
                If det_b.Title.ToUpper = Selected_Detail.Title.ToUpper Then
                    other_Services &= ser.Title & vbCrLf
                End If
            Next
        Next

        If String.IsNullOrEmpty(other_Services) Then
            MessageBox.Show("No other entries matching this title exist.", "Apply")
            Exit Sub
        End If

        Dim result = MessageBox.Show("Time Ranges for " & Selected_Detail.Title & " will be applied to all title matching entires under the following services.  Continue?" & vbCrLf & vbCrLf & other_Services, "Apply", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Only Yes applies; in each other service just the first title match gets the start and
        ' end times, other fields are untouched, and only ser_pChart is repainted.
        If result = DialogResult.Yes Then
            For Each ser In Selected_Services
                If ser.ID = Selected_Service.ID Then Continue For

                For Each det_B In ser.Detail_List
                    If det_B.Title.ToUpper = Selected_Detail.Title.ToUpper Then
                        det_B.Time_Start = Selected_Detail.Time_Start
                        det_B.Time_End = Selected_Detail.Time_End
                        Exit For
                    End If
                Next

            Next
            Call ser_pChart.Refresh()
        End If


    End Sub

    Private Sub ser_buttAddToAll_Click(sender As Object, e As EventArgs) Handles ser_buttAddToAll.Click
        If IsNothing(Selected_Detail) Then Exit Sub
        If IsNothing(Selected_Service) Then Exit Sub

        Dim result = MessageBox.Show("Are you sure you want to add " & Selected_Detail.Title & " time code to all services?", "Apply", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            Dim newdetail As TC_Service__Detail
            ' The selected service is skipped by ID; every other service gets its own new entry
            ' built from the selection's Compile output, whatever entries it already holds.
            For Each ser In Selected_Services
                If ser.ID = Selected_Service.ID Then Continue For
                newdetail = New TC_Service__Detail
                newdetail.Decompile(Selected_Detail.Compile)
                ser.Detail_List.Add(newdetail)
            Next
            Call ser_pChart.Refresh()
        End If

    End Sub


#Region "Sub Areas"

    ''' <summary>
    ''' Drops the selected area along with the five sub-area text boxes.
    ''' </summary>
    Private Sub sub_Area__Clear_Screen()
        Selected_Area = Nothing

        Me.Sub_Area__txtAreaName.Text = ""
        Me.Sub_Area__txtMessage.Text = ""
        Me.Sub_Area__txtStateI.Text = ""
        Me.Sub_Area__txtTax_Rate.Text = ""
        Me.Sub_Area__txtTaxArea.Text = ""

    End Sub

#End Region

    ''' <summary>
    ''' Renames a referral: the list shows "&lt;Empty&gt;" for a blank slot, which is searched for
    ''' as an empty string.
    ''' </summary>
    Private Sub lvReferrals_DoubleClick(sender As Object, e As EventArgs) Handles lvReferrals.DoubleClick
        If IsNothing(Selected_Location) Then Exit Sub

        Try
            ' With no selected item Item(0) throws, and the empty Catch ends the handler quietly.
            Dim value As String = Me.lvReferrals.SelectedItems.Item(0).Text
            If value = "<Empty>" Then value = ""

            ' InputBox returns "" on Cancel, which exits below and leaves the referral as it was.
            Dim value_NEW As String = InputBox("Change This Referral to?", "Change Referral", value).Trim
            If String.IsNullOrEmpty(value_NEW) Then Exit Sub

            Dim G As Byte
            ' Slots 1 to 15 are searched and the first holding the old text is replaced, so
            ' duplicate referrals change one at a time; with no match G ends at 16 and nothing
            ' changes.
            For G = 1 To 15
                If Selected_Location.Referrals(G) = value Then
                    Exit For
                End If
            Next
            If G > 15 Then Exit Sub

            Me.lvReferrals.SelectedItems.Item(0).Text = value_NEW
            Selected_Location.Referrals(G) = value_NEW
            Call Change_Made()

        Catch
        End Try
    End Sub

    Private Sub buttLocPricing_Click(sender As Object, e As EventArgs) Handles buttLocPricing.Click
        ' Passes the snapshot list view to the export under the label "Loc Pricing".
        Export_PHASEOUT.v2(lvSnapShot, "Loc Pricing", "", "")
    End Sub
End Class
