' Carries report date ranges, keeps one settings string per report in the application settings,
' and fills and reads pay-period drop-downs. Settings_Mgr.Setup loads the shared
' Report_Settings__Detail from My.Settings.Report_Settings. get_Settings then reads one slot of
' it, and save_Settings writes one slot, recompiles every slot into a single string and saves it.
' Pay_Peroid__Set fills a combo box with month and half-month entries and sets its Tag to 1, which
' Pay_Peroid__Set_Default checks before picking the current month. Pay_Peroid__Run turns the
' chosen text into From and To picker values, and get_MA_Locs builds a delimited list of an
' account's location ids.
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Dock
Imports WelroTra.PRIRELOR.Reports.Report_Settings__Detail

Namespace PRIRELOR.Reports
''' <summary>
''' Date range handed to a report run; SFA_Analysis.Run_Report keeps it in a field for its worker
''' thread.
''' </summary>
Public Class Report_Options

    Public Start_Date As Date
    Public End_Date As Date

End Class

Public Class Settings_Mgr

    ''' <summary>
    ''' Starts with every slot empty, so get_Settings returns an empty string until Setup has loaded
    ''' the stored block.
    ''' </summary>
    Friend Shared Settings As New Report_Settings__Detail

    Public Shared Sub Setup()
        Settings = New Report_Settings__Detail
        Settings.DeCompile(My.Settings.Report_Settings.ToString)
    End Sub

    ''' <summary>
    ''' The enum value is used directly as the array index, so Form_NASTF reads slot 0 and
    ''' Dispatch_Totals reads slot 1.
    ''' </summary>
    Public Shared Function get_Settings(which As Forms_Reports) As String
        'Return the report settings string for a specific form or report
        Return Settings.Report_Data(which)
    End Function

    Public Shared Sub save_Settings(which As Forms_Reports, data As String)
        Settings.Report_Data(which) = data
        ' Every save rewrites the whole stored block from all slots. Setup must have run first, or
        ' the other stored slots are overwritten with the constructor's empty strings.
        My.Settings.Report_Settings = Settings.Compile()
        My.Settings.Save()
    End Sub


