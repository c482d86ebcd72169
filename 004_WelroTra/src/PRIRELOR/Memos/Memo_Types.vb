Namespace PRIRELOR.Memos
    ''' <summary>How a memo must be acknowledged (Memo__Detail.Ack_Type).</summary>
    Public Enum Ack_Types As Integer
        No_Act = 0
        Simple = 1
        Signature = 2
    End Enum

    ''' <summary>Who a memo is for (Memo__Detail.Target_Type; Target_IDs lists them).</summary>
    Public Enum Target_Types As Integer
        Everyone = 0
        Target_Locations = 1
        Target_User = 2
    End Enum

    ''' <summary>Kind of memo (Memo__Detail.Memo_Type).</summary>
    Public Enum Memo_Types As Integer
        Memo = 0
        Alert = 1
        Attachments = 2
        Documents = 3
    End Enum

    ''' <summary>How long a memo is shown (Memo__Detail.Length_Type).</summary>
    Public Enum Length_Types As Integer
        Forever = 0
        Only_To_Ack = 1
        After_Date_Expires = 2
    End Enum

    ''' <summary>State of a memo (Memo__Detail.Status).</summary>
    Public Enum Status_Types As Integer
        Active = 0
        Expired = 1
        Deleted = 2
    End Enum
End Namespace
