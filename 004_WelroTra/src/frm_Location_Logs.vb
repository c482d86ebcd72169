''' <summary>
''' Shows the log entries for one location in its own window: the constructor only stores the
''' location, and the Load handler titles the form after the location's full name, builds a
''' location-mode logs control, filters it to that location and docks it to fill the form.
''' </summary>
Public Class frm_Location_Logs
    Private UcLogs As uc_Logs
    Private Selected_Location As IDSS.Location.Location__Detail
    Public Sub New(ByVal Target_Location As IDSS.Location.Location__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_Location = Target_Location

    End Sub
    Private Sub frm_Location_Logs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Text = Me.Selected_Location.Loc_Name__Full & " Logs"
        Me.UcLogs = New uc_Logs(uc_Logs.LModes.Location)
        Me.UcLogs.Filter_To_Location(Me.Selected_Location)
        Me.Controls.Add(Me.UcLogs)
        Me.UcLogs.Dock = DockStyle.Fill

    End Sub
End Class
