' Holds the call screen's callback-number handling and its shared enums and structures. Leaving
' the callback box reformats the typed number by country. It then cleans the number and asks
' Calls.Mgr whether it belongs to another current call or to an old one, and shows the matching
' button with the lookup key in its Tag. For ten-digit numbers, a center setting can add an
' awaited account lookup before Check_Account_Selection. Every path ends in Refresh__Screen, which
' the business and cross-street leave handler also calls.
Imports System.Web.Script.Serialization
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounts
Imports WelroTra.PRIRELOR.Services
Imports WelroTra.General
Imports WelroTra.Drivers
Imports System.Drawing.Drawing2D


Partial Public Class frm_CallScreen_New
    Inherits Form

    Private Async Sub txtCallBack_Leave(sender As Object, e As EventArgs) Handles txtCallBack.Leave

        ' With AU as the country code, eight digits become 2-2-4, e.g. 12345678 gives 12-34-5678.
        ' Nine characters containing a dash are stripped and regrouped the same way, e.g.
        ' 12-345678 gives 12-34-5678. Any other length is left untouched.
        If Country_Code = "AU" Then
            If Me.txtCallBack.Text.Length = 8 Then
                Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 2) & "-" & Me.txtCallBack.Text.Substring(2, 2) & "-" & Me.txtCallBack.Text.Substring(4)
            ElseIf Me.txtCallBack.Text.Length = 9 Then
                If Me.txtCallBack.Text.IndexOf("-") > -1 Then
                    Me.txtCallBack.Text = Me.txtCallBack.Text.Replace("-", "")
                    Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 2) & "-" & Me.txtCallBack.Text.Substring(2, 2) & "-" & Me.txtCallBack.Text.Substring(4)
                End If
            End If
        Else
            ' For other countries, ten digits become 3-3-4, e.g. 1234567890 gives 123-456-7890.
            ' Eleven characters containing a dash, such as 123-4567890, are stripped and regrouped
            ' to 123-456-7890.
            If Me.txtCallBack.Text.Length = 10 Then
                Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 3) & "-" & Me.txtCallBack.Text.Substring(3, 3) & "-" & Me.txtCallBack.Text.Substring(6)
            ElseIf Me.txtCallBack.Text.Length = 11 Then
                If Me.txtCallBack.Text.IndexOf("-") > -1 Then
                    Me.txtCallBack.Text = Me.txtCallBack.Text.Replace("-", "")
                    Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 3) & "-" & Me.txtCallBack.Text.Substring(3, 3) & "-" & Me.txtCallBack.Text.Substring(6)
                End If
            End If
        End If

        ' Both buttons are hidden first, so a button from an earlier number never stays visible
        ' after the number changes.
        Me.buttFoundOnAnother.Visible = False
        Me.buttFoundOnOldCall.Visible = False

        Dim ss As String = PRIRELOR.Misc.PhoneNumber_Clean(Me.txtCallBack.Text.Trim)
        ' Only cleaned numbers of seven or ten characters are looked up; any other length skips
        ' straight to the refresh.
        If ss.Length = 7 Or ss.Length = 10 Then
            Dim cc As Guid = Calls.Mgr.check_Number(ss)
            If IsNothing(cc) Or cc = Guid.Empty Then
                ' The old-call check runs only when no current call owns the number. Its Tag gets
                ' a spaced form, e.g. 5551234 gives "555 1234" and 5551234567 gives "555 123
                ' 4567".
                If Calls.Mgr.Check_Phone_Number_Is_Old(ss) = True Then
                    Me.buttFoundOnOldCall.Visible = True
                    If ss.Length = 7 Then
                        Me.buttFoundOnOldCall.Tag = ss.Substring(0, 3) & " " & ss.Substring(3, 4)
                    Else
                        Me.buttFoundOnOldCall.Tag = ss.Substring(0, 3) & " " & ss.Substring(3, 3) & " " & ss.Substring(6, 4)
                    End If
                End If
            Else
                ' A match on another call stores that call's Guid in the Tag rather than the
                ' number.
                Me.buttFoundOnAnother.Visible = True
                Me.buttFoundOnAnother.Tag = cc

            End If

            ' The account lookup needs a ten-digit number, a configured center and the Check_Five9
            ' setting on that center.
            If ss.Length = 10 Then
                If Not IsNothing(My_Settings.My_Center) Then
                    If My_Settings.My_Center.Check_Setting(Dispatch_Center_Settings.Check_Five9) Then
                        Me.Account_Selection_Title = Await Call_Center.Lookup.get_Account(ss)

                        ' A non-empty title only ever sets Account_Selection_Required to True;
                        ' this handler never clears it. Check_Account_Selection runs either way.
                        If Not String.IsNullOrEmpty(Me.Account_Selection_Title) Then
                            Me.Account_Selection_Required = True
                        End If

                        Me.Check_Account_Selection()
                    End If
                End If

            End If
        End If
        ' Runs on every leave, whether or not any lookup happened.
        Me.Refresh__Screen()

    End Sub

    ''' <summary>The location overrides' keyword check reads the business and cross streets: re-run it on leaving them.</summary>
    Private Sub txtBusiness_Leave(sender As Object, e As EventArgs) Handles txtBusiness.Leave, txtCross1.Leave, txtCross2.Leave
        Me.Refresh__Screen()
    End Sub

    Private Async Sub Button1_Click(sender As Object, e As EventArgs)
        ' Sends the callback text only trimmed, not passed through PhoneNumber_Clean as the leave
        ' handler does, and shows whatever title comes back.
        Dim S1 = Await Call_Center.Lookup.get_Account(Me.txtCallBack.Text.Trim)
        MsgBox(S1)
    End Sub

    ''' <summary>
    ''' Backed by a Byte, so every value must fit in 0 to 255.
    ''' </summary>
    Public Enum CallTypes As Byte
        New_Call = 1
        CallView_Active = 2
        CallView_Storage = 3
        New_Digital = 4
        Transfer__New_Call = 5
        Digital_From_Club = 6
        ' How the other screens open this one. The constructors turn each into one of the six
        ' screen types above (get_Screen_Type), which is all that Load and the rest read.
        Phone = 7
        Sub_Call = 8
        Call_ = 9
        Digital = 10
        Digital_Dispatch_Pulsar = 11
        Existing_Call__Active_Form = 12
        Management = 13
        BreakInOpen = 14
        Open_Existing = 15
        LanmenixMessage = 16
        Pending = 17
        RSO = 18
        Shopper_Callback = 19
        Archived = 20
        Call_Search = 21
        Accounting = 22
        Direct = 23
        Read_Only = 24
    End Enum
    ''' <summary>
    ''' Which copy of the SOAP services answers (mod_Local.IP_Active_Now): 0 the primary (_p), 1 the
    ''' backup (_b), 2 the third (_t).
    ''' </summary>
    Private Enum eIP_Active_Now As Integer
        Primary = 0
        Backup = 1
        Tertiary = 2
    End Enum
    ''' <summary>
    ''' The close-as-quote kinds of Other__Close_Quoted that have a name; 1 to 5, 9 and 11 are passed
    ''' as numbers.
    ''' </summary>
    Private Enum OutBoundCalls As Byte
        QuoteETA = 6
        Quote_Disconnected = 7
        Other_Quote = 8
    End Enum
    Public Enum Services As Byte
        ''' <summary>
        ''' Members are listed out of numeric order, but every value from 1 to 15 appears exactly
        ''' once. Look members up by name, never by position.
        ''' </summary>
        CDU = 1
        Trunk = 11
        Gas = 2
        Jump = 3
        TireChange = 4
        Air = 5
        Pick = 6
        Ult_Lock = 14
        Battery = 7
        Message = 13
        LS_Auto = 9
        LS_Bus = 10
        LS_Res = 8
        Tow = 12
        VI = 15
    End Enum
    ''' <summary>
    ''' Gathers what a fax delivers in one record: the image, its arrival time, vehicle details,
    ''' account and caller details, and address text with coordinates. Here the coordinates are
    ''' Doubles.
    ''' </summary>
    Public Structure strucFaxInfo
        Public Fax_Img As Image
        Public Arrived As Date
        Public Veh_Color, Veh_Plate, Veh_Make, Veh_Model, Veh_Year, Veh_Vin As String
        Public Account_PO, Account_Mem, CallBack, Cus_Name As String
        Public Address, Address_Cross, Extra_Info As String
        Public Lat As Double
        Public Lon As Double
        Public Confirmed_PO As String
        Public Auto_ID As Long
    End Structure
    ''' <summary>
    ''' Context handed to the call screen: who is calling and on which line, call detail in both the
    ''' old and new detail types, the CallType, and coordinates. Here the coordinates are Decimals.
    ''' </summary>
    Public Structure strucScreen_Detail
        Public Calling_From As String
        Public Calling_Number As String
        Public CallInfo As Call_old__Detail
        Public CallInfo_New As Calls.Call__Detail
        Public CallType As CallTypes
        Public SubArea_Filter As String
        Public Current_Task As String
        Public Call_Lon As Decimal
        Public Call_Lat As Decimal
        Public New_Call_Info As Call_old__Detail
        Public Calling_Line As Phone_Lines
    End Structure
    ''' <summary>
    ''' Per-zone restrictions. The flags exclude accounts, core service, locksmith or pick, and the
    ''' minutes and price fields add to quotes. The Start and End dates hold the windows for the
    ''' core and locksmith exclusions.
    ''' </summary>
    Friend Structure strucZones
        Dim Name As String
        Dim NoAccounts As Boolean
        Dim NoCore As Boolean
        Dim NoLocksmith As Boolean
        Dim Message As String
        Dim Add_Mins As Integer
        Dim Add_Price As Double
        Dim NoCore_Start As Date
        Dim NoCore_End As Date
        Dim NoLS_Start As Date
        Dim NoLS_End As Date
        Dim NoPick As Boolean
    End Structure


End Class
