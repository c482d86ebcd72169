' Windows form for choosing a master account's pay-period schedule (weekly, every two weeks, twice
' a month or not set) and a start date. Load fills the radio buttons and date picker from the
' account passed to the constructor, then builds a three-column preview grid. Every radio or date
' change calls refresh_Examples, which steps push_PP forward a hundred times to list the upcoming
' periods. Confirm writes the choice back onto that same account object, saves it through
' MA_Mgr.update_MA, raises MA_Updated and closes.
Imports System.ComponentModel
Imports libCommon_Functions.ext_Functions
Imports libCommon_Functions.Common_Functions
Imports WelroTra.PRIRELOR.Accounting
Imports libGoogle_Sheets.Sheets
Imports Newtonsoft.Json
Imports libTransaction_ID.New_Transaction_IDs
Public Class frm_Pay_Period__Setup
    Public Event MA_Updated()
    ''' <summary>
    ''' The account handed to the constructor; Load reads its pay-period fields and Confirm writes
    ''' them back onto this same object before saving.
    ''' </summary>
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Public Sub New(SelectedMA As IDSS.Master_Account.Master_Account__Detail)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_MA = SelectedMA
    End Sub
    Private Sub frm_Pay_Period__Setup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Setting the picker here fires dtp.ValueChanged, but refresh_Examples does nothing until
        ' isSetup becomes True further down.
        dtp.Value = Selected_MA.Accounting__PP__StartDate
        Select Case Selected_MA.Accounting__PP__Type
            Case Pay_Period_Types.Not_Set
                rbNotSet.Checked = True
                ' With no schedule saved, the start date shown is January 1 of two years before
                ' the current year.
                dtp.Value = New Date(Now.Year - 2, 1, 1)

            Case Pay_Period_Types.Every_2_Weeks
                rbEvery2Weeks.Checked = True

            Case Pay_Period_Types.Twice_A_Month
                rbBiMonthly.Checked = True

            Case Pay_Period_Types.Weekly
                rbWeekly.Checked = True

        End Select
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.RootTable.Columns.Add("Pay Period")
        gx.RootTable.Columns.Add("Date Range")
        gx.RootTable.Columns.Add("Date Range2").Caption = ""
        ' The grid columns now exist, so previews can fill them from here on.
        isSetup = True
        refresh_Examples()
    End Sub
    ''' <summary>
    ''' Raises Opacity by 0.05 per tick until it reaches 1, then stops and disposes the timer that
    ''' raised the tick.
    ''' </summary>
    Private Sub tmr_Tick(sender As System.Windows.Forms.Timer, e As System.EventArgs)
        If Me.Opacity < 1 Then
            Me.Opacity += 0.05
        Else
            sender.Stop()
            sender.Dispose()
        End If
    End Sub

    Private Sub dtpTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtp.ValueChanged
        refresh_Examples()
    End Sub
    ''' <summary>
    ''' Stays False until Load has added the grid columns, so change events raised during loading
    ''' skip refresh_Examples.
    ''' </summary>
    Dim isSetup As Boolean = False
    Private Sub refresh_Examples()
        If isSetup Then
            gx.ClearItems()
            If rbNotSet.Checked = True Then

            Else
                Dim TempDate As Date = dtp.Value
                Dim Month_Set As Integer = 0
                Dim y As Integer = TempDate.Year
                Dim PPType As Pay_Period_Types
                If rbBiMonthly.Checked Then
                    PPType = Pay_Period_Types.Twice_A_Month
                ElseIf rbEvery2Weeks.Checked Then
                    PPType = Pay_Period_Types.Every_2_Weeks
                ElseIf rbWeekly.Checked Then
                    PPType = Pay_Period_Types.Weekly
                End If
                Dim p1 As String = ""
                Dim p2 As String = ""
                ' A fixed count of 100 preview rows, each one period after the last, starting from
                ' the picker date.
                For i As Integer = 1 To 100
                    Month_Set += 1
                    push_PP(TempDate, PPType, p1, p2)
                    Dim rgx = gx.AddItem
                    rgx.BeginEdit()
                    rgx.Cells("Pay Period").Value = Month_Set
                    rgx.Cells("Date Range").Value = p1
                    rgx.Cells("Date Range2").Value = p2
                    rgx.EndEdit()

                    ' push_PP has already advanced TempDate, so the count restarts with the first
                    ' period that starts in a new year. With weekly periods starting Dec 28, that
                    ' row keeps its old-year number (Jan 4 is the next start) and the Jan 4 row
                    ' becomes 1.
                    If y <> TempDate.Year Then
                        Month_Set = 0
                        y = TempDate.Year
                    End If
                Next
                gx.AutoSizeColumns()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills p1 and p2 with the long-date start and end of the period holding d, and moves d to the
    ''' next period's start. For an unhandled type it returns early, leaving d, p1 and p2 unchanged.
    ''' </summary>
    Private Sub push_PP(ByRef d As Date, i As IDSS.Accounting.Pay_Period_Types, ByRef p1 As String, ByRef p2 As String)
        Dim p As Date
        Dim e As Date
        Dim q As Pay_Period_Types = i
        Select Case q
            Case Pay_Period_Types.Weekly
                p = d
                ' Example: d = Jan 1 gives Jan 1 to Jan 7, and d becomes Jan 8.
                e = d.AddDays(6)
                d = d.AddDays(7)
            Case Pay_Period_Types.Every_2_Weeks
                p = d
                e = d.AddDays(13)
                d = d.AddDays(14)
            Case Pay_Period_Types.Twice_A_Month
                ' Twice a month snaps to calendar halves. d = Mar 10 gives Mar 1 to 15 with next d
                ' Mar 16. d = Mar 20 gives Mar 16 to 31 with next d Apr 1.
                If d.Day < 16 Then
                    p = New Date(d.Year, d.Month, 1)
                    e = New Date(d.Year, d.Month, 15)
                    d = New Date(d.Year, d.Month, 16)

                Else
                    p = New Date(d.Year, d.Month, 16)
                    ' DaysInMonth makes the second half end on the real last day, e.g. Feb 29 in
                    ' 2024.
                    e = New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
                    d = d.AddMonths(1)
                    ' Resetting the day to 1 after AddMonths means the next period always begins
                    ' on the 1st, whatever day d held.
                    d = New Date(d.Year, d.Month, 1)
                End If
            Case Else
                Return
        End Select
        p1 = p.ToLongDateString
        p2 = e.ToLongDateString
    End Sub
    Private Sub rbNotSet_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbNotSet.CheckedChanged
        refresh_Examples()
    End Sub
    Private Sub rbBiMonthly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbBiMonthly.CheckedChanged
        refresh_Examples()
    End Sub

    Private Sub rbWeekly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbWeekly.CheckedChanged
        refresh_Examples()
    End Sub

    Private Sub rbEvery2Weeks_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbEvery2Weeks.CheckedChanged
        refresh_Examples()
    End Sub

    Private Sub buttConfirm_Click(sender As System.Object, e As System.EventArgs) Handles buttConfirm.Click
        ' The picker date is saved even when Not Set is chosen.
        Selected_MA.Accounting__PP__StartDate = dtp.Value
        If rbBiMonthly.Checked Then
            Selected_MA.Accounting__PP__Type = Pay_Period_Types.Twice_A_Month
        ElseIf rbEvery2Weeks.Checked Then
            Selected_MA.Accounting__PP__Type = Pay_Period_Types.Every_2_Weeks
        ElseIf rbWeekly.Checked Then
            Selected_MA.Accounting__PP__Type = Pay_Period_Types.Weekly
        Else
            Selected_MA.Accounting__PP__Type = Pay_Period_Types.Not_Set
        End If
        IDSS.Master_Account.MA_Mgr.update_MA(Selected_MA, "107") 'Pay Period Setup
        ' Raised only after update_MA returns, so listeners read the saved values.
        RaiseEvent MA_Updated()
        Me.Close()
    End Sub

    Private Sub buttCancel_Click(sender As System.Object, e As System.EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub buttVGuide_Click(sender As System.Object, e As System.EventArgs) Handles buttVGuide.Click
        Process.Start("https://youtu.be/mb_uMmTtP04")
    End Sub
End Class
