' On load, fills the location list with an "*ALL*" entry plus each location the user may access
' for marketing reports, and presets the date range to cover the whole previous calendar month.
Imports WelroTra.Per

Public Class frm_Report__Custom

    Private Sub frm_Report__Custom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Resources.icon_report

        Me.lvLocations.Items.Add("*ALL*")
        ' Starts at index 1, so element 0 of Locs.Location is never listed.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Reports_Marketing, i) = True Then
                Me.lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next i

        ' AddMonths(-1) also rolls the year back, so a form opened in January gets the whole prior
        ' December, from midnight on the 1st.
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        ' DaysInMonth and 23:59:59 make the range end at the last second of that month, leap days
        ' included.
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click

    End Sub


End Class
