' Loads and closes the new-call form, and holds the form-level state that its other partial pieces
' share. On load it resets Screen_Detail to a blank new call and runs Setup_Stuff with the command
' line, ending the application if no login name results. It then applies the window size, the
' country tweaks, data loading and general setup. After that it branches on
' Screen_Detail.CallType, as the setup calls leave it, into the new-call, digital or call-view
' setup. A running stage string records each step reached, so a boot failure can report how far
' loading got, and closing is gated by Other__I_Am_Closing before the fax list entries are
' released.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

#Region " Variables "
    Dim Discount_Used As Boolean = False
    Public Auto_Loc_Selection As String = "" 'Used to be in the call

    ''' <summary>
    ''' Set True just before each place where the load path forces the form shut.
    ''' </summary>
    Private Let_This_Close As Boolean = False

    'Discounting

    Private TempTime As Date = Now

    Private Bal_Dur As Integer = 5000



    Private General_Models_Listed As Boolean = True
    ''' <summary>
    ''' Holds one element here; load replaces it with a fresh 14-element array, indices 0 to 13.
    ''' </summary>
    Private BRAVEBEX_Accounts(0) As String

    Private CallStart As String = ""


    Private NoClose As Boolean = False

    ''' <summary>
    ''' Both service arrays have 17 elements, indices 0 to 16.
    ''' </summary>
    Private Services_Checked(16) As Boolean
    Private Services_Initials(16) As String

    Private Digital_Fax As Boolean = False

    Private Mapped_GPS__Lat As Double = 0.0
    Private Mapped_GPS__Lon As Double = 0.0



    Private p_TC As Byte = 0
    Private p_OOA As Double = 0.0
    Private p_HolHaz As Double = 0.0
    Private p_Tax As Double = 0.0
    Private p_GOA As Double = 0.0

    Private Quoted_Amount As Double = 0 'Amount quoted to the customer -- get's put into the price section

    Private Selected_Zone As Integer = 0 'Selected zone used to make sure that the correct zone is being charged
    Private Detailed_Quote As String = ""

    Private Selected_Call As Long = 0

    Public Time_Tracker As Date = Now

    Private Task_Disable As Boolean = True

    Private Fax_Langth As Integer = 30

    Private EvtLog As String = ""
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When Other__I_Am_Closing returns False, setting e.Cancel keeps the form open and skips the
    ''' cleanup below.
    ''' </summary>
    Private Sub frm_CallScreen_New_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Security closure.
        If Other__I_Am_Closing() = False Then
            e.Cancel = True
            Exit Sub
        End If

        'Free up some storage than destroy the form
        Try
            ' Clears entries from index 1 to the upper bound. Any exception, such as GetUpperBound
            ' on a Fax_List that is Nothing, is swallowed so the close still goes ahead.
            For i As Integer = 1 To Fax_List.GetUpperBound(0)
                Fax_List(i) = Nothing
            Next


        Catch ex As Exception

        End Try

    End Sub

#Region " Set Up Stuff "
    Private Sub frm_CallScreen_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gains one line per milestone; the outer Catch appends it to the boot error, so the last
        ' line shows the step that was in progress.
        Dim stage As String = ""
        'Loading is split up between load, refresh
        Try

            stage += "starting boot" & vbNewLine

            'Set up pre-reqs
            Screen_Detail.CallType = CallTypes.New_Call
            ' These are defaults only: a new call with no caller on the USA line, which
            ' Setup_Stuff or later setup may overwrite.
            Screen_Detail.Calling_Number = ""
            Screen_Detail.Calling_From = ""
            Screen_Detail.Calling_Line = Phone_Lines.USA
            Selected_RSOZone = "" 'Used to stop writing to the DB with possibly out-dated zone

            Digital_JobID = "" 'Used to store the DigitalJobID 
            Digital_Account = "" 'Used to store the Digital Account 

            Auto_Loc_Selection = ""
            Digital_Fax = False

            stage += "setup stuff" & vbNewLine

            'Core setup stuff
            Setup_Stuff(Command())
            ' Setup_Stuff receives the command-line arguments from Command(). An empty login name
            ' afterwards aborts the load, and End then terminates the whole application rather
            ' than just this form.
            If My_Settings.Login_Name = "" Then
                Let_This_Close = True
                Me.Close() 'FORCE TO CLOSE ON FAILED SCAN
                End
            End If

            'Set Icon
            Me.Icon = My.Resources.icon_pal

            If My.Settings.Settings__Disable_Max_New_Call Then
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Maximized
            End If

            'Adds the stuff for BRAVEBEX Accounts
            ReDim BRAVEBEX_Accounts(13)
            BRAVEBEX_Accounts(0) = "AutoDial"
            BRAVEBEX_Accounts(1) = "Burgdorff"
            BRAVEBEX_Accounts(2) = "Exit" 'Exit Realty??
            BRAVEBEX_Accounts(3) = "Internet"
            BRAVEBEX_Accounts(4) = "Keller Williams"
            BRAVEBEX_Accounts(5) = "Long & Foster"
            BRAVEBEX_Accounts(6) = "Pillar to Post"
            BRAVEBEX_Accounts(7) = "Prudential"
            BRAVEBEX_Accounts(8) = "Realogy - Century 21"
            BRAVEBEX_Accounts(9) = "Realogy - Coldwell Banker"
            BRAVEBEX_Accounts(10) = "Realogy - ERA"
            BRAVEBEX_Accounts(11) = "Weichert"
            BRAVEBEX_Accounts(12) = "White Fence"
            BRAVEBEX_Accounts(13) = "Williams"

            'Setup stuff
            If My_Settings.MeMe.Login_Name.ToUpper().IndexOf("STATION") > -1 Then
                cb411.Visible = True
            End If

            stage += "setting up country" & vbNewLine

            Setup__Country()

            stage += "loading data" & vbNewLine

            Load_Stuff()


            stage += "setting up general" & vbNewLine

            'Setup Stuff
            Setup__General(stage)

            Try
                ' This inner Try catches errors from the call-type setup and shows them with the
                ' "Select General" prefix, and loading then carries on.
                Select Case Screen_Detail.CallType
                    ' Transfer and New_Digital run the same four setup steps. A transfer also
                    ' unlocks the PO and memo fields when an account is already chosen.
                    Case CallTypes.Transfer
                        Setup__NewCall()
                        Setup__Digital()
                        lvServices__Item_Check("", True, True)
                        Refresh__Screen()


                        If cmbAccount.Text <> "" Then

                            txtPO.ReadOnly = False
                            txtMem.ReadOnly = False

                        End If


                    Case CallTypes.New_Digital
                        Setup__NewCall()
                        Setup__Digital()
                        lvServices__Item_Check("", True, True)
                        Refresh__Screen()

                    Case CallTypes.New_Call
                        stage += "setting up new call" & vbNewLine

                        Setup__NewCall()


                    Case CallTypes.CallView_Active, CallTypes.CallView_Storage
                        Setup_CallView()

                        ' A stored call hides the change button and shows the closing data and the
                        ' event log. It moves the important-info group to (596, 504) at 424x200,
                        ' and its text box at 408x174 leaves 16 px of width and 26 px of height
                        ' for the group frame.
                        If Screen_Detail.CallType = CallTypes.CallView_Storage Then
                            buttChangeCall.Visible = False

                            txtCClosed.Text = Screen_Detail.CallInfo.Disp_Closed
                            txtEventLog.Text = Show_Eventlog(Screen_Detail.CallInfo.EventLog)
                            Label7.Visible = False
                            rbExtraCancel.Visible = True
                            rbExtraNotes.Visible = True
                            With gbImportantInfo
                                .Left = 596
                                .Top = 504
                                .Width = 424
                                .Height = 200
                            End With
                            txtImportantInfo.Width = 408
                            txtImportantInfo.Height = 174
                        End If


                End Select
            Catch ex As Exception
                MessageBox.Show("Select General, " & ex.Message)
            End Try

            Try
                ' Only new calls get initial focus, which goes to the area field.
                If Screen_Detail.CallType = CallTypes.New_Call Then txtArea.Focus()
            Catch ex As Exception
                MessageBox.Show("Last Setup, " & ex.Message)
            End Try

            ' Auto_Loc_Selection was cleared at the start of load, so the location filter changes
            ' only if a setup step above filled it in.
            If Auto_Loc_Selection <> "" Then
                cmbFilter_Location.Text = Auto_Loc_Selection
            End If


            'Sets up misc stuff
            stage += "setting up misc" & vbNewLine

            ' When SigCheck.Sig_Check returns False, the navigation, search, event-log, ETA,
            ' misc-submit and switch-lock controls are all hidden.
            If SigCheck.Sig_Check() = False Then
                buttSubmit_Misc.Visible = False
                buttEventLog.Visible = False
                txtSearch.Visible = False
                buttRefresh.Visible = False
                gxNav.Visible = False

                buttEventLog2.Visible = False
                gxETACalls.Visible = False
                gxSearch.Visible = False
                Label9.Visible = False


                lblETAReq.Visible = False
                RadioButton3.Visible = False
                rbETAReq.Visible = False
                rbCancellation.Visible = False
                rbUpdateInformation.Visible = False
                buttFill.Visible = False
                buttEventLog.Visible = False
                Label72.Visible = False

                cmbSwitchLock.Visible = False
                buttSubmit_Misc.Visible = False

                buttCloseNav.Visible = False

            End If

            ' The form is shown explicitly before the sub-areas are refreshed and the call type is
            ' copied from the settings.
            Me.Show()

            stage += "refreshing" & vbNewLine


            Refresh__SubAreas()

            sThe_CallType = My_Settings.Call_Type


        Catch ex As Exception

            ' Any uncaught error reports its message with the stage trail, then sets
            ' Let_This_Close and closes, and End stops the application.
            MessageBox.Show("Boot Error: " & ex.Message & vbNewLine & stage)
            Let_This_Close = True
            Me.Close()
            End

        End Try
    End Sub

    Private Sub Setup__Country()
        'Customise screen for AUS
        If My.Settings.Country_Code = "AU" Then
            pbCash.Image = My.Resources.cash
            txtBusiness.Width = 145
            buttBusinessLookup.Location = New System.Drawing.Point(225, 87)
            lblArea.Text = "Suburb"
        End If
    End Sub


#End Region


End Class
