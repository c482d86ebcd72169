Namespace PRIRELOR.Extern
    ''' <summary>
    ''' Outside parties a job is live with, kept in Call__Detail.Live_IDs as "*id*".
    ''' </summary>
    Public Enum Party_ID As Integer
        Lanmenix = 1
        Swoop_Reassigned = 2
    End Enum
End Namespace