#Region "Default Payperiod drop down"

    ''' <summary>
    ''' Acts only on a box marked with Tag 1 by Pay_Peroid__Set. It sets Text to the current month's
    ''' English name, e.g. "March", which matches the whole-month entry rather than either half.
    ''' </summary>
    Friend Shared Sub Pay_Peroid__Set_Default(ByRef cmbPP As ComboBox)
        If cmbPP.Tag = 1 Then
            cmbPP.Text = System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Now.Month)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch: a "Pay Period" heading, then a whole-month, a first-half and
    ''' a second-half entry for each month, 37 items before any separator. DropDownList limits users
    ''' to these texts, which Pay_Peroid__Run parses.
    ''' </summary>
    Public Shared Sub Pay_Peroid__Set(ByRef cmb As ComboBox)
        cmb.Items.Clear()
        cmb.DropDownStyle = ComboBoxStyle.DropDownList
        cmb.Tag = 1
        cmb.Items.Add("Pay Period")
        cmb.Items.Add("January")
        cmb.Items.Add("January - 1st Half")
        cmb.Items.Add("January - 2nd Half")
        ' A line of 60 dashes goes just before the current month's block, e.g. in March between
        ' "February - 2nd Half" and "March". There is no check for month 1, so in January no line
        ' is added. The line holds no month name, so choosing it leaves the pickers unchanged.
        If Now.Month = 2 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("February")
        cmb.Items.Add("February - 1st Half")
        cmb.Items.Add("February - 2nd Half")
        If Now.Month = 3 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("March")
        cmb.Items.Add("March - 1st Half")
        cmb.Items.Add("March - 2nd Half")
        If Now.Month = 4 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("April")
        cmb.Items.Add("April - 1st Half")
        cmb.Items.Add("April - 2nd Half")
        If Now.Month = 5 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("May")
        cmb.Items.Add("May - 1st Half")
        cmb.Items.Add("May - 2nd Half")
        If Now.Month = 6 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("June")
        cmb.Items.Add("June - 1st Half")
        cmb.Items.Add("June - 2nd Half")
        If Now.Month = 7 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("July")
        cmb.Items.Add("July - 1st Half")
        cmb.Items.Add("July - 2nd Half")
        If Now.Month = 8 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("August")
        cmb.Items.Add("August - 1st Half")
        cmb.Items.Add("August - 2nd Half")
        If Now.Month = 9 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("September")
        cmb.Items.Add("September - 1st Half")
        cmb.Items.Add("September - 2nd Half")
        If Now.Month = 10 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("October")
        cmb.Items.Add("October - 1st Half")
        cmb.Items.Add("October - 2nd Half")
        If Now.Month = 11 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("November")
        cmb.Items.Add("November - 1st Half")
        cmb.Items.Add("November - 2nd Half")
        If Now.Month = 12 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("December")
        cmb.Items.Add("December - 1st Half")
        cmb.Items.Add("December - 2nd Half")
    End Sub

    ''' <summary>
    ''' Same list and tagging as the ComboBox overload, for a toolbar combo box; both lists must
    ''' keep the same texts for Pay_Peroid__Run to parse them alike.
    ''' </summary>
    Public Shared Sub Pay_Peroid__Set(ByRef cmb As ToolStripComboBox)
        cmb.Items.Clear()
        cmb.DropDownStyle = ComboBoxStyle.DropDownList
        cmb.Tag = 1
        cmb.Items.Add("Pay Period")
        cmb.Items.Add("January")
        cmb.Items.Add("January - 1st Half")
        cmb.Items.Add("January - 2nd Half")
        If Now.Month = 2 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("February")
        cmb.Items.Add("February - 1st Half")
        cmb.Items.Add("February - 2nd Half")
        If Now.Month = 3 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("March")
        cmb.Items.Add("March - 1st Half")
        cmb.Items.Add("March - 2nd Half")
        If Now.Month = 4 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("April")
        cmb.Items.Add("April - 1st Half")
        cmb.Items.Add("April - 2nd Half")
        If Now.Month = 5 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("May")
        cmb.Items.Add("May - 1st Half")
        cmb.Items.Add("May - 2nd Half")
        If Now.Month = 6 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("June")
        cmb.Items.Add("June - 1st Half")
        cmb.Items.Add("June - 2nd Half")
        If Now.Month = 7 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("July")
        cmb.Items.Add("July - 1st Half")
        cmb.Items.Add("July - 2nd Half")
        If Now.Month = 8 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("August")
        cmb.Items.Add("August - 1st Half")
        cmb.Items.Add("August - 2nd Half")
        If Now.Month = 9 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("September")
        cmb.Items.Add("September - 1st Half")
        cmb.Items.Add("September - 2nd Half")
        If Now.Month = 10 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("October")
        cmb.Items.Add("October - 1st Half")
        cmb.Items.Add("October - 2nd Half")
        If Now.Month = 11 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("November")
        cmb.Items.Add("November - 1st Half")
        cmb.Items.Add("November - 2nd Half")
        If Now.Month = 12 Then cmb.Items.Add(New String("-", 60))
        cmb.Items.Add("December")
        cmb.Items.Add("December - 1st Half")
        cmb.Items.Add("December - 2nd Half")
    End Sub


    ''' <summary>
    ''' The first month name found in the text gives the month. "1st" gives days 1 to 15, "2nd"
    ''' gives day 16 to the last day, and anything else gives the whole month. Empty text, the
    ''' heading and the dash line change nothing.
    ''' </summary>
    Friend Shared Sub Pay_Peroid__Run(ByRef cmbPP As ComboBox, ByRef dtp_To As DateTimePicker, ByRef dtp_From As DateTimePicker)
        If cmbPP.Tag = 1 Then
        End If
        If Not cmbPP.Text = "" Then
            Dim ndx As Byte
            ' After a loop with no match ndx is 13, which the check below skips. The items are
            ' English, so the month names are taken from the invariant culture.
            For ndx = 1 To 12
                If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(ndx)) > -1 Then Exit For
            Next
            If ndx <= 12 Then
                'Find what year we are using... 
                Dim sndx As Date = Now
                ' A month later than the current one is taken from last year. For example, in
                ' March "November - 2nd Half" gives 16 November 00:00 to 30 November 23:59:59.998
                ' of the previous year, while "March" stays in the current year.
                If ndx > Now.Month Then
                    sndx = sndx.AddYears(-1)
                End If
                If cmbPP.Text.IndexOf("1st") > -1 Then
                    dtp_From.Value = New Date(sndx.Year, ndx, 1, 0, 0, 0, 0)
                    dtp_To.Value = New Date(sndx.Year, ndx, 15, 23, 59, 59, 998)
                ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                    dtp_From.Value = New Date(sndx.Year, ndx, 16, 0, 0, 0, 0)
                    ' Date.DaysInMonth gives 28 or 29 for February depending on the chosen year,
                    ' and the end time stops just before midnight so the last day is covered.
                    dtp_To.Value = New Date(sndx.Year, ndx, Date.DaysInMonth(sndx.Year, ndx), 23, 59, 59, 998)
                Else
                    dtp_From.Value = New Date(sndx.Year, ndx, 1, 0, 0, 0, 0)
                    dtp_To.Value = New Date(sndx.Year, ndx, Date.DaysInMonth(sndx.Year, ndx), 23, 59, 59, 998)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same parsing as the ComboBox overload, for a toolbar combo box, except that the first-half
    ''' end time has 999 milliseconds instead of 998.
    ''' </summary>
    Friend Shared Sub Pay_Peroid__Run(ByRef cmbPP As ToolStripComboBox, ByRef dtp_To As DateTimePicker, ByRef dtp_From As DateTimePicker)
        If cmbPP.Tag = 1 Then
        End If
        If Not cmbPP.Text = "" Then
            Dim ndx As Byte
            For ndx = 1 To 12
                If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(ndx)) > -1 Then Exit For
            Next
            If ndx <= 12 Then
                'Find what year we are using... 
                Dim sndx As Date = Now
                If ndx > Now.Month Then
                    sndx = sndx.AddYears(-1)
                End If
                If cmbPP.Text.IndexOf("1st") > -1 Then
                    dtp_From.Value = New Date(sndx.Year, ndx, 1, 0, 0, 0, 0)
                    dtp_To.Value = New Date(sndx.Year, ndx, 15, 23, 59, 59, 999)
                ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                    dtp_From.Value = New Date(sndx.Year, ndx, 16, 0, 0, 0, 0)
                    dtp_To.Value = New Date(sndx.Year, ndx, Date.DaysInMonth(sndx.Year, ndx), 23, 59, 59, 998)
                Else
                    dtp_From.Value = New Date(sndx.Year, ndx, 1, 0, 0, 0, 0)
                    dtp_To.Value = New Date(sndx.Year, ndx, Date.DaysInMonth(sndx.Year, ndx), 23, 59, 59, 998)
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the account's location ids, each followed by "&lt;", e.g. ids 5 and 9 give
    ''' "5&lt;9&lt;". An unknown account or an empty location list gives an empty string.
    ''' </summary>
    Friend Shared Function get_MA_Locs(maid As Long) As String
        Dim na As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(maid)
        If IsNothing(na) Then Return ""
        Dim nout As String = ""
        For Each lid In na.Loc_List
            nout &= lid.ToString & "<"
        Next
        Return nout
    End Function

