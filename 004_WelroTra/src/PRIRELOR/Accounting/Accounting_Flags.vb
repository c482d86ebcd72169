Namespace PRIRELOR.Accounting
''' <summary>
''' ACall__Detail.Process_Flag: where a job stands in payroll (the same numbers as
''' Process_Flag__to_String). A job the accountant completes waits as Pending (1) until Confirm All
''' Pending makes it Confirmed (2).
''' </summary>
Public Enum Process_Flags As Byte
    UnConfirmed = 0
    Completed = 1
    Confirmed = 2
    UnReported = 3
End Enum
''' <summary>The same process flags, as the job editor names them.</summary>
Public Enum Call_Process_Flags As Byte
    Not_Yet_Viewed = 0
    Pending_Paid = 1
    Confirmed = 2
    UnReported = 3
End Enum
''' <summary>ACall__Detail.Status of a closed job (the call status numbers).</summary>
Public Enum ACall__Status As Integer
    Complete = 4
    Cancel = 5
    GOA = 6
    VOID = 7
End Enum
''' <summary>
''' Account types the accounting screens test. A company credit card is type 1, the type that
''' mod_Accounts calls Not_Account and that Account__Detail.is_In_Loc matches to no location.
''' </summary>
Public Enum Account_Types As Byte
    Company_Credit_Card = 1
End Enum
''' <summary>
''' The section a job edit (5104) names, sent back with the reply; 1 to 18 are the codes
''' frm_Digital_Accounting.Change_This_Call__Update lists. A process-flag change is shown by the
''' list refresh that follows every reply.
''' </summary>
Public Enum Call_Items As Long
    Process_Flag = 19
End Enum
End Namespace
