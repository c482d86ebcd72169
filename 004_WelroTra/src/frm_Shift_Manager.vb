Imports WelroTra.PRIRELOR.Scheduling
Public Class frm_Shift_Manager
    Private Selected_Schedule As Schedule__Detail

    Public Sub New(SelectedSchedule As Schedule__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Schedule = SelectedSchedule
    End Sub

    ''' <summary>
    ''' This runs after InitializeComponent, so Uc_Shift_Setup1 already exists when the schedule is
    ''' passed in.
    ''' </summary>
    Private Sub frm_Shift_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Uc_Shift_Setup1.Select_Schedule(Selected_Schedule)
        Uc_Shift_Setup1.Screen_Viewed()
    End Sub
End Class
