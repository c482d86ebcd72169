Namespace PRIRELOR.Calls
''' <summary>
''' Stored (no longer active) calls: the date limits of the live call tables against the vault, and
''' opening one stored call by its UID (call searches' "Fetch Call by ID", keyword search).
''' </summary>
Public Class Storage

    ''' <summary>The first date the live (active) call tables hold: table 1 of DB_Shift.</summary>
    Public Shared Function getActive__First_Date() As Date
        Return DB_Shift.get_A_Oldest()
    End Function

    ''' <summary>The last instant held in the vault, just before the live tables begin.</summary>
    Public Shared Function getVaulted__Last_Date() As Date
        Return DB_Shift.get_A_Oldest().AddMilliseconds(-1)
    End Function

    ''' <summary>
    ''' Pulls the call from the server (header 155, as the complaint and accounting screens do) and
    ''' shows it in an archived call screen.
    ''' </summary>
    Public Shared Sub Open_Call(ByVal Call_UID As Guid, Optional ByVal Target_Table As Integer = 1)
        Dim s As String = WCF_Engine.SendData__Direct(155, WCF_Engine.Sections.Active_Jobs, 0, {Target_Table.ToString}, {My_Settings.MeMe.MA_ID}, {Call_UID})
        If String.IsNullOrEmpty(s) Then
            MessageBox.Show("Call not found")
            Exit Sub
        End If

        Dim c As New Call__Detail() : c.DeCompile__Full(s)
        Dim n As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Archived, Nothing)
        n.Visible = True
    End Sub

End Class
End Namespace
