' Sets up the accounts form on load and detaches it from a shared response event on close. Load
' lists enabled master accounts, shows or hides tabs and admin controls by account type and
' current user, and subscribes to IDSS.WCF_Engine.Req.Response before restoring the last master
' account and location and calling MA_Selected. Incoming responses are filtered by section and by
' this form's my_ID, then marshalled to the UI thread. The handler added in Load is removed in
' FormClosing so that the shared event stops calling into this form.
Partial Public Class frm_Accounts
    Inherits System.Windows.Forms.Form

#Region "Form___Events"

    Private Sub frm_Accounts_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved

    End Sub
    Private Sub frm_Accounts_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Set first because Connection__Response only handles responses whose Page_ID matches this
        ' value.
        my_ID = IDSS.Misc.Get_Special_ID

        IDSS.Core.setDefault_Font(Me)
        ' Minimum panel widths are forced only when screen scaling support is off, and only for
        ' Medium and Large font sizes.
        If IDSS.Settingsx.Core_Settings.ScreenScalingSupport = False Then
            Select Case IDSS.Settingsx.Core_Settings.Screen_Font_Size
                Case IDSS.Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                    SplitContainer1.Panel2MinSize = 707
                Case IDSS.Settingsx.Core_Settings.Screen_Font_Sizes.Large
                    SplitContainer1.Panel2MinSize = 764
            End Select
        End If


        cmbAccountType.SelectedValue = 2
        If Per.mod_Per.Special_Account__Check() Then
            Setup_Special()

            tpLocationsAssigned.TabVisible = True
            tpAdvancedSettings.TabVisible = True
        Else
            tpLocationsAssigned.TabVisible = False
            tpAdvancedSettings.TabVisible = False
        End If

        For Each _MA As IDSS.Master_Account.Master_Account__Detail In IDSS.Master_Account.MA_Mgr.Master_Accounts
            If _MA.is_Dsiabled = False Then
                cmbMA.Items.Add(_MA.Title)
            End If
        Next

        tcDetails.Dock = DockStyle.Fill
        pAccountSignups.Dock = DockStyle.Fill

        ' Either condition grants the rename and admin controls. Otherwise tpAdmin is removed from
        ' tcDetails, not just hidden.
        If mod_Local.My_Settings.MeMe.JobTitle = 100 Or mod_Local.My_Settings.MeMe.ID = "SFA06" Then
            buttRenameAcc.Visible = True
            lblRename.Visible = True
            pBRAVEBEX.Visible = True
            tpAdmin.Visible = True
        Else
            pBRAVEBEX.Visible = False
            tpAdmin.Visible = False
            tcDetails.TabPages.Remove(tpAdmin)
        End If

        Setup_Gridex()

        'For Special Accounts
        Services_Listed.Clear()

        IDSS.Services.Mgr.get_Service_List(Services_Listed)

        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response


        ' A stored 0 means nothing was saved, so the default master account is used, and a
        ' Last_Loc_ID of 0 clears Selected_Location instead of setting Loc_to_Select.
        If IDSS.Settingsx.Accounts.Last_MA = 0 Then
            cmbMA.Text = IDSS.Core.Default_MA.Title
        Else
            cmbMA.Text = IDSS.Master_Account.MA_Mgr.Get_MA__Title__By_MA_ID(IDSS.Settingsx.Accounts.Last_MA)
        End If
        If IDSS.Settingsx.Accounts.Last_Loc_ID = 0 Then
            Selected_Location = Nothing
        Else
            Loc_to_Select = IDSS.Settingsx.Accounts.Last_Loc_ID
        End If
        MA_Selected()

    End Sub
    Private Sub frm_Accounts_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub


    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
            If r.Page_ID = my_ID Then
                Try
                    ' Invoke runs the action on the form's thread. Any exception is logged with
                    ' FILE_TAG rather than propagated to the event's raiser.
                    Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
                Catch ex As Exception
                    IDSS.Loggingx.Logger.Record(ex, "Response(t)", FILE_TAG, True)
                End Try
            End If
        End If
    End Sub
#End Region

#Region "Special_Account___Rates"

#End Region

End Class
