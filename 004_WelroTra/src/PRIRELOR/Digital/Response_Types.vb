Namespace PRIRELOR.Digital
    ''' <summary>
    ''' Answer of a motor club to a request sent for a digital job. The numbers are the response
    ''' codes that NewCall_Interface.Process__Finished reads: 1 the club could not be reached (its
    ''' account is not set up), 2 done, 3 the club declined, 4 already done.
    ''' </summary>
    Public Enum Response_Types As Integer
        Missing_Info = 1
        Accepted = 2
        Rejected = 3
        Already_Done = 4
    End Enum
End Namespace