End Class

''' <summary>
''' Holds one settings string per report and converts all of them to and from the single stored
''' string.
''' </summary>
Public Class Report_Settings__Detail

    ''' <summary>
    ''' Values double as indexes into Report_Data.
    ''' </summary>
    Public Enum Forms_Reports
        Form_NASTF = 0
        Dispatch_Totals = 1
    End Enum

    Private Const Max_Settings As Integer = 2
    Public Report_Data(Max_Settings) As String

    Private Const key_mid As String = "|qep"
    Private Const key_end As String = "mb}nx"

    ''' <summary>
    ''' Every slot starts as an empty string rather than Nothing, so Compile has text to join for
    ''' each one.
    ''' </summary>
    Public Sub New()
        For ndx = 0 To Max_Settings
            Me.Report_Data(ndx) = ""
        Next
    End Sub


    ''' <summary>
    ''' Takes the block ByRef and passes it to Cut with the end marker first. It then cuts one piece
    ''' per slot from that result with the middle marker, in slot order, the order Compile wrote
    ''' them.
    ''' </summary>
    Sub DeCompile(ByRef sBlock As String)
        Dim sBlock_2 As String = Cut(sBlock, key_end)
        For ndx = 0 To Max_Settings
            Report_Data(ndx) = Cut(sBlock_2, key_mid)
        Next
    End Sub

    ''' <summary>
    ''' Joins the slots in index order, each followed by key_mid, then adds key_end. For example,
    ''' slots "a", "" and "b" give "a", key_mid, key_mid, "b", key_mid, key_end. Empty slots still
    ''' hold their place, so positions stay fixed.
    ''' </summary>
    Function Compile() As String
        Dim sBlock As String : sBlock = ""
        For ndx = 0 To Max_Settings
            sBlock &= Report_Data(ndx) & key_mid
        Next
        sBlock &= key_end
        Return sBlock
    End Function

End Class
End Namespace
