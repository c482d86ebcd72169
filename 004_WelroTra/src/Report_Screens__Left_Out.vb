''' <summary>
''' Report screens that the reports hub (and the evaluation report) open but that no file of this
''' version holds: only their names are left (README, "Left out"). Each opens as a window that says
''' so, titled with the report's name.
''' </summary>
Public Class frm_Report__Left_Out
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal sTitle As String)
        Text = sTitle
        Icon = My.Resources.icon_report
        ClientSize = New Size(420, 120)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                     .Text = "The " & sTitle & " report is not part of this version of the program."})
    End Sub
End Class

Public Class frm__GPS_Transmitter
    Inherits frm_Report__Left_Out
    Public Sub New()
        MyBase.New("Digital GPS Transmitter")
    End Sub
End Class

Public Class frm_Report__Center_Stats
    Inherits frm_Report__Left_Out
    Public Sub New()
        MyBase.New("Center Stats")
    End Sub
End Class

Public Class frm_Report__Tech_E2E
    Inherits frm_Report__Left_Out
    Public Sub New()
        MyBase.New("Tech E2E")
    End Sub
End Class

Public Class frm_Report__Call_Type_Breakdown
    Inherits frm_Report__Left_Out
    Public Sub New()
        MyBase.New("Call Type Breakdown")
    End Sub
End Class

Public Class frm_Report__Evaluation_Control
    Inherits frm_Report__Left_Out
    Public Sub New()
        MyBase.New("Evaluation")
    End Sub
End Class
